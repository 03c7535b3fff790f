Imports System.Data.OleDb

Namespace ProductosElaborados
''' <summary>
''' A modal picker: the list is requeried on every keystroke, and closing with OK leaves the chosen
''' row's first cell in Valor for the caller.
''' </summary>
Public Class frmBuscar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The code of the product chosen, set when the dialog closes with OK.
    ''' </summary>
    Public Valor As String

    Private PrimaryConnection As OleDbConnection

    Friend WithEvents txt_buscar As TextBox
    Friend WithEvents grid_resultados As DataGridView
    Friend WithEvents bt_aceptar As Button
    Friend WithEvents bt_cancelar As Button

    Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)
        PrimaryConnection = conexion
        InitializeComponent()
        ' The colour helper is keyed by the assembly name joined to the form's type name.
        Dim ColorHelper As New UtilidadesNet.ColorearNet(PrimaryConnection, disco, proc, Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString())
        ColorHelper.ColorearFormulario(Me)
        ' The search box is still empty here, so the pattern "%%" lists every product with a
        ' non-null name.
        cargarProductos()
    End Sub

    Private Sub InitializeComponent()
        Me.txt_buscar = New TextBox With {.Name = "txt_buscar", .Location = New Point(12, 12), .Size = New Size(460, 20)}
        Me.grid_resultados = New DataGridView With {.Name = "grid_resultados", .Location = New Point(12, 40), .Size = New Size(460, 250),
            .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.bt_aceptar = New Button With {.Name = "bt_aceptar", .Text = "ACEPTAR", .Location = New Point(292, 300), .Size = New Size(85, 30)}
        Me.bt_cancelar = New Button With {.Name = "bt_cancelar", .Text = "CANCELAR", .Location = New Point(387, 300), .Size = New Size(85, 30), .DialogResult = DialogResult.Cancel}
        Me.Controls.AddRange(New Control() {Me.txt_buscar, Me.grid_resultados, Me.bt_aceptar, Me.bt_cancelar})
        Me.CancelButton = Me.bt_cancelar
        Me.ClientSize = New Size(484, 342)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Name = "frmBuscar"
        Me.Text = "BUSCAR"
    End Sub

    ''' <summary>
    ''' Lists the elaborated products whose name holds the text of the search box.
    ''' </summary>
    Sub cargarProductos()
        ' The typed text is wrapped in wildcards, so "pan" becomes "%pan%" and matches it anywhere
        ' in the name.
        Dim adapter = New OleDbDataAdapter("SELECT * FROM productos_elaborados WHERE nombre LIKE @nombre ORDER BY nombre", PrimaryConnection)
        adapter.SelectCommand.Parameters.AddWithValue("@nombre", "%" & txt_buscar.Text & "%")
        Dim Dataset = New DataSet()
        adapter.Fill(Dataset, "Datos")
        grid_resultados.DataSource = Dataset.Tables("Datos")
        ' Column 0 stays hidden but is still read by OnAcceptClick for Valor.
        grid_resultados.Columns(0).Visible = False
    End Sub

    Private Sub OnSearchTextChanged(sender As Object, e As EventArgs) Handles txt_buscar.TextChanged
        cargarProductos()
    End Sub

    Private Sub OnAcceptClick(sender As Object, e As EventArgs) Handles bt_aceptar.Click
        ' With an empty list the dialog stays open and Valor is unchanged.
        If grid_resultados.CurrentRow Is Nothing Then Return
        Valor = grid_resultados.CurrentRow.Cells(0).Value.ToString
        ' Setting DialogResult closes the modal dialog, so ShowDialog returns OK.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
End Namespace
