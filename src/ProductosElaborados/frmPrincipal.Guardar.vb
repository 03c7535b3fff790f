' Saves a prepared product from this form to the local database. Insert mode builds a new product
' row under a code one above the current highest, then writes one composition row per ingredient
' in the grid and an optional family link. Update mode rewrites the product row for the code shown
' on the form and updates its family link, inserting the link if none exists. Every write goes
' through DatabaseConnection with a field list of name='value', pairs, and each pair ends in a
' comma, the last one too. Both modes end by putting the buttons back in their idle state.
Imports System.IO
Imports UtilidadesNet

Namespace ProductosElaborados
Partial Public Class frmPrincipal
    Inherits Form

    ''' <summary>
    ''' Saves the product shown on the form. SaveMode InsertNewRegister inserts a new product and
    ''' UpdateRegister updates the one whose code is in lb_codigoproducto. With an empty ingredient grid neither mode writes
    ''' anything.
    ''' </summary>
    Private Sub SaveProductClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_aceptar.Click
        Dim nombre_imagen As String = ""
        Dim codzona As Integer
        Dim tipoproducto As Integer
        Dim CodigoProd As Long
        Dim consulta As String = ""

        ' An empty grid stops both modes, but the grid is still disabled at the end of the
        ' handler.
        If grid_ingredientes_incluidos.RowCount < 1 Then
            MsgBox("Debe Incluir al menos un ingrediente al producto para poder continuar.")
        Else

            If SaveMode = InsertNewRegister Then

                ' The insert runs only when ValidateInput returns False. Otherwise nothing is
                ' written and the buttons stay as they are.
                If ValidateInput() = False Then

                    If pic_imagen.Tag <> "" Then

                        ' Errors while copying the image are ignored. The bare file name is
                        ' set before the copy, so FichImagen still gets it if FileCopy fails.
                        On Error Resume Next

                        rutaimagen = pic_imagen.Tag
                        nombre_imagen = Path.GetFileName(rutaimagen)
                        ' The destination is built by plain concatenation, so
                        ' carpeta_imagenesproductos must carry its own path separators.
                        FileCopy(rutaimagen, Application.StartupPath & carpeta_imagenesproductos & nombre_imagen)

                        On Error GoTo 0

                    Else
                        On Error Resume Next

                        ' With no image chosen, the placeholder is shown and FichImagen is always
                        ' stored as "Sin_foto.jpg". The file name read from the tag just before is
                        ' overwritten.
                        QuitarImagen()
                        pic_imagen.Image = Bitmap.FromFile(Application.StartupPath & sin_foto)
                        rutaimagen = pic_imagen.Tag
                        nombre_imagen = Path.GetFileName(rutaimagen)
                        nombre_imagen = "Sin_foto.jpg"

                        On Error GoTo 0
                    End If

                    ColorCode = Bt_color.Tag

                    If Check_mostrarcaja.Checked = True Then
                        ' -1 matches the integer value of Visual Basic True, so a checked box is
                        ' stored as -1 and an unchecked one as 0.
                        ShowInTillValue = -1
                    Else
                        ShowInTillValue = 0
                    End If

                    codzona = List_zonas.SelectedValue

                    'Calculo el benefecio.

                    Profit = Val(txt_precioventa.Text.Replace(",", ".")) - Val(txt_coste.Text.Replace(",", "."))

                    tipoproducto = 1

                    ' The new code is read before the insert, and the same value keys the product,
                    ' its ingredient rows and its family link.
                    CodigoProd = ObtenerCodigoProducto()

                    Dim orden As String = ""

                    consulta = campocodigo & "='" & CodigoProd & "',"
                    consulta = consulta & "Nombre_boton='" & txt_nombre.Text.Replace("'", "''") & "',"
                    ' orden is always written empty on insert.
                    consulta = consulta & "orden='" & orden & "',"
                    ' Empty cost, sale price, tax and screen position are stored as 0. Update mode
                    ' writes them as typed, empty included.
                    consulta = consulta & "Coste='" & IIf(txt_coste.Text = "", 0, txt_coste.Text.Replace("'", "''")) & "',"
                    consulta = consulta & "Beneficio='" & Profit & "',"
                    consulta = consulta & "PrecioVenta='" & IIf(txt_precioventa.Text = "", 0, txt_precioventa.Text.Replace("'", "''")) & "',"
                    consulta = consulta & "Impuesto='" & IIf(txt_impuesto.Text = "", 0, txt_impuesto.Text.Replace("'", "''")) & "',"
                    consulta = consulta & "FichImagen='" & nombre_imagen.Replace("'", "''") & "',"
                    consulta = consulta & CampoSiEsDeEdi & "='False',"
                    consulta = consulta & "Tipo_Producto='" & tipoproducto & "',"
                    consulta = consulta & "Posic_pantalla='" & IIf(txt_posicionpantalla.Text = "", 0, txt_posicionpantalla.Text.Replace("'", "''")) & "',"
                    ' Estado is set to an unquoted Null, and only on insert.
                    consulta = consulta & "Estado=Null,"
                    consulta = consulta & "VerEnCaja='" & ShowInTillValue & "',"
                    consulta = consulta & "Color_boton='" & ColorCode & "',"
                    ' With an empty description the product code is used, so code 42 is stored
                    ' with Descripcion='42'.
                    consulta = consulta & "Descripcion='" & IIf(txt_descripcion.Text = "", CodigoProd, txt_descripcion.Text.Replace("'", "''")) & "',"
                    consulta = consulta & "Cod_promocion='" & PromotionCode & "',"
                    consulta = consulta & "Cod_zona='" & codzona & "',"
                    ' The product row always gets family 1. The family chosen on the form is
                    ' stored separately in pro_relfamilia below.
                    consulta = consulta & "Cod_familia='1',"

                    DatabaseConnection.Insert_BD_Local(tabla_productos, consulta, "", False, "")

                    ' ItemCode must hold the new code before the loop, because every composition
                    ' row refers to it.
                    ItemCode = CodigoProd

                    IngredientRowCount = grid_ingredientes_incluidos.RowCount

                    ' IngredientRow steps through grid rows. Column 0 holds the ingredient code and
                    ' column 2 the quantity.
                    For IngredientRow = 0 To IngredientRowCount - 1

                        Dim cantidad_double As Double

                        IngredientCode = grid_ingredientes_incluidos.Item(0, IngredientRow).Value
                        QuantityText = grid_ingredientes_incluidos.Item(2, IngredientRow).Value

                        ' CDbl reads the quantity in the current culture, unlike Profit, which
                        ' goes through Val. A quantity cell that cannot be converted raises an
                        ' error here.
                        cantidad_double = CDbl(QuantityText)

                        FieldsText = "cod_producto='" & ItemCode & "',"
                        FieldsText = FieldsText & "Cod_ingrediente='" & IngredientCode & "',"
                        FieldsText = FieldsText & "Cantidad='" & cantidad_double & "',"

                        ' Each ingredient row is written on its own call, so a failure partway
                        ' leaves the product with only some of its rows.
                        DatabaseConnection.Insert_BD_Local(tabla_compone, FieldsText, "", False, "")

                        FieldsText = ""
                    Next

                    consulta = ""

                    ' The family code comes from the label's Tag. Zero or less means no link is
                    ' written.
                    Dim Cod_Familia As Integer = CInt(Me.lblCodFamilia.Tag)

                    If Cod_Familia > 0 Then
                        consulta = "cod_familia='" & Cod_Familia & "',"
                        consulta = consulta & "Cod_producto='" & CodigoProd & "',"

                        DatabaseConnection.Insert_BD_Local("pro_relfamilia", consulta, "", False, "")

                    End If

                    ' After saving, the form goes back to its initial screen, and only the
                    ' navigation buttons are shown again.
                    PantallaInicial()
                    bt_aceptar.Visible = False
                    bt_cancelar.Visible = False

                    cmdnuevo.Visible = True
                    cmdeliminar.Visible = True
                    cmdmodificar.Visible = True
                    bt_salir.Visible = True
                    cmdBuscar.Visible = True

                End If

            End If

            If SaveMode = UpdateRegister Then

                ' In update mode the code comes from lb_codigoproducto, so it must hold an
                ' integer.
                ItemCode = CInt(lb_codigoproducto.Text)
                If pic_imagen.Tag <> "" Then

                    On Error Resume Next

                    rutaimagen = pic_imagen.Tag
                    nombre_imagen = Path.GetFileName(rutaimagen)
                    FileCopy(rutaimagen, Application.StartupPath & carpeta_imagenesproductos & nombre_imagen)

                    On Error GoTo 0

                Else
                    On Error Resume Next

                    QuitarImagen()
                    pic_imagen.Image = Bitmap.FromFile(Application.StartupPath & sin_foto)
                    rutaimagen = pic_imagen.Tag
                    nombre_imagen = Path.GetFileName(rutaimagen)
                    nombre_imagen = "Sin_foto.jpg"

                    On Error GoTo 0
                End If

                ColorCode = Bt_color.Tag

                If Check_mostrarcaja.Checked = True Then
                    ShowInTillValue = -1
                Else
                    ShowInTillValue = 0
                End If

                codzona = List_zonas.SelectedValue

                ' Profit is sale price minus cost read with Val. For example, "12.50" and "8" give
                ' 4.5. Val reads only a point as the decimal mark, so a typed comma is turned into one.
                Profit = Val(txt_precioventa.Text.Replace(",", ".")) - Val(txt_coste.Text.Replace(",", "."))

                tipoproducto = 1

                txt_nombre.Text = IIf(IsDBNull(txt_nombre.Text) = True, "", txt_nombre.Text)
                txt_coste.Text = IIf(IsDBNull(txt_coste.Text) = True, "", txt_coste.Text)
                txt_impuesto.Text = IIf(IsDBNull(txt_impuesto.Text) = True, "", txt_impuesto.Text)
                txt_precioventa.Text = IIf(IsDBNull(txt_precioventa.Text) = True, "", txt_precioventa.Text)
                txt_descripcion.Text = IIf(IsDBNull(txt_descripcion.Text) = True, "", txt_descripcion.Text)
                txt_posicionpantalla.Text = IIf(IsDBNull(txt_posicionpantalla.Text) = True, "", txt_posicionpantalla.Text)

                ' Update mode leaves the code, orden, Estado and Cod_familia as they are. Every
                ' other field is overwritten with the form's current values.
                consulta = "Nombre_boton='" & txt_nombre.Text.Replace("'", "''") & "',"
                consulta = consulta & "Coste='" & txt_coste.Text.Replace("'", "''") & "',"
                consulta = consulta & "Beneficio='" & Profit & "',"
                consulta = consulta & "PrecioVenta='" & txt_precioventa.Text.Replace("'", "''") & "',"
                consulta = consulta & "Impuesto='" & txt_impuesto.Text.Replace("'", "''") & "',"
                consulta = consulta & "FichImagen='" & nombre_imagen.Replace("'", "''") & "',"
                ' False concatenated into the string gives "False", the same value the insert
                ' writes.
                consulta = consulta & CampoSiEsDeEdi & "='" & False & "',"
                consulta = consulta & "tipo_producto='" & tipoproducto & "',"
                consulta = consulta & "Posic_pantalla='" & txt_posicionpantalla.Text.Replace("'", "''") & "',"
                consulta = consulta & "VerEnCaja='" & ShowInTillValue & "',"
                consulta = consulta & "Color_boton='" & ColorCode & "',"
                consulta = consulta & "Descripcion='" & txt_descripcion.Text.Replace("'", "''") & "',"
                consulta = consulta & "Cod_promocion='" & PromotionCode & "',"
                consulta = consulta & "Cod_zona='" & codzona & "',"

                ' Only the row whose code field equals ItemCode is changed.
                DatabaseConnection.Update_BD_Local(tabla_productos, consulta, "", False, campocodigo & "='" & ItemCode & "'", False, "", "", "", -1)

                consulta = ""

                Dim Cod_Familia As Integer = CInt(Me.lblCodFamilia.Tag)

                ' When the family code is zero or less, an existing link is left untouched.
                If Cod_Familia > 0 Then
                    consulta = "cod_familia='" & Cod_Familia & "',"
                    consulta = consulta & "Cod_producto='" & ItemCode & "',"

                    ' A product with no family link yet gets one.
                    If DatabaseConnection.Update_BD_Local("pro_relfamilia", consulta, "", False, campocod_producto & "='" & ItemCode & "'", False, "", "", "", -1) = 0 Then
                        DatabaseConnection.Insert_BD_Local("pro_relfamilia", consulta, "", False, "")
                    End If

                End If

                PantallaInicial()
                bt_aceptar.Visible = False
                bt_cancelar.Visible = False

                cmdnuevo.Visible = True
                cmdeliminar.Visible = True
                cmdmodificar.Visible = True
                bt_salir.Visible = True
                cmdBuscar.Visible = True

            End If

        End If
        ' This runs in every case, including an empty grid and a failed validation.
        grid_ingredientes_incluidos.Enabled = False

    End Sub

    ''' <summary>
    ''' Returns the next product code: one above the highest code in tabla_productos, or 1. A
    ''' highest code of 41 gives 42. An empty table gives a NULL MAX, read as 0, so the result stays
    ''' 1, as it does for any maximum of zero or less. The code is read, not reserved, so it is only
    ''' unique if nothing else inserts a product before the caller does.
    ''' </summary>
    Public Function ObtenerCodigoProducto() As Long

        Dim codigoProd As Long = 1

        Dim consulta As String = "SELECT MAX(" & campocodigo & ") AS MAXCODIGO FROM " & tabla_productos

        Dim Datos As DataTableReader = DatabaseConnection.ConsultaBD_DataTableReader(consulta)

        If Datos.Read = True Then
            ' IIf evaluates both branches, but a DBNull branch is never used in arithmetic here,
            ' so a NULL maximum safely becomes 0.
            Dim Mayor As Long = IIf(IsDBNull(Datos("MAXCODIGO")), 0, Datos("MAXCODIGO"))

            If Mayor > 0 Then codigoProd = IIf(IsDBNull(Datos("MAXCODIGO")), 1, Datos("MAXCODIGO") + 1)

        End If
        ' The reader is closed whether or not a row was read.
        Datos.Close()

        Return codigoProd
    End Function
End Class
End Namespace
