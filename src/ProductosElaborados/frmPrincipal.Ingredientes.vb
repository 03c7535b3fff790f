' Handles the product-editing side of the main form: it filters keys in the cost, description and
' position boxes, highlights the box in focus, picks the product image and colour, and builds the
' ingredient list. Clicking a row in the product grid or the ingredient grid stores that row's
' code and name in shared fields and opens the quantity panel. Accepting the quantity through
' aceptarcantidadproducto adds a row to the included-ingredients grid, and in update mode it also
' writes that row to the composition table straight away. The main accept and cancel buttons are
' hidden while the quantity panel is open and shown again when it closes.
Imports UtilidadesNet.ConexionNet
Imports UtilidadesNet.MetodosNet
Imports PanelTactil2017

Namespace ProductosElaborados
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Enter or Tab moves focus to the sale price box. The focus colour is set after
    ''' colorescajatexto so it is the last colour applied.
    ''' </summary>
    Private Sub HandleCostKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_coste.KeyPress
        ' Keys.Enter is 13 and Keys.Tab is 9, so the character code is compared with those key
        ' values; the same key still goes through the filter below afterwards.
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab Then
            txt_precioventa.Focus()
            colorescajatexto()
            txt_precioventa.BackColor = color_foco
        End If

        If SaveMode = "Integer" Then
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
        ' In insert and update modes the cost box takes digits, control keys, one minus sign and
        ' one comma; a typed point is first turned into a comma, so decimals always use the comma.
        If SaveMode = InsertNewRegister Or SaveMode = UpdateRegister Then
            If e.KeyChar = "." Then
                e.KeyChar = ","c
            End If
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            ElseIf (e.KeyChar = "-") And Not txt_coste.Text.IndexOf("-") Then
                e.Handled = True
            ElseIf (e.KeyChar = ",") And Not txt_coste.Text.IndexOf(",") Then
                e.Handled = True
            ElseIf (e.KeyChar = "-") Or (e.KeyChar = ",") Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Enter or Tab moves on to the screen position box.
    ''' </summary>
    Private Sub HandleDescriptionKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_descripcion.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab Then
            txt_posicionpantalla.Focus()
            colorescajatexto()
            txt_posicionpantalla.BackColor = color_foco
        End If

        If SaveMode = "Integer" Then
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
        ' Insert and update modes let only digits and control keys such as Backspace into the
        ' description box.
        If SaveMode = InsertNewRegister Or SaveMode = UpdateRegister Then
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If

        End If


    End Sub


    Private Sub ShowProductsPanelKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_posicionpantalla.KeyPress
        ' Runs on every key press in the position box, Enter included, so the product panel is
        ' moved to stoderecha's position, shown, and the product grid is reloaded with an empty
        ' argument before the key is filtered.
        panel_productos.Visible = True
        panel_productos.Top = stoderecha.Top
        panel_productos.Left = stoderecha.Left
        Panel_productoselaborados.Visible = False
        grid_productosventa.Visible = True
        cargarproductos("")

        If SaveMode = "Integer" Then
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
        If SaveMode = InsertNewRegister Or SaveMode = UpdateRegister Then
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each click handler below keeps the same order: take focus, reset the boxes with
    ''' colorescajatexto, then paint the clicked box with color_foco, so the clicked box ends up
    ''' with the focus colour.
    ''' </summary>
    Private Sub FocusPositionBox(sender As Object, e As EventArgs) Handles txt_posicionpantalla.Click
        txt_posicionpantalla.Focus()
        colorescajatexto()
        txt_posicionpantalla.BackColor = color_foco

    End Sub

    Private Sub FocusDescriptionBox(sender As Object, e As EventArgs) Handles txt_descripcion.Click
        txt_descripcion.Focus()
        colorescajatexto()
        txt_descripcion.BackColor = color_foco

    End Sub

    Private Sub FocusTaxBox(sender As Object, e As EventArgs) Handles txt_impuesto.Click
        txt_impuesto.Focus()
        colorescajatexto()
        txt_impuesto.BackColor = color_foco

    End Sub

    Private Sub FocusSalePriceBox(sender As Object, e As EventArgs) Handles txt_precioventa.Click
        txt_precioventa.Focus()
        colorescajatexto()
        txt_precioventa.BackColor = color_foco

    End Sub

    Private Sub FocusCostBox(sender As Object, e As EventArgs) Handles txt_coste.Click
        txt_coste.Focus()
        colorescajatexto()
        txt_coste.BackColor = color_foco

    End Sub

    Private Sub FocusNameBox(sender As Object, e As EventArgs) Handles txt_nombre.Click
        txt_nombre.Focus()
        colorescajatexto()
        txt_nombre.BackColor = color_foco

    End Sub

    Private Sub NoOpHandlerOne(sender As Object, e As EventArgs)

    End Sub

    Private Sub NoOpHandlerTwo(sender As Object, e As EventArgs)

    End Sub

    Private Sub txt_nombre_TextChanged(sender As Object, e As EventArgs) Handles txt_nombre.TextChanged

    End Sub

    Private Sub RefreshIngredients(sender As Object, e As EventArgs) Handles bt_ingredientes.Click
        cargar_datos_ingredientes("")
    End Sub

    Private Sub ShowProductQuantityPanel(sender As Object, e As DataGridViewCellEventArgs) Handles grid_productosventa.CellClick

        ' RowIndex is -1 for a header click, which is ignored.
        If e.RowIndex > -1 Then

            panel_cantidad_ingrediente.Visible = True
            panel_cantidad_ingrediente.Top = lb_alturacandidadingredientes.Top
            panel_cantidad_ingrediente.Left = lb_alturacandidadingredientes.Left
            Panel_ingredientesincluidos.Visible = False

            Dim fila As Long = 0
            fila = e.RowIndex


            ' An index outside the grid falls back to the first row.
            If fila < 0 Or fila >= grid_productosventa.Rows.Count Then
                fila = 0
            End If
            ' Cell 2 holds the name and cell 0 the code, and ToString is called on both directly,
            ' so both cells need a value. The name and code are kept in shared fields for
            ' aceptarcantidadproducto to read.
            Dim nombreproducto As String = grid_productosventa.Rows(fila).Cells(2).Value.ToString
            IngredientName = nombreproducto
            ' ItemCode is an Integer, so the code cell must hold numeric text or the conversion
            ' throws.
            ItemCode = grid_productosventa.Rows(fila).Cells(0).Value.ToString

            lb_pregunta.Text = "Introduce la cantidad de " + txt_nombre.Text + " que utiliza " + nombreproducto + " a elaborar." + vbNewLine + "De lo contrario pulsa ACEPTAR para seguir"
            txt_cantidad_ingrediente.Text = ""
            txt_cantidad_ingrediente.TextAlign = HorizontalAlignment.Center

            ' The main accept and cancel buttons stay hidden while the quantity panel is open; the
            ' cancel-quantity button or aceptarcantidadproducto shows them again.
            bt_aceptar.Visible = False
            bt_cancelar.Visible = False

            txt_cantidad_ingrediente.Focus()
            txt_cantidad_ingrediente.BackColor = color_foco
        End If
    End Sub

    Private Sub RefreshProducts(sender As Object, e As EventArgs) Handles bt_productos.Click
        cargarproductos("")
    End Sub

    ''' <summary>
    ''' Outside insert and update modes this click does nothing, so the panel and the hidden buttons
    ''' stay as they are.
    ''' </summary>
    Private Sub OnCancelQuantityClick(sender As Object, e As EventArgs) Handles bt_cancelarcantidad.Click
        If SaveMode = InsertNewRegister Or SaveMode = UpdateRegister Then
            panel_cantidad_ingrediente.Visible = False
            bt_cancelar.Visible = True
            bt_aceptar.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as the product grid click but reads from the ingredient grid, so both
    ''' grids feed the same quantity panel and shared fields.
    ''' </summary>
    Private Sub ShowIngredientQuantityPanel(sender As Object, e As DataGridViewCellEventArgs) Handles grid_ingredientes.CellClick

        If e.RowIndex > -1 Then

            panel_cantidad_ingrediente.Visible = True
            panel_cantidad_ingrediente.Top = lb_alturacandidadingredientes.Top
            panel_cantidad_ingrediente.Left = lb_alturacandidadingredientes.Left
            Panel_ingredientesincluidos.Visible = False

            Dim fila As Long = 0
            fila = e.RowIndex


            If fila < 0 Or fila >= grid_ingredientes.Rows.Count Then
                fila = 0
            End If
            Dim nombreproducto As String = grid_ingredientes.Rows(fila).Cells(2).Value.ToString
            IngredientName = nombreproducto
            ItemCode = grid_ingredientes.Rows(fila).Cells(0).Value.ToString
            lb_pregunta.Text = "Introduce la cantidad de " + txt_nombre.Text + " que utiliza " + nombreproducto + " a elaborar." + vbNewLine + "De lo contrario pulsa ACEPTAR para seguir"
            txt_cantidad_ingrediente.Text = ""
            txt_cantidad_ingrediente.TextAlign = HorizontalAlignment.Center

            bt_aceptar.Visible = False
            bt_cancelar.Visible = False

            txt_cantidad_ingrediente.Focus()
            txt_cantidad_ingrediente.BackColor = color_foco


        End If
    End Sub

    Private Sub SelectProductImage(sender As Object, e As EventArgs) Handles pic_imagen.Click
        Dim openFileDlg As New OpenFileDialog

        openFileDlg.Title = "Elige el archivo de la imagen"
        openFileDlg.InitialDirectory = Application.StartupPath
        ' FilterIndex 1 preselects the JPG filter.
        openFileDlg.Filter = "jpg (*.JPG)|*.JPG|png (*.PNG)|*.PNG|gif (*.GIF)|*.GIF"
        openFileDlg.FilterIndex = 1
        openFileDlg.RestoreDirectory = True
        If openFileDlg.ShowDialog() = DialogResult.OK Then
            Dim strFichero As String = openFileDlg.FileName

            If strFichero.Length > 0 Then
                ' The Tag keeps the chosen path alongside the loaded image; a file over the limit
                ' leaves the picture unchanged.
                If IsImageSizeValid(strFichero) Then
                    pic_imagen.Tag = strFichero
                    pic_imagen.Load(strFichero)
                Else
                    MsgBox("La imagen supera el tamaño máximo de 50kb", MsgBoxStyle.Information, "Importando imagen")
                End If
            End If
        Else

        End If
    End Sub

    Private Function IsImageSizeValid(ByVal file As String) As Boolean
        Dim response As Boolean = False
        ' The limit is in kilobytes as returned by getTamFile, and exactly 50 is accepted.
        If getTamFile(file) <= 50 Then

            response = True
        End If
        Return response
    End Function

    Function getTamFile(ByVal path As String) As Double
        Dim file = New System.IO.FileInfo(path)
        Dim response As Double
        If file.Exists Then
            ' The size is in kilobytes rounded to two decimals: 51,200 bytes gives 50.00 and is
            ' accepted, while 51,300 bytes gives 50.10 and is rejected. A missing file reports 0,
            ' which passes the size check.
            response = Math.Round(file.Length / 1024, 2)
        Else
            response = 0
        End If
        Return response
    End Function

    Private Sub PickProductColor(sender As Object, e As EventArgs) Handles Bt_color.Click
        Dim cDialog As New ColorDialog()
        If cDialog.ShowDialog() = DialogResult.OK Then
            ' ToArgb gives a signed integer, for example -65536 for opaque red. The colour is kept
            ' as that text in the button Tag and in ColorCode.
            Dim colorArgb As String = cDialog.Color.ToArgb()
            If colorArgb.Length > 0 Then
                ' sender is the clicked colour button, so its Tag and background record the chosen
                ' colour.
                sender.Tag = colorArgb
                sender.BackColor = cDialog.Color
            End If
            ' ColorCode changes only when the dialog is confirmed; cancelling keeps the previous
            ' value.
            ColorCode = Bt_color.Tag
        End If
    End Sub
    Private Sub OnAcceptQuantityClick(sender As Object, e As EventArgs) Handles bt_aceptarcantidad.Click

        aceptarcantidadproducto()

    End Sub


    Public Sub aceptarcantidadproducto()

        IngredientQuantity = txt_cantidad_ingrediente.Text
        ' An empty box counts as a quantity of 1.
        If IngredientQuantity = "" Then IngredientQuantity = 1
        ' A zero quantity while inserting only closes the panel and adds nothing. In update mode a
        ' zero still opens the included-ingredients panel, but no row is added because of the
        ' check further down.
        If IngredientQuantity = 0 And SaveMode = InsertNewRegister Then

            panel_cantidad_ingrediente.Visible = False
            bt_cancelar.Visible = True
            bt_aceptar.Visible = True

        Else

            panel_cantidad_ingrediente.Visible = False
            Panel_ingredientesincluidos.Visible = True
            Panel_ingredientesincluidos.Top = lb_alturacandidadingredientes.Top
            Panel_ingredientesincluidos.Left = lb_alturacandidadingredientes.Left

            grid_ingredientes_incluidos.Columns(0).Visible = False

            ' The widths are percentages of the grid width: on a 400-pixel grid, columns 1, 2 and
            ' 4 get 260, 96 and 60 pixels, and column 3 keeps its width.
            grid_ingredientes_incluidos.Columns(1).Width = (65 * grid_ingredientes_incluidos.Width) / 100
            grid_ingredientes_incluidos.Columns(2).Width = (24 * grid_ingredientes_incluidos.Width) / 100
            grid_ingredientes_incluidos.Columns(4).Width = (15 * grid_ingredientes_incluidos.Width) / 100

            grid_ingredientes_incluidos.Columns(0).HeaderText = "Cod producto"
            grid_ingredientes_incluidos.Columns(1).HeaderText = "Nombre del ingrediente"
            grid_ingredientes_incluidos.Columns(2).HeaderText = "Un."
            grid_ingredientes_incluidos.Columns(3).HeaderText = "Cantidad"

            ' Columns 0 and 2 are hidden, which leaves the name and column 3 on view.
            grid_ingredientes_incluidos.Columns(0).Visible = False
            grid_ingredientes_incluidos.Columns(2).Visible = False


            grid_ingredientes_incluidos.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            ' A negative quantity, like zero, adds no row.
            If IngredientQuantity > 0 Then

                ' This is the reciprocal of the quantity rounded to four decimals: 4 gives 0.25
                ' and 3 gives 0.3333.
                Dim k = 1 / IngredientQuantity

                k = FormatNumber(k, 4)


                ' The row holds code, name, quantity and k in that order, so the quantity lands in
                ' the hidden column 2 headed "Un." and k lands in column 3 headed "Cantidad".
                grid_ingredientes_incluidos.Rows.Add(ItemCode, IngredientName, IngredientQuantity, k)


                ' Only update mode writes to the database here, with one insert per accepted
                ' ingredient; in insert mode the row stays in the grid only.
                If SaveMode = UpdateRegister Then
                    ' The last row is the one just added, so the code and quantity are read back
                    ' from it.
                    IngredientRowCount = grid_ingredientes_incluidos.RowCount
                    IngredientRow = IngredientRowCount - 1

                    IngredientCode = grid_ingredientes_incluidos(0, IngredientRow).Value

                    QuantityText = grid_ingredientes_incluidos(2, IngredientRow).Value
                    Dim cantidad_double As Double
                    ' CDbl converts the quantity text with the current culture before Str writes
                    ' it into the insert.
                    cantidad_double = CDbl(QuantityText)


                    ' This is a values fragment in the order product code, ingredient code,
                    ' quantity. For example, " (12, 7, 2, ". Str writes the quantity with a
                    ' point whatever the culture, so its decimals don't split the list.
                    FieldsText = " (" + lb_codigoproducto.Text + ", "
                    FieldsText = FieldsText + IngredientCode + ", "
                    FieldsText = FieldsText + Str(cantidad_double) + ", "
                    IngredientRow = IngredientRow + 1

                    ' The insert uses tabla_compone and the fragment; FieldsText is then cleared
                    ' so the next accepted ingredient starts from empty.
                    DatabaseConnection.Insert_BD_Local(tabla_compone, FieldsText, "", False, "")
                    FieldsText = ""
                End If
            End If
        End If
        ' Every path ends with the main buttons visible again, which undoes the hiding done by the
        ' grid click handlers.
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True

    End Sub

End Class
End Namespace
