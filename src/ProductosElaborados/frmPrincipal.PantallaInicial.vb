' Sets up the prepared-products form and returns it to its browse state. Either constructor builds
' the connection wrapper and colour and resize helpers before calling the shared start-up
' routines. On load, the form reads the decimal setting and calls PantallaInicial, which fills the
' product grid first and takes the first product's code into CurrentProductCode. Only after that
' does it load zones, product details and that product's ingredients, so the call order matters.
' Family tiles come from the familias table behind a leading "Todas" tile. A tile click stores its
' value in lblCodFamilia.Tag along with FamilyName and FamilyColor.
Imports System.Data.OleDb
Imports System.IO
Imports PanelTactil2017
Imports UtilidadesNet

Namespace ProductosElaborados
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Dim SaveMode As String = ""
    Dim ShowInTillValue As Integer = 1
    Dim PromotionCode As Integer = 1
    Dim FieldsText As String = ""
    Dim IngredientRow As Integer = 0


    ''' <summary>
    ''' Uses a connection the caller already opened. Disk and Processor are assigned before
    ''' ColorHelper and ResizeHelper are built, because both receive them, and TerminalId is their
    ''' plain concatenation.
    ''' </summary>
    Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)

        ValidationHelper = New ComprobacionesNet

        PrimaryConnection = conexion
        DatabaseConnection = New ConexionNet(PrimaryConnection)
        Disk = disco
        Processor = proc
        ColorHelper = New ColorearNet(PrimaryConnection, Disk, Processor, Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString())
        ResizeHelper = New RedimensionarNet(PrimaryConnection, Disk, Processor)
        LanguageName = idiomaTrad
        TerminalId = Disk & Processor

        ' The helpers and connection wrapper must exist before these three calls, so they stay at
        ' the end of the constructor.
        AbroConexionInformes()
        DatabaseName = obtenerNombreBD()
        lanzarPrincipal()
    End Sub


    ''' <summary>
    ''' Opens its own connection through ConexionNet.AbrirConexion and takes the raw OleDb
    ''' connection from the wrapper's _conexion. The helpers below then share that same connection.
    ''' </summary>
    Public Sub New()

        ValidationHelper = New ComprobacionesNet

        'Obtenemos el disco y procedimiento

        Call ObtenerDisco_Procesador(Disk, Processor)

        DatabaseConnection = ConexionNet.AbrirConexion()
        PrimaryConnection = DatabaseConnection._conexion
        ResizeHelper = New RedimensionarNet(PrimaryConnection, Disk, Processor)
        ColorHelper = New ColorearNet(PrimaryConnection, Disk, Processor, Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString())

        TerminalId = Disk & Processor

        AbroConexionInformes()
        DatabaseName = obtenerNombreBD()
        lanzarPrincipal()

    End Sub

    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The wrapper is rebuilt around PrimaryConnection on every load, whichever constructor
        ' ran.
        DatabaseConnection = New ConexionNet(PrimaryConnection)
        ' This needs the connection wrapper created on the line above.
        DecimalPlaces = Obtenerdecimales()
        ' PantallaInicial reuses DecimalPlaces indirectly through the loaded data, so the decimals
        ' are read first.
        PantallaInicial()
        LineaHorizontal1.ColorLinea = color_linea

    End Sub

    Public Function Obtenerdecimales() As Integer

        Dim decimales As Integer = 2
        Dim sql As String = ""
        Dim r As DataTableReader = DatabaseConnection.ConsultaBD_DataTableReader(sql)

        ' With no row or a null value, 2 decimals are used.
        If (r.Read) Then decimales = CInt(IIf(IsDBNull(r.Item("")), 2, r.Item("")))

        ' The reader is closed before returning so the shared connection is free for the next
        ' query.
        r.Close()

        Return decimales

    End Function

    Public Sub PantallaInicial()

        ' The ingredient-picking panel is hidden. The two panels below are moved onto the
        ' positions of the placeholder controls stoderecha and lb_alturacandidadingredientes,
        ' which serve only as layout anchors.
        panel_productos.Visible = False


        'Se posiciona el panel de productos elaborados
        Panel_productoselaborados.Top = stoderecha.Top
        Panel_productoselaborados.Left = stoderecha.Left
        Panel_productoselaborados.Visible = True

        Panel_ingredientesincluidos.Top = lb_alturacandidadingredientes.Top
        Panel_ingredientesincluidos.Left = lb_alturacandidadingredientes.Left
        Panel_ingredientesincluidos.Visible = True

        cargarProductosElaborados()

        ' This must run after cargarProductosElaborados. That call sets FirstProductCode to the
        ' first listed product's code, so the ingredients loaded below belong to that product. On
        ' an empty product table, the previous value, or 0 at start, is kept.
        CurrentProductCode = CInt(FirstProductCode)

        cargarzonas()
        cargardatosdelproducto()

        ' These two buttons start hidden in browse mode.
        bt_datos_completos.Visible = False
        bt_incluidos.Visible = False

        colorescajatexto()
        txt_nombre.Focus()
        txt_nombre.BackColor = color_foco

        'Desabilitamos los cuadros de texto, combos, listas etc.
        deshabilitardatos()


        ' The grid is cleared first because cargaringredientes only appends rows. Without the
        ' clear, a reload would show the previous product's ingredients plus the new ones.
        grid_ingredientes_incluidos.Rows.Clear()
        cargaringredientes()
        grid_ingredientes_incluidos.Enabled = False


        ' Inicializamos los colores del panel donde se encuentra el grid con las familias y el nombre y la cantidad
        ' A continuacion ponemos los colores que deben tener los elementos del panel
        colorescajatexto()
        txt_nombre.BackColor = color_foco
        Label2.Left = 70

        panel_datosproveedor.BackColor = ColorHelper.ObtenerColorPadre

        ' Called with bandera False, so the "Todas" tile becomes the selected family each time the
        ' screen is reset.
        CargarFamilias()

    End Sub

    Public Sub CargarFamilias(Optional bandera As Boolean = False)

        Dim l_objetoPanel As New List(Of Object)

        Dim sql As String
        Dim objFamilias As ObjetoPanel

        Dim bt_famliastodas As New ObjetoPanel

        ' The "Todas" tile carries -1, a value no family row supplies through this list. It is
        ' always the first entry, so the list is never empty.
        bt_famliastodas.Valor = -1
        bt_famliastodas.TextoLabel = "Todas"
        bt_famliastodas.AlineacionTextoLabel = Drawing.ContentAlignment.TopCenter
        bt_famliastodas.FuenteLabel = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        bt_famliastodas.FuenteTextoBoton = New Drawing.Font("Microsoft Sans Serif", 15, FontStyle.Bold)
        bt_famliastodas.ColorBoton = Drawing.Color.White
        bt_famliastodas.TextoBoton = ""
        bt_famliastodas.ColorMarcoBoton = bt_famliastodas.ColorBoton
        bt_famliastodas.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
        AddHandler bt_famliastodas.ClickBoton, AddressOf objPanel_Familias_Click


        l_objetoPanel.Add(bt_famliastodas)

        sql = "SELECT  * FROM familias ORDER BY orden"
        Dim mDatos As DataTableReader = DatabaseConnection.ConsultaBD_DataTableReader(sql)

        While mDatos.Read

            objFamilias = New PanelTactil2017.ObjetoPanel

            objFamilias.Valor = mDatos.Item("cod_familia")
            objFamilias.TextoLabel = mDatos.Item("nombre_familia")
            objFamilias.AlineacionTextoLabel = Drawing.ContentAlignment.TopCenter
            objFamilias.FuenteLabel = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            objFamilias.FuenteTextoBoton = New Drawing.Font("Microsoft Sans Serif", 15, FontStyle.Bold)

            ' An image is used only when the column is non-null, non-empty and names an existing
            ' file under the application's img folder. On Error Resume Next keeps a file that
            ' fails to load from stopping the loop.
            If (Not IsDBNull(mDatos.Item("imagen"))) Then
                If (mDatos.Item("imagen").ToString.Length > 0) Then
                    If (IO.File.Exists(Application.StartupPath & "\img\" & mDatos.Item("imagen"))) Then
                        On Error Resume Next
                        objFamilias.ImagenPictureBox = Drawing.Image.FromFile(Application.StartupPath & "\img\" & mDatos.Item("imagen"))
                        objFamilias.MostrarImagen = True
                        On Error GoTo 0
                    End If
                End If
            End If

            If (mDatos.Item("color").ToString.Length > 0) Then
                ' The stored integer is read as ARGB and then forced fully opaque. For example,
                ' 16711680 has alpha 0, so FromArgb alone would give transparent red, while the
                ' outer FromArgb(255, ...) yields solid red.
                objFamilias.ColorBoton = System.Drawing.Color.FromArgb(255, System.Drawing.Color.FromArgb(CInt(mDatos.Item("color"))))
            Else
                objFamilias.ColorBoton = color_boton
                objFamilias.TextoBoton = "Sin Imagen"
            End If

            objFamilias.ColorMarcoBoton = objFamilias.ColorBoton
            objFamilias.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
            objFamilias.TextoBoton = mDatos.Item("nombre_corto")

            ' Each tile gets the same click handler, so the selected family is always read back
            ' from the tile's Valor and TextoLabel.
            AddHandler objFamilias.ClickBoton, AddressOf objPanel_Familias_Click
            l_objetoPanel.Add(objFamilias)

        End While

        mDatos.Close()

        PanelTactil_familias.MostrarLista(l_objetoPanel)

        PanelTactil_familias.ColorLabelAccionPanel = ColorHelper.ObtenercolorFondoBoton

        ' Because the list always starts with "Todas", the default family becomes -1 and "Todas"
        ' whenever bandera is False. Passing True keeps the current selection while the tiles are
        ' redrawn.
        If (bandera = False) Then
            If (l_objetoPanel.Count > 0) Then
                lblCodFamilia.Tag = DirectCast(l_objetoPanel(0), PanelTactil2017.ObjetoPanel).Valor
                FamilyName = DirectCast(l_objetoPanel(0), PanelTactil2017.ObjetoPanel).TextoLabel
                FamilyColor = DirectCast(l_objetoPanel(0), PanelTactil2017.ObjetoPanel).BackColor
            End If
        End If


    End Sub


    Public Sub objPanel_Familias_Click(sender As Object, contenedor As ObjetoPanel) _
                                Handles objPanel_Familias.ClickBoton

        ' lblCodFamilia.Tag is where the selected family code is kept for the rest of the form,
        ' with -1 meaning "Todas".
        lblCodFamilia.Tag = contenedor.Valor

        FamilyName = contenedor.TextoLabel
        FamilyColor = contenedor.BackColor
        lb_nombrefamilias.Text = FamilyName


    End Sub


    Public Sub cargardatosfamilias()

        Dim sql As String = "SELECT * FROM FAMILIAS ORDER BY orden"
        Dim r As DataTableReader = DatabaseConnection.ConsultaBD_DataTableReader(sql)

        While (r.Read)

            If (Not IsDBNull(r.Item("nombre_familia"))) Then

            End If

        End While

        r.Close()

    End Sub

    Public Sub cargarzonas()

        Dim sql As String = "SELECT * FROM zonas ORDER BY orden"
        ' Binding with ValueMember cod_zona means SelectedValue returns the zone code, while the
        ' list shows each zone's nombre.
        Dim r As DataTable = DatabaseConnection.ConsultaBD_DataTable(sql)

        List_zonas.DataSource = r
        List_zonas.DisplayMember = "nombre"
        List_zonas.ValueMember = "cod_zona"


    End Sub


    Private Sub HandleExit(sender As Object, e As EventArgs) Handles bt_salir.Click

        ' Clears the shared form reference so it no longer points at the form being closed.
        formInstance = Nothing
        Me.Close()

    End Sub

    Private Sub HandleCancel(sender As Object, e As EventArgs) Handles bt_cancelar.Click

        ' Reloading the whole screen from the database discards unsaved edits and disables the
        ' inputs again. The lines below restore the browse-mode toolbar and hide the accept and
        ' cancel buttons.
        PantallaInicial()
        cmdnuevo.Visible = True
        cmdeliminar.Visible = True
        cmdmodificar.Visible = True
        bt_cancelar.Visible = False
        bt_aceptar.Visible = False
        bt_ingredientes.Visible = True
        bt_salir.Visible = True
        cmdBuscar.Visible = True


    End Sub

    Public Sub deshabilitardatos()

        txt_nombre.Enabled = False
        txt_coste.Enabled = False
        txt_precioventa.Enabled = False
        txt_impuesto.Enabled = False
        txt_descripcion.Enabled = False
        txt_posicionpantalla.Enabled = False
        Bt_color.Enabled = False
        pic_imagen.Enabled = False
        Check_mostrarcaja.Enabled = False
        PanelTactil_familias.Enabled = False

    End Sub

    ''' <summary>
    ''' Unlike deshabilitardatos, this also enables the ingredient grid.
    ''' </summary>
    Public Sub habilitardatos()

        txt_nombre.Enabled = True
        txt_coste.Enabled = True
        txt_precioventa.Enabled = True
        txt_impuesto.Enabled = True
        txt_descripcion.Enabled = True
        txt_posicionpantalla.Enabled = True
        Bt_color.Enabled = True
        pic_imagen.Enabled = True
        Check_mostrarcaja.Enabled = True
        grid_ingredientes_incluidos.Enabled = True
        PanelTactil_familias.Enabled = True

    End Sub

    Private Sub HandleKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

    End Sub


    Public Sub cargarProductosElaborados()


        ' At this point CurrentProductCode gets the code from the previous load, or 0 on the first
        ' one. PantallaInicial assigns the fresh value after this method returns.
        CurrentProductCode = CInt(FirstProductCode)

        Dim sql As String


        sql = "SELECT * FROM productos_elaborados ORDER BY nombre"

        Dim da1 As OleDbDataAdapter
        ' Fills through an OleDbDataAdapter on PrimaryConnection directly, not through the
        ' ConexionNet wrapper, so the grid gets a bindable DataTable.
        da1 = New OleDbDataAdapter(sql, PrimaryConnection)
        Dim ds1 As New DataSet
        da1.Fill(ds1, "productos_elaborados")

        grid_productoselaborados.DataSource = ds1.Tables("productos_elaborados")

        grid_productoselaborados.Columns(0).Visible = False

        ' Column widths are percentages of the grid width. For a 500-pixel grid, column 1 gets 500
        ' * 45.9 / 100 = 229.5, which rounds to 230 when assigned to the integer Width. The
        ' indexes assume the table has at least five columns, with the code in column 0.
        grid_productoselaborados.Columns(1).Width = grid_productoselaborados.Width * 45.9 / 100
        grid_productoselaborados.Columns(2).Width = grid_productoselaborados.Width * 20 / 100
        grid_productoselaborados.Columns(3).Width = (grid_productoselaborados.Width * 20) / 100
        grid_productoselaborados.Columns(4).Width = grid_productoselaborados.Width * 10 / 100

        grid_productoselaborados.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid_productoselaborados.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid_productoselaborados.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        If (grid_productoselaborados.Rows.Count > 0) Then
            ' Column 0 of the first sorted row, which is the hidden code, becomes
            ' FirstProductCode. On an empty table the old value stays.
            FirstProductCode = CLng(grid_productoselaborados.Rows(0).Cells(0).Value.ToString)

        End If


    End Sub


    Public Sub cargaringredientes()

        Dim nombre_ingrediente As String
        Dim cod_ingrediente As String
        Dim consulta1 As String

        Dim montoamargo As Double
        Dim cantidad As String


        grid_ingredientes_incluidos.ClearSelection()
        ' The heading shows whatever is in txt_nombre at call time, so the product fields should
        ' be loaded before this runs.
        lb_nombreproducto.Text = txt_nombre.Text

        ' Joins each detail line to its ingredient name for CurrentProductCode only, sorted by
        ' ingredient name.
        consulta1 = "SELECT ingredientes.nombre, detalles_productos.cod_ingrediente, detalles_productos.cantidad " _
                    & "FROM detalles_productos " _
                    & "INNER JOIN ingredientes ON ingredientes.cod_ingrediente = detalles_productos.cod_ingrediente " _
                    & " WHERE detalles_productos.cod_elaborado = " & CurrentProductCode & " ORDER BY ingredientes.nombre;"


        Dim rs As DataTableReader = DatabaseConnection.ConsultaBD_DataTableReader(consulta1)
        While (rs.Read)

            cod_ingrediente = CStr(rs.Item("cod_ingrediente"))
            nombre_ingrediente = CStr(rs.Item("nombre"))

            cantidad = CStr(rs.Item("cantidad"))
            ' The fourth value is the reciprocal of the quantity, rounded to four decimals through
            ' FormatNumber and parsed back. For example, a quantity of 8 gives 0.125, and 3 gives
            ' 0.3333.
            montoamargo = 1 / CDbl(cantidad)

            montoamargo = CDbl(FormatNumber(montoamargo, 4))

            ' The values fill the grid's predefined columns in order: code, name, quantity, then
            ' the reciprocal.
            grid_ingredientes_incluidos.Rows.Add(cod_ingrediente, nombre_ingrediente, cantidad, montoamargo)

        End While

        grid_ingredientes_incluidos.Columns(0).Visible = False


        grid_ingredientes_incluidos.Columns(2).Visible = False



        ' Only the name, reciprocal and fifth columns stay visible, at 65, 24 and 15 percent of
        ' the grid width. The code and quantity columns are hidden.
        grid_ingredientes_incluidos.Columns(1).Width = (grid_ingredientes_incluidos.Width * 65) / 100
        grid_ingredientes_incluidos.Columns(3).Width = (grid_ingredientes_incluidos.Width * 24) / 100
        grid_ingredientes_incluidos.Columns(4).Width = grid_ingredientes_incluidos.Width * 15 / 100
        grid_ingredientes_incluidos.Columns(0).HeaderText = "Cod"
        grid_ingredientes_incluidos.Columns(1).HeaderText = "Nombre"
        grid_ingredientes_incluidos.Columns(2).HeaderText = "Cantidad"
        grid_ingredientes_incluidos.Columns(3).HeaderText = "Monto a margo"

        grid_ingredientes_incluidos.Columns(0).Visible = False

        'ocultamos las  columnas del grid
        grid_ingredientes_incluidos.Columns(2).Visible = False

        grid_ingredientes_incluidos.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub

End Class
End Namespace
