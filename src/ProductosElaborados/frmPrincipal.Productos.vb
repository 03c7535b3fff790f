Imports Utilidades.utilidades_cadenas
Imports System.Data.OleDb
Imports System.IO

Namespace ProductosElaborados
Partial Public Class frmPrincipal
    Inherits Form

    ''' <summary>
    ''' Copies the stored fields of the product whose campoid is CurrentProductCode into the edit
    ''' controls, the colour button, the picture box, the family label and List_zonas, so callers
    ''' must set CurrentProductCode first. Each row the query returns overwrites the controls, so
    ''' with several matches the last one wins, and with none nothing on the form changes.
    ''' </summary>
    Sub cargardatosdelproducto()
        ' CurrentProductCode is joined into the text as it stands, without quotes, so it must hold
        ' the id in the form the database compares with campoid.
        Dim sql As String = "Select * FROM " & TablaBd & " WHERE " & campoid & "=" & CurrentProductCode
        Dim posiciondelproducto As Integer


        Dim lector As DataTableReader = DatabaseConnection.ConsultaBD_DataTableReader(sql)
        While lector.Read

            ShowInTill = lector(campobd_seleccionparatpv)
            If ShowInTill = False Then
                Check_mostrarcaja.Checked = False
            Else
                Check_mostrarcaja.Checked = True
            End If


            ' A null Tipo falls back to TiposDeZonas.zona, but ZoneType is read again from
            ' campobd_Tipozona a few steps below, without a null check, and that later value is
            ' the one kept.
            ZoneType = IIf(IsDBNull(lector("Tipo")), TiposDeZonas.zona, lector("Tipo"))
            If ZoneType = TiposDeZonas.zona Then
            Else
            End If


            lb_codigoproducto.Text = lector(campobd_codigo_incremento)
            ' Each nullable text field shows caracter_vacio when its column is null. IIf evaluates
            ' both arguments, so the column is read even when it is null; that only yields DBNull,
            ' which is then discarded.
            txt_nombre.Text = IIf(IsDBNull(lector(campobd_nombre_incremento)), caracter_vacio, lector(campobd_nombre_incremento))
            txt_coste.Text = IIf(IsDBNull(lector(campobd_coste)), caracter_vacio, lector(campobd_coste))
            txt_impuesto.Text = IIf(IsDBNull(lector(campobd_impuesto)), caracter_vacio, lector(campobd_impuesto))
            txt_precioventa.Text = IIf(IsDBNull(lector("PVP")), caracter_vacio, lector("PVP"))
            txt_descripcion.Text = IIf(IsDBNull(lector(campobd_descripcion)), caracter_vacio, lector(campobd_descripcion))
            txt_posicionpantalla.Text = IIf(IsDBNull(lector("Posicion")), caracter_vacio, lector("Posicion"))

            ' Kept until the end of the loop, where it picks the entry of List_zonas; a null
            ' IDPosicion becomes 0.
            posiciondelproducto = IIf(IsDBNull(lector("IDPosicion")), 0, lector("IDPosicion"))
            ZoneType = lector(campobd_Tipozona)
            If ZoneType = 0 Then
            End If
            If ZoneType = 1 Then
            End If

            ' A null Color gives an empty string through ToString, so the default color_boton
            ' applies. A stored number is taken as ARGB and made opaque: 255 (alpha 0, blue 255)
            ' becomes 0xFF0000FF, whose ToArgb text kept in ColorCode is "-16776961".
            If lector("Color").ToString.Length > 0 Then
                Bt_color.BackColor = Color.FromArgb(255, Color.FromArgb(CInt(lector("Color"))))
                ColorCode = Bt_color.BackColor.ToArgb.ToString
            Else
                Bt_color.BackColor = color_boton
                ColorCode = Bt_color.BackColor.ToArgb.ToString
            End If

            'Imagen del producto
            QuitarImagen()
            ' The previous product's image has just been released, so a product with no image or a
            ' missing file leaves the box empty. ImageName is set from the column whenever it is
            ' not null, even when the file is not found.
            If Not IsDBNull(lector("imagen")) Then
                If lector("imagen").ToString.Length > 0 Then
                    ' The path is the plain join of the startup folder, carpetaimagenes and the
                    ' stored name, so any separators must come from carpetaimagenes and the stored
                    ' name.
                    If File.Exists(Application.StartupPath & carpetaimagenes & lector("imagen")) Then
                        ' With errors ignored, a file that exists but can't be read as an image
                        ' leaves the box empty; On Error GoTo 0 turns normal error handling back
                        ' on right after.
                        On Error Resume Next
                        pic_imagen.Image = Image.FromFile(Application.StartupPath & carpetaimagenes & lector("imagen"))
                        On Error GoTo 0
                    End If
                End If
                ImageName = CStr(lector("imagen"))
            Else
                On Error Resume Next
                On Error GoTo 0
            End If
            ' The section is the family that pro_relfamilia links to the product.
            Dim sql3 As String = "SELECT *FROM  Secciones WHERE IDSeccion = (SELECT cod_familia FROM pro_relfamilia WHERE " & campocod_producto & " = " & CurrentProductCode & ")"
            Dim h_secciones As DataTableReader = DatabaseConnection.ConsultaBD_DataTableReader(sql3)
            ' No link row, no matching section or a null Seccion all show SIN FAMILIA DEFINIDA.
            If h_secciones.Read Then
                lb_nombrefamilias.Text = IIf(IsDBNull(h_secciones("Seccion")), "SIN FAMILIA DEFINIDA", h_secciones("Seccion"))
            Else
                lb_nombrefamilias.Text = "SIN FAMILIA DEFINIDA"
            End If
            h_secciones.Close()


            List_zonas.SelectedValue = posiciondelproducto

        End While
    End Sub

    ''' <summary>
    ''' Empties the picture box, releases the image that it held, with its file, and forgets the
    ''' file chosen for it, so that the next product saved doesn't take it.
    ''' </summary>
    Sub QuitarImagen()
        ' Image.FromFile keeps its file open until the image is disposed, so disposing here is
        ' what lets that file be replaced or deleted.
        If pic_imagen.Image IsNot Nothing Then pic_imagen.Image.Dispose()
        pic_imagen.Image = Nothing
        pic_imagen.Tag = ""
    End Sub

    ''' <summary>
    ''' Fills grid_productosventa with the rows of TablaBd whose campo_mostrarcaja is 0, followed by
    ''' the strand_sindefinir text, and shows that grid in place of grid_ingredientes. A non-empty
    ''' filtro is appended as an extra AND (...) condition.
    ''' </summary>
    Sub cargarproductos(Optional ByVal filtro As String = "", Optional ByVal texto As String = "")
        grid_productosventa.Visible = True
        grid_ingredientes.Visible = False
        ' The column order here sets the indexes used below: 0 Precio, 1 mostrar, 2 Producto, 3
        ' Tipo (the imagen field), 4 Sel. CInt(True) is -1 in Visual Basic, so mostrar holds -1 on
        ' every row.
        Dim sql As String = "SELECT   " + campo_precioventa + " as 'Precio','mostrar' = " + CStr(CInt(True)) + ", producto as 'Producto', imagen as Tipo , """" as 'Sel' from " + TablaBd + " WHERE " + campo_mostrarcaja + "  = " & 0 & strand_sindefinir
        'MOSTRARCAJA
        If Not String.IsNullOrEmpty(filtro) Then : sql = sql + " AND (" & filtro & ")" : End If


        Dim adapter = New OleDbDataAdapter(sql, PrimaryConnection)
        ' OleDb binds parameters by position to ? marks, so texto fills the first ? that filtro
        ' brings in; the base text has none.
        adapter.SelectCommand.Parameters.AddWithValue("@texto", texto)
        Dim Dataset = New DataSet()

        adapter.Fill(Dataset, "Datos")
        grid_productosventa.DataSource = Dataset.Tables("Datos")

        grid_productosventa.Columns.Item(0).Visible = False

        ' Widths are percentages of the grid's width, 95.8% in all. The Double result is rounded
        ' into the Integer Width, so a 600-pixel grid gives 275, 120, 120 and 60.
        grid_productosventa.Columns.Item(1).Width = grid_productosventa.Width * 45.8 / 100
        grid_productosventa.Columns.Item(2).Width = grid_productosventa.Width * 20 / 100
        grid_productosventa.Columns.Item(3).Width = grid_productosventa.Width * 20 / 100
        grid_productosventa.Columns.Item(4).Width = grid_productosventa.Width * 10 / 100

        grid_productosventa.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid_productosventa.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid_productosventa.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' alturagrid only gives the spot where the grid is placed.
        grid_productosventa.Top = alturagrid.Top : grid_productosventa.Left = alturagrid.Left
    End Sub

    ''' <summary>
    ''' Same query and layout as cargarproductos, but always read from ProductosVenta into
    ''' grid_ingredientes, and here the grid is moved before it is filled.
    ''' </summary>
    Sub cargar_datos_ingredientes(Optional ByVal filtro As String = "", Optional ByVal texto As String = "")
        grid_productosventa.Visible = False
        grid_ingredientes.Visible = True
        grid_ingredientes.Top = alturagrid.Top : grid_ingredientes.Left = alturagrid.Left


        Dim sql As String = "SELECT   " + campo_precioventa + " as 'Precio', mostrar = " + CStr(CInt(True)) + ", producto as 'Producto', imagen as Tipo , """" as 'Sel' from ProductosVenta  WHERE " + campo_mostrarcaja + " = " & 0 & strand_sindefinir
        If Not String.IsNullOrEmpty(filtro) Then : sql = sql + " AND (" & filtro & ")" : End If
        'mostrarcaja
        Dim adapter = New OleDbDataAdapter(sql, PrimaryConnection)
        adapter.SelectCommand.Parameters.AddWithValue("@texto", texto)
        Dim Dataset = New DataSet()
        adapter.Fill(Dataset, "Datos")

        grid_ingredientes.DataSource = Dataset.Tables("Datos")

        grid_ingredientes.Columns.Item(0).Visible = False


        grid_ingredientes.Columns.Item(1).Width = grid_ingredientes.Width * 45.8 / 100
        grid_ingredientes.Columns.Item(2).Width = grid_ingredientes.Width * 20 / 100
        grid_ingredientes.Columns.Item(3).Width = grid_ingredientes.Width * 20 / 100
        grid_ingredientes.Columns.Item(4).Width = grid_ingredientes.Width * 10 / 100
        grid_ingredientes.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid_ingredientes.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid_ingredientes.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub

    Private Sub OnProductoElaboradoCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid_productoselaborados.CellClick
        ' A click on the header row has RowIndex -1 and is ignored.
        If e.RowIndex > -1 Then
            grid_ingredientes_incluidos.Rows.Clear()

            Dim row As Long
            row = e.RowIndex
            ' An index past the last row falls back to the first row.
            If row < 0 Or row >= grid_productoselaborados.Rows.Count Then
                row = 0
            End If
            ' The code is the first cell's text. It must be set before cargardatosdelproducto,
            ' which builds its query from it.
            CurrentProductCode = grid_productoselaborados.Rows(row).Cells(0).Value.ToString

            Panel_productoselaborados.Top = stoderecha.Top
            Panel_productoselaborados.Left = stoderecha.Left

            cargardatosdelproducto()

            Panel_ingredientesincluidos.Visible = True
            cargaringredientes()
        End If
    End Sub

    ''' <summary>
    ''' Shows the ingredient panel at sto_ingredientes and refills it, emptying
    ''' grid_ingredientes_incluidos first as the cell-click handler does. bt_ingredientes is swapped
    ''' for bt_datos_completos, whose handler below hides the panel and swaps the two back.
    ''' </summary>
    Private Sub OnShowIngredientsClick(sender As Object, e As EventArgs) Handles bt_incluidos.Click

        grid_ingredientes_incluidos.Rows.Clear()
        Panel_ingredientesincluidos.Visible = True
        Panel_ingredientesincluidos.Top = sto_ingredientes.Top
        Panel_ingredientesincluidos.Left = sto_ingredientes.Left
        cargaringredientes()

        bt_ingredientes.Visible = False
        bt_datos_completos.Visible = True
    End Sub

    Private Sub HandleUnusedEvent(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnHideIngredientsClick(sender As Object, e As EventArgs) Handles bt_datos_completos.Click
        Panel_ingredientesincluidos.Visible = False
        bt_ingredientes.Visible = True
        bt_datos_completos.Visible = False
    End Sub

    ''' <summary>
    ''' Puts the form in insert mode. Comprobar_abierto runs first, then the browse buttons give way
    ''' to accept and cancel. SaveMode becomes InsertNewRegister, the mode in which the price and
    ''' tax boxes accept digits. The new product starts checked to show, its ingredient grid is
    ''' emptied, hidden and disabled, and the product list is loaded unfiltered.
    ''' </summary>
    Private Sub OnNewProductClick(sender As Object, e As EventArgs) Handles cmdnuevo.Click
        Call Comprobar_abierto()

        cmdBuscar.Visible = False : cmdnuevo.Visible = False : cmdmodificar.Visible = False : cmdeliminar.Visible = False
        bt_salir.Visible = False
        bt_aceptar.Visible = True : bt_cancelar.Visible = True
        SaveMode = InsertNewRegister
        Check_mostrarcaja.ForeColor = Color.Black
        Check_mostrarcaja.Checked = True
        habilitardatos()

        grid_ingredientes_incluidos.Rows.Clear()
        Panel_ingredientesincluidos.Visible = False

        txt_nombre.Focus()
        grid_ingredientes_incluidos.Enabled = False


        panel_productos.Visible = True
        panel_productos.Top = stoderecha.Top
        panel_productos.Left = stoderecha.Left
        Panel_productoselaborados.Visible = False
        grid_productosventa.Visible = True
        cargarproductos()


    End Sub

    ''' <summary>
    ''' Sets ProductId to 1. Only for ProductCount 1 or 2 does it swap exit for accept and cancel
    ''' and hide each command button whose flag is set: IsEditing hides new, IsNewRecord hides
    ''' modify and IsLoading hides delete. Case 1 also focuses the name, shows the picture box and
    ''' hides the elaborated-products panel. Any other ProductCount changes nothing but ProductId.
    ''' </summary>
    Sub ModoCambios()

        ProductId = 1

        If ProductCount = 1 Then
            txt_nombre.Focus()
            bt_salir.Visible = False
            bt_aceptar.Visible = True : bt_cancelar.Visible = True
            If IsEditing = True Then
                cmdnuevo.Visible = False
            End If

            If IsNewRecord = True Then
                cmdmodificar.Visible = False
            End If

            If IsLoading = True Then
                cmdeliminar.Visible = False
            End If



            ' The default logo is loaded only when the picture box was hidden, so an image already
            ' shown is kept; a missing or unreadable logo is ignored.
            If pic_imagen.Visible = False Then
                On Error Resume Next
                pic_imagen.Image = Image.FromFile(Application.StartupPath & "\logoproductos.png")
                On Error GoTo 0
            End If
            pic_imagen.Visible = True
            pic_imagen.Enabled = True
            pic_imagen.Visible = True
            Panel_productoselaborados.Visible = False
        Else
            If ProductCount = 2 Then
                If IsEditing = True Then
                    cmdnuevo.Visible = False
                End If

                If IsNewRecord = True Then
                    cmdmodificar.Visible = False
                End If

                If IsLoading = True Then
                    cmdeliminar.Visible = False
                End If

                bt_salir.Visible = False
                bt_aceptar.Visible = True : bt_cancelar.Visible = True


            End If
        End If


    End Sub

    Private Sub OnTxtNombreKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nombre.KeyPress
        ' Asc of the key equals the Keys value for Enter (13) and Tab (9), and either one moves
        ' focus to txt_coste. colorescajatexto first resets every box's colour, then only the new
        ' box takes color_foco.
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab Then
            txt_coste.Focus() : colorescajatexto() : txt_coste.BackColor = color_foco
        End If
    End Sub

    Sub colorescajatexto()
        txt_nombre.BackColor = color_cajatexto : txt_coste.BackColor = color_cajatexto : txt_impuesto.BackColor = color_cajatexto : txt_precioventa.BackColor = color_cajatexto
        txt_descripcion.BackColor = color_cajatexto : txt_posicionpantalla.BackColor = color_cajatexto
    End Sub
    Private Sub OnTxtPrecioVentaKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_precioventa.KeyPress

        ' Enter or Tab moves on to txt_impuesto, the same step the name box takes to txt_coste.
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab Then
            txt_impuesto.Focus() : colorescajatexto() : txt_impuesto.BackColor = color_foco
        End If


        ' SaveMode is compared as text. In mode "99" every key but control keys is swallowed,
        ' digits included, so typing 5 does nothing while Backspace still works.
        If SaveMode = "99" Then
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If

        If SaveMode = InsertNewRegister Or SaveMode = UpdateRegister Then
            txt_precioventa.Enabled = True
            ' In insert or update mode a typed "." is turned into ",", so the tests below see it
            ' as a comma.
            If e.KeyChar = "." Then e.KeyChar = ","c
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            ElseIf e.KeyChar = "." And Not txt_precioventa.Text.IndexOf(".") Then
                e.Handled = True
            ElseIf e.KeyChar = "," And Not txt_precioventa.Text.IndexOf(",") Then
                e.Handled = True
            ElseIf e.KeyChar = "." Or e.KeyChar = "," Then
                e.Handled = False
            Else
                ' Letters and other symbols are refused.
                e.Handled = True
            End If
        End If

    End Sub
    Private Sub OnTxtImpuestoKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_impuesto.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab Then
            txt_descripcion.Focus() : colorescajatexto() : txt_descripcion.BackColor = color_foco
        End If

        ' Same "99" rule as the price box.
        If SaveMode = "99" Then
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If

        ' In insert or update mode the tax box takes only digits and control keys, so unlike the
        ' price it has no decimal separator.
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

End Class
End Namespace
