' Handles editing and the on-screen keypad for the product form. Before a save, the name box is
' checked and empty optional boxes get default values. The modify button switches the screen into
' edit mode, and clicks in the ingredients grid delete rows from the database and the grid.
' OnTextBoxEnter stores the focused box in Caja_Usar, and each keypad button then writes into that
' box through EscribirTeclado. The shared Instance property keeps a single form that FormClosing
' clears, and other members open connections and read the database name and the disk and processor
' values.
Imports System.Data.OleDb
Imports System.IO

Namespace ProductosElaborados
Partial Public Class frmPrincipal
    Inherits Form

    ''' <summary>
    ''' A True result means the name box is empty; it also shows a message, focuses that box and
    ''' gives it the focus colour. When a name is present, the result is False and each empty
    ''' optional box gets a default: 0 for cost, sale price, tax and description, 1 for screen
    ''' position. With no name, the defaults are never written, so the other boxes keep whatever
    ''' they held.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        ' Devuelve un valor que indica si alguna de las cajas de texto obligatorias 
        ' están vacías o necesitan ser formateadas correctamente

        Dim resultado As Boolean = False 'Debe devolver verdadero si hay alguna caja vacía

        ' --- Caja nombre ---
        '
        If txt_nombre.Text.Length > 0 Then

            ' --- Caja precio ---
            '
            If txt_coste.Text.Length > 0 Then
            Else
                ' El precio no tiene valor, ponemos un cero
                '
                txt_coste.Text = 0
            End If

            ' --- Caja de precio de venta ---
            '
            If txt_precioventa.Text.Length > 0 Then
            Else
                ' El precio no tiene valor, ponemos un cero
                '
                txt_precioventa.Text = 0
            End If

            If txt_impuesto.Text.Length > 0 Then
            Else
                ' El impuesto no tiene valor, ponemos un cero
                '
                txt_impuesto.Text = 0
            End If

            If txt_descripcion.Text.Length > 0 Then
            Else
                ' La descripción no tiene valor, ponemos un cero
                '
                txt_descripcion.Text = 0
            End If


            If txt_posicionpantalla.Text.Length > 0 Then
            Else
                ' La posición no tiene valor, ponemos un uno
                '
                txt_posicionpantalla.Text = 1
            End If

        Else
            MsgBox(Traduccion(9718), MsgBoxStyle.Information, Traduccion(9801))
            resultado = True

            ' Establecemos el foco en la caja vacía
            '
            txt_nombre.Focus()
            txt_nombre.BackColor = color_foco

        End If

        ' Establecemos un valor de retorno
        '
        ValidateInput = resultado
    End Function

    ''' <summary>
    ''' Each typed character goes through textoNumerico, which also gets the box and DecimalPlaces,
    ''' and the box receives the character it returns instead of the one typed.
    ''' </summary>
    Private Sub OnQuantityKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cantidad_ingrediente.KeyPress
        ' Control de evento pulsación de tecla
        '
        e.KeyChar = ValidationHelper.textoNumerico(e.KeyChar, sender, DecimalPlaces)

        ' The Enter test reads the character after filtering, so the quantity is confirmed only if
        ' textoNumerico lets the Enter character through.
        If (Asc(e.KeyChar) = Keys.Enter) Then
            aceptarcantidadproducto()
        End If


    End Sub

    ''' <summary>
    ''' Hides search, new, modify, delete and exit, and shows accept and cancel, so edit mode can
    ''' only end through those two buttons. SaveMode records the translated text for this mode, and
    ''' the product list is loaded for picking ingredients.
    ''' </summary>
    Private Sub EnterEditMode(sender As Object, e As EventArgs) Handles cmdmodificar.Click

        cmdBuscar.Visible = False
        cmdnuevo.Visible = False
        cmdmodificar.Visible = False
        cmdeliminar.Visible = False

        bt_salir.Visible = False

        bt_aceptar.Visible = True
        bt_cancelar.Visible = True


        SaveMode = Traduccion(516)

        habilitardatos()

        Panel_ingredientesincluidos.Visible = True

        txt_nombre.Focus()

        ' Si estamos añadiendo un ingrediente que no está incluido en el combinado
        '
        Panel_productoselaborados.Visible = False
        ' The product panel is moved to the position of stoderecha, so it takes the same spot as
        ' the elaborated-products panel hidden around it.
        panel_productos.Visible = True
        panel_productos.Top = stoderecha.Top
        panel_productos.Left = stoderecha.Left
        Panel_productoselaborados.Visible = False


        ' Mostramos los productos que no estén elaborados. Es decir, que
        ' no contengan ningún ingrediente
        '
        grid_productosventa.Visible = True
        grid_ingredientes_incluidos.Enabled = True


        Check_mostrarcaja.ForeColor = Color.Black
        ' An empty filter loads every product. The search box calls the same method with a condition on its text.
        cargarproductos("")


    End Sub

    ''' <summary>
    ''' Acts only on clicks in the column named by Traduccion(423); header clicks have RowIndex -1
    ''' and are ignored. The database row is deleted first and the grid row afterwards, so the grid
    ''' drops a row only after the delete call returns.
    ''' </summary>
    Private Sub RemoveIngredientRow(sender As Object, e As DataGridViewCellEventArgs) Handles grid_ingredientes_incluidos.CellClick

        ' Elimina un producto del combinado
        '

        If e.RowIndex > -1 Then


            If e.ColumnIndex = grid_ingredientes_incluidos.Columns.Item(Traduccion(423)).Index Then

                Dim idElaborado As Integer
                Dim mSQL As String = ""


                Dim lUltimaFila As Long = e.RowIndex

                ' Comprobamos que la última fila permanece dentro de los márgenes del grid.
                ' Es importante comprobar que la fila que se va a seleccionar es inferior
                ' al número de filas del grid
                '
                If lUltimaFila < 0 Or lUltimaFila >= Me.grid_ingredientes_incluidos.Rows.Count Then lUltimaFila = 0

                ' Cell 0 holds the ingredient id, which is kept in the form-level
                ' selectedIngredientId and used in the statement below.
                selectedIngredientId = Me.grid_ingredientes_incluidos.Rows.Item(lUltimaFila).Cells.Item(0).Value.ToString


                ' --- Borramos el ingrediente del combinado --- '
                '
                idElaborado = CInt(lb_codigoproducto.Text)

                ' The WHERE clause matches both the current product and this ingredient, so the
                ' same ingredient stays in every other combination.
                mSQL = "DELETE FROM tbar_combinados WHERE tbar_combinados.IdElaborados=" & idElaborado & " AND tbar_combinados.EnteroIncluido=" & selectedIngredientId & Traduccion(10054)


                DatabaseConnection.GrabacionBD(mSQL)

                ' Borramos la fila actual
                '
                grid_ingredientes_incluidos.Rows.RemoveAt(lUltimaFila)

            End If

        End If


    End Sub

    ''' <summary>
    ''' Product code 1 can never be removed. Other products are not deleted: an update writes -1
    ''' into the record selected by ProductCode.
    ''' </summary>
    Private Sub DeleteProduct(sender As Object, e As EventArgs) Handles cmdeliminar.Click
        Dim mSQL As String
        Dim respuesta As String
        mSQL = ""

        ' ProductCode is form-level state, so this handler overwrites it with the code currently
        ' shown.
        ProductCode = CInt(lb_codigoproducto.Text)
        If ProductCode <> 1 Then
            ' The update text is built before the user is asked, but it is only sent when the
            ' answer is Ok.
            mSQL &= Traduccion(9508) & -1 & Traduccion(8783)

            respuesta = MsgBox(Traduccion(10059) + txt_nombre.Text + Traduccion(10134), MsgBoxStyle.OkCancel)
            If respuesta = MsgBoxResult.Ok Then
                DatabaseConnection.Update_BD_Local(Traduccion(5089), mSQL, "", False, Traduccion(9523) & ProductCode, False, "", "", "", -1)
            End If

            ' The screen goes back to its initial state whether the user confirmed or cancelled.
            PantallaInicial()

        Else
            MsgBox(Traduccion(10163), MsgBoxStyle.OkOnly)

        End If

    End Sub

    ''' <summary>
    ''' colorescajatexto resets the box colours first, so only the box being entered shows the focus
    ''' colour; the five handlers below follow the same pattern.
    ''' </summary>
    Private Sub HighlightCostBox(sender As Object, e As EventArgs) Handles txt_coste.Enter
        colorescajatexto()
        txt_coste.BackColor = color_foco
    End Sub

    Private Sub HighlightSalePriceBox(sender As Object, e As EventArgs) Handles txt_precioventa.Enter
        colorescajatexto()
        txt_precioventa.BackColor = color_foco
    End Sub

    Private Sub HighlightTaxBox(sender As Object, e As EventArgs) Handles txt_impuesto.Enter
        colorescajatexto()
        txt_impuesto.BackColor = color_foco
    End Sub

    Private Sub HighlightDescriptionBox(sender As Object, e As EventArgs) Handles txt_descripcion.Enter
        colorescajatexto()
        txt_descripcion.BackColor = color_foco
    End Sub

    Private Sub HighlightScreenPositionBox(sender As Object, e As EventArgs) Handles txt_posicionpantalla.Enter
        colorescajatexto()
        txt_posicionpantalla.BackColor = color_foco
    End Sub

    Private Sub HighlightIngredientQuantityBox(sender As Object, e As EventArgs) Handles txt_cantidad_ingrediente.Enter
        colorescajatexto()
        txt_cantidad_ingrediente.BackColor = color_foco
    End Sub

    ''' <summary>
    ''' Clicking the label only hides it, and nothing in these handlers shows it again.
    ''' </summary>
    Private Sub HideDescriptionLabel(sender As Object, e As EventArgs) Handles lb_descripcionnum.Click
        lb_descripcionnum.Visible = False
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

    End Sub

    Private Sub HideScreenPositionLabel(sender As Object, e As EventArgs) Handles lb_posicionpant.Click
        lb_posicionpant.Visible = False
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click

    End Sub

    ''' <summary>
    ''' Without this reset, Instance would keep returning the closed form instead of building a new
    ''' one.
    ''' </summary>
    Private Sub ClearInstanceOnClose(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Al cerrar el formulario vacía la instancia de memoria
        '
        formInstance = Nothing
    End Sub

    ''' <summary>
    ''' Every keypad button shares this handler, and the button's Tag decides which key it acts as.
    ''' </summary>
    Private Sub OnKeyboardButtonClick(sender As Object, e As EventArgs) Handles KeypadButton8.Click, Button24.Click, KeypadButton9.Click, Button25.Click, KeypadButton6.Click, Button26.Click, KeypadButton5.Click, Button27.Click, KeypadButton4.Click, Button28.Click, KeypadButton1.Click, KeypadButton2.Click, KeypadButton3.Click, KeypadButton7.Click, Button32.Click, KeypadButton0.Click, Button33.Click, bt_ce.Click, Button11.Click, Button13.Click, Button10.Click, Button14.Click, Button9.Click, Button15.Click, Button16.Click, Button17.Click, Button5.Click, Button2.Click, Button21.Click, Button22.Click, Button34.Click, Button35.Click, Button36.Click, Button23.Click, Button29.Click, Button30.Click, Button31.Click, Button12.Click, Button8.Click, Button7.Click, Button6.Click, Button18.Click, Button19.Click, Button20.Click
        EscribirTeclado(sender)
    End Sub

    ''' <summary>
    ''' A Tag longer than one character names a special key, either backspace or space, by comparing
    ''' it with translated texts; a one-character Tag is the character itself. For example, if a box
    ''' holding "12.5" was just entered, SelectAll leaves it fully selected, so pressing "3" first
    ''' clears it and then appends, giving "3".
    ''' </summary>
    Public Sub EscribirTeclado(ByVal tecla As Object)
        Dim codigoTecla As Integer
        Dim boton As Button
        Dim caracter As Char

        ' Nothing happens until some text box has been entered and stored in Caja_Usar.
        If Caja_Usar Is Nothing = False Then
            ' Replaces the text when the whole text is selected, as OnTextBoxEnter leaves it, so
            ' the first keypress starts a new value.
            If Caja_Usar.SelectionLength = Caja_Usar.Text.Length Then
                Caja_Usar.Text = ""
            End If

            ' Nos posicionamos al final
            '
            Caja_Usar.SelectionStart = Caja_Usar.Text.Length


            boton = CType(tecla, Button)
            If boton.Tag.Length > 1 Then
                If boton.Tag = Traduccion(2047) Then
                    codigoTecla = Keys.Back
                Else
                    If boton.Tag = Traduccion(1977) Then codigoTecla = Keys.Space
                End If
            Else
                caracter = CChar(boton.Tag)


                ' The box is matched by its Name, so each numeric box filters keypad input the
                ' same way as typed input.
                Select Case Caja_Usar.Name


                    ' Cost, sale price, tax and quantity go through textoNumerico, which also gets
                    ' the box and DecimalPlaces. Description and search go through textoSoloNumeros.
                    ' Other boxes take the character unchanged.
                    Case txt_coste.Name, txt_precioventa.Name, txt_impuesto.Name, txt_cantidad_ingrediente.Name
                        caracter = ValidationHelper.textoNumerico(CChar(boton.Tag), Caja_Usar, DecimalPlaces)
                    Case txt_descripcion.Name, txt_buscanombre.Name
                        caracter = ValidationHelper.textoSoloNumeros(CChar(boton.Tag))
                End Select

                ' From here on the key is handled as a code, so a plain character and the special
                ' keys take the same path below.
                codigoTecla = Asc(caracter)

            End If

            ' Any error while editing the box is skipped and the next statement runs; On Error
            ' GoTo 0 below turns normal error handling back on.
            On Error Resume Next
            ' A read-only box is never changed by the keypad.
            If Caja_Usar.ReadOnly = False Then

                ' Backspace drops the last character, for example "45" becomes "4". On an empty
                ' box, backspace falls to the Else branch, where it is excluded, so nothing
                ' changes.
                If codigoTecla = Keys.Back And Len(Caja_Usar.Text) > 0 Then
                    Caja_Usar.Text = Caja_Usar.Text.Substring(0, Len(Caja_Usar.Text) - 1)
                Else

                    ' Neither backspace nor Enter is appended as a character; every other code is
                    ' added at the end of the text.
                    If codigoTecla <> Keys.Back And codigoTecla <> Keys.Enter Then

                        Caja_Usar.Text = Caja_Usar.Text & Chr(codigoTecla)
                    End If
                End If
            End If
            On Error GoTo 0
        End If


    End Sub

    ''' <summary>
    ''' Caja_Usar is not cleared when focus leaves, which matters because clicking a keypad button
    ''' takes focus from the box. The keypad still writes to the last box entered.
    ''' </summary>
    Private Sub OnTextBoxEnter(ByVal sender As Object, ByVal e As EventArgs) Handles txt_coste.GotFocus, txt_posicionpantalla.GotFocus, txt_cantidad_ingrediente.GotFocus, txt_precioventa.GotFocus, txt_impuesto.GotFocus, txt_descripcion.GotFocus, txt_nombre.GotFocus
        Caja_Usar = CType(sender, TextBox)
        sender.backcolor = ColorHelper.ObtenerColor_Foco
        sender.SelectAll()
    End Sub
    ''' <summary>
    ''' Only the colour is restored here; the box stays the keypad target.
    ''' </summary>
    Private Sub OnTextBoxLeave(ByVal sender As Object, ByVal e As EventArgs) Handles txt_coste.LostFocus, txt_posicionpantalla.LostFocus, txt_cantidad_ingrediente.LostFocus, txt_precioventa.LostFocus, txt_impuesto.LostFocus, txt_descripcion.LostFocus, txt_nombre.LostFocus
        sender.backcolor = ColorHelper.ObtenercolorTextBox

    End Sub

    ''' <summary>
    ''' Opens the search form modally with the current connection, disk, processor and language.
    ''' Only an OK result changes the shown product.
    ''' </summary>
    Private Sub SearchProduct(sender As Object, e As EventArgs) Handles cmdBuscar.Click
        Dim miFormBuscar As frmBuscar
        miFormBuscar = New frmBuscar(PrimaryConnection, Disk, Processor, LanguageName)
        If miFormBuscar.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Panel_productoselaborados.Top = stoderecha.Top
            Panel_productoselaborados.Left = stoderecha.Left
            ' The search form's Valor becomes the current product code that cargardatosdelproducto
            ' and cargaringredientes read.
            CurrentProductCode = miFormBuscar.Valor


            cargardatosdelproducto()

            Panel_ingredientesincluidos.Visible = True

            ' Clearing first keeps the ingredients of the previous product from staying above the
            ' new ones.
            grid_ingredientes_incluidos.Rows.Clear()
            cargaringredientes()
        End If
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click

    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click

    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click

    End Sub
    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub PictureBox13_Click(sender As Object, e As EventArgs) Handles PictureBox13.Click

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub lb_productoselaborados_Click(sender As Object, e As EventArgs) Handles lb_productoselaborados.Click

    End Sub

    Private Sub OnSearchTextChanged(sender As Object, e As EventArgs) Handles txt_buscanombre.TextChanged
        Dim textoabuscar As String
        textoabuscar = txt_buscanombre.Text
        ' A candidate whose code is the text, or whose name holds it; an empty box lists them all.
        Dim filtro As String = IIf(textoabuscar = "", "", campo_precioventa & " = @texto OR producto LIKE '%' || @texto || '%'")
        If grid_productosventa.Visible = True Then
            cargarproductos(filtro, textoabuscar)
        ElseIf grid_ingredientes.Visible = True Then
            cargar_datos_ingredientes(filtro, textoabuscar)
        End If
    End Sub

    ''' <summary>
    ''' Builds the form only on the first call, or after FormClosing has cleared it. Later calls
    ''' ignore the arguments, activate the existing form and return it.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String) As frmPrincipal
        Get
            If formInstance Is Nothing Then
                formInstance = New frmPrincipal(conexion, disco, proc, idiomaTrad)
            Else
                formInstance.Activate()
            End If
            Return formInstance
        End Get
    End Property

    ''' <summary>
    ''' After CambiarTamaño scales the form from the base size, the base is set to the current size,
    ''' so later scaling starts from this layout. The colour fields are read once here and reused by
    ''' the focus and highlight handlers.
    ''' </summary>
    Public Sub lanzarPrincipal()
        InitializeComponent()
        ColorHelper.ColorearFormulario(Me)
        ResizeHelper.ObtenerDimensiones(baseWidth, baseHeight)
        ResizeHelper.CambiarTamaño(Me, Me.Width, Me.Height, baseWidth, baseHeight, True)
        baseWidth = Me.Width
        baseHeight = Me.Height
        ApplyTranslation()
        DefaultForeColor = ColorHelper.Obtenercolorletra
        color_padre = ColorHelper.ObtenercolorHijo
        color_resalto = ColorHelper.ObtenerColor_Resalto
        color_boton = ColorHelper.ObtenercolorFondoBoton
        color_marcoboton = ColorHelper.ObtenerColor_MarcoBoton
        color_hijo = ColorHelper.ObtenercolorHijo
        color_letra = ColorHelper.Obtenercolorletra
        color_cajatexto = ColorHelper.ObtenercolorTextBox
        color_foco = ColorHelper.ObtenerColor_Foco
        color_linea = ColorHelper.ObtenerColor_Barras
    End Sub

    ''' <summary>
    ''' When LanguageName matches Traduccion(776), no translation runs and the form keeps its own
    ''' texts.
    ''' </summary>
    Private Sub ApplyTranslation()
        If LanguageName <> Traduccion(776) Then
            LanguageHelper = New UtilidadesNet.IdiomasNet
            LanguageHelper.TraducirFormulario(PrimaryConnection, Me)
        End If
    End Sub

    ''' <summary>
    ''' The connection is only created here, not opened; it points to a file in the application's
    ''' startup folder.
    ''' </summary>
    Public Sub AbroConexionInformes()
        Dim cadenaConexion As String = Traduccion(797) & Application.StartupPath & Traduccion(890)
        SecondaryConnection = New OleDbConnection(cadenaConexion)
    End Sub

    ''' <summary>
    ''' The old connection is closed before it is replaced, and the chosen file is opened straight
    ''' away. Any failure is shown with the exception's message.
    ''' </summary>
    Private Sub OpenDatabaseFile()
        Dim dialogo As New OpenFileDialog
        dialogo.Title = Traduccion(921)
        dialogo.InitialDirectory = Traduccion(998)
        dialogo.Filter = Traduccion(1039)
        ' FilterIndex is 1-based, so the dialog starts on the second entry of the filter list.
        dialogo.FilterIndex = 2
        dialogo.RestoreDirectory = True
        If dialogo.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim fichero As String = dialogo.FileName
                If fichero.Length > 0 Then
                    Dim cadenaConexion As String = Traduccion(797) & fichero
                    If PrimaryConnection IsNot Nothing Then PrimaryConnection.Close()
                    PrimaryConnection = New OleDbConnection(cadenaConexion)
                    ' If Open fails, PrimaryConnection still holds the new unopened connection, and
                    ' the message below tells why.
                    PrimaryConnection.Open()
                End If
            Catch ex As Exception
                MessageBox.Show(Traduccion(1100) & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Takes the file name of the data source and keeps the part before the first separator given
    ''' by Traduccion(1207). If the lower-cased connection string contains either of two marker
    ''' texts, the connection's Database name is used instead. The result is always upper case.
    ''' </summary>
    Public Function obtenerNombreBD() As String
        Dim nombre As String = ""
        nombre = Split(Path.GetFileName(PrimaryConnection.DataSource), Traduccion(1207))(0)
        If LCase(PrimaryConnection.ConnectionString).Contains(Traduccion(1210)) Or LCase(PrimaryConnection.ConnectionString).Contains(Traduccion(1219)) Then nombre = PrimaryConnection.Database
        Return UCase(nombre)
    End Function

    ''' <summary>
    ''' Both outputs start empty and stay empty when the query returns no row; only the first row is
    ''' read. The connection is opened and closed inside this method.
    ''' </summary>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""
        Dim cadenaConexion As String = Traduccion(797) & Application.StartupPath & Traduccion(890)
        Dim conexion As New OleDbConnection(cadenaConexion)
        conexion.Open()
        Dim consulta As New UtilidadesNet.ConexionNet(conexion)
        Dim lector As DataTableReader = consulta.ConsultaBD_DataTableReader(Traduccion(1232))
        If lector.Read() Then
            disco = CStr(lector(Traduccion(1293)))
            procesador = CStr(lector(Traduccion(1304)))
        End If
        conexion.Close()
    End Sub

    Private Sub frmPrincipal_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin

    End Sub

    Private Sub frmPrincipal_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd


    End Sub

    Private Sub frmPrincipal_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' The timer switches itself off on its first tick, so each time it is enabled it fires only
    ''' once.
    ''' </summary>
    Private Sub OnTranslationTimerTick(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        tmrIdiomas.Enabled = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block lets the base class dispose even if disposing the designer components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
