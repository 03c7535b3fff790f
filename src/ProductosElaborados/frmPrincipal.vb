Imports System.Data.OleDb

Namespace ProductosElaborados
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Connection helper from UtilidadesNet, separate from the two OleDbConnection fields further
    ''' down; it starts as Nothing, so anything called through it needs it assigned first.
    ''' </summary>
    Private DatabaseConnection As UtilidadesNet.ConexionNet

    ''' <summary>
    ''' Holds only space characters and no visible text; as a Const its value is fixed at compile
    ''' time and cannot be reassigned at run time.
    ''' </summary>
    Private Const PlaceholderText As String = "                                                                                                                        "

    ''' <summary>
    ''' These are Public fields, so code outside the form can read or overwrite them directly; the
    ''' integers start at 0, rutaimagen at Nothing and ModificarActivado at False until set.
    ''' </summary>
    Public i_F As Integer
    Public iUser As Integer
    Public rutaimagen As String
    Public ModificarActivado As Boolean

    ''' <summary>
    ''' Public TextBox reference, separate from the private InputBox field; both start as Nothing,
    ''' and assigning one leaves the other unchanged.
    ''' </summary>
    Public Caja_Usar As TextBox

    ''' <summary>
    ''' FirstProductCode is Long while CurrentProductCode, ProductId and ItemCode are Integer, so
    ''' converting a code from it into one of those raises an OverflowException when the value lies
    ''' outside Integer's range.
    ''' </summary>
    Private FirstProductCode As Long
    Private ProductCount As Integer
    Private ProductFilter As String
    Private ProductCode As String
    ''' <summary>
    ''' IsEditing, IsNewRecord and IsLoading all start False on each new form, so a fresh form
    ''' counts as neither editing, adding nor loading until code sets them.
    ''' </summary>
    Private IsEditing As Boolean
    Private IsNewRecord As Boolean
    Private IsLoading As Boolean
    Public ProductoBusqueda As String
    Private IsValid As Boolean
    Private FamilyId As Integer
    Private ProductId As Integer
    ''' <summary>
    ''' Shadows hides the inherited ProductName property inside this class, so ProductName here
    ''' reads this private string rather than the application's product name; DefaultBackColor and
    ''' DefaultForeColor below hide Control's shared colour properties the same way.
    ''' </summary>
    Private Shadows ProductName As String
    Private IngredientFilter As String
    Private SearchText As String
    Private ShowInTill As Boolean
    Private ZoneType As Integer
    Private ImageName As String
    Private ColorCode As String
    Private CurrentProductCode As Integer
    Private ItemCode As Integer
    Private IngredientName As String
    Private IngredientQuantity As String
    ''' <summary>
    ''' Profit, TaxRate, BasePrice and SalePrice are all Double, so arithmetic among them stays in
    ''' floating point with no type conversion.
    ''' </summary>
    Private Profit As Double
    Private IngredientCode As String
    Private IngredientRowCount As Integer
    Private QuantityText As String
    Private TaxRate As Double
    Private ButtonSize As Integer
    Private baseWidth As Integer
    Private baseHeight As Integer
    Private selectedIngredientId As String

    ''' <summary>
    ''' WithEvents lets handler methods bind to these panels through Handles clauses; assigning a
    ''' new panel to the field moves those handlers to it and detaches them from the old one.
    ''' </summary>
    Friend WithEvents objPanel_Familias As PanelTactil2017.ObjetoPanel
    Friend WithEvents objPanel_productos As PanelTactil2017.ObjetoPanel

    Private FamilyColor As Color
    Private FamilyName As String
    Private InputBox As TextBox
    Private ValidationHelper As UtilidadesNet.ComprobacionesNet
    Private DecimalPlaces As Integer
    ''' <summary>
    ''' Both start as Nothing and are distinct OleDbConnection objects, so each must be created and
    ''' opened on its own; opening one does not open the other.
    ''' </summary>
    Private PrimaryConnection As OleDbConnection
    Private SecondaryConnection As OleDbConnection

    Private ResizeHelper As UtilidadesNet.RedimensionarNet
    Private ColorHelper As UtilidadesNet.ColorearNet

    Private Disk As String
    Private Processor As String
    Private BasePrice As Double
    Private SalePrice As Double
    Private LanguageName As String
    Private TerminalId As String
    Private DatabaseName As String

    Private LanguageHelper As UtilidadesNet.IdiomasNet

    Private Shadows DefaultBackColor As Color
    Private Shadows DefaultForeColor As Color

    ''' <summary>
    ''' Public colour fields that stay Color.Empty until assigned; other forms or helpers can read
    ''' or set them directly.
    ''' </summary>
    Public color_padre As Color
    Public color_resalto As Color
    Public color_boton As Color
    Public color_marcoboton As Color
    Public color_hijo As Color
    Public color_letra As Color
    Public color_cajatexto As Color
    Public color_foco As Color
    Public color_linea As Color

    ''' <summary>
    ''' Shared, so a single slot serves every frmPrincipal instance instead of one per form.
    ''' </summary>
    Private Shared formInstance As frmPrincipal

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Control fields declared WithEvents so click and other handlers can attach through Handles
    ''' clauses; each remains Nothing until the form's control setup creates it.
    ''' </summary>
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents bt_ce As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents cmdBuscar As System.Windows.Forms.Button
    Friend WithEvents LineaHorizontal1 As LineaHorizontal.LineaHorizontal
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Column objects raise no click events. Clicks on the Eliminar image column arrive through the
    ''' owning grid's cell events, carrying the column index.
    ''' </summary>
    Friend WithEvents Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantidaddeIngredientes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Image column, so a cell's value is an image object rather than text.
    ''' </summary>
    Friend WithEvents Eliminar As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents lb_textobuscar As System.Windows.Forms.Label
    Friend WithEvents txt_buscanombre As System.Windows.Forms.TextBox
End Class
End Namespace
