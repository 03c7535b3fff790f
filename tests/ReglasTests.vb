Imports System.IO
Imports ProductosElaborados

''' <summary>The rules that the jobs rest on, in the form's own code.</summary>
Public Class ReglasTests

    <Fact>
    Public Sub AceptarSeNiegaSinIngredientesOSinNombre()
        Dim f = Abrir()
        Try
            Pulsar(f.cmdnuevo)
            f.txt_nombre.Text = "Vacío"
            ' A window that opens and is closed means Aceptar refused a product that has a name
            ' but no ingredients. bt_aceptar still being visible shows the form stayed in editing.
            Assert.NotNull(ConModal(Sub() Pulsar(f.bt_aceptar), Sub(m) m.Close()))
            Assert.True(f.bt_aceptar.Visible)
            Pulsar(f.bt_cancelar)

            ' This is the opposite case: one ingredient but an empty name.
            NuevoConIngrediente(f, "", "Nata", "1")
            Assert.NotNull(ConModal(Sub() Pulsar(f.bt_aceptar), Sub(m) m.Close()))
            Assert.Equal(f.color_foco, f.txt_nombre.BackColor)
            ' The sample data has 7 products, and 8 is the next code. These counts show that
            ' neither refusal wrote a product or its ingredients.
            Assert.Equal(7, Consultar("SELECT * FROM Productos").Rows.Count)
            Assert.Equal(0, Consultar("SELECT * FROM Ingredientes_Producto_Elaborado WHERE cod_producto = 8").Rows.Count)
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub ValidarDaValoresPorDefectoALasCajasVacias()
        Dim f = Abrir()
        Try
            Pulsar(f.cmdnuevo)
            For Each caja In {f.txt_coste, f.txt_precioventa, f.txt_impuesto, f.txt_descripcion, f.txt_posicionpantalla}
                caja.Text = ""
            Next
            f.txt_nombre.Text = "Tarta"
            ' ValidateInput gives False here, but it still fills each empty box: 0 for cost,
            ' price, tax and description, and 1 for the screen position.
            Assert.False(Invocar(f, "ValidateInput"))
            Assert.Equal({"0", "0", "0", "0", "1"}, {f.txt_coste.Text, f.txt_precioventa.Text, f.txt_impuesto.Text, f.txt_descripcion.Text, f.txt_posicionpantalla.Text})
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub LaImagenNoPasaDe50KB()
        Dim f = Abrir()
        Dim fichero = Path.GetTempFileName()
        Try
            ' New Byte(51199) holds 51200 bytes, which is 50 × 1024, so 50.0 KB is accepted. 51300
            ' bytes give 50.097, shown as 50.1, which is over the limit. A file that does not
            ' exist gives 0.0.
            File.WriteAllBytes(fichero, New Byte(51199) {})
            Assert.Equal(50.0, f.getTamFile(fichero))
            Assert.True(Invocar(f, "IsImageSizeValid", fichero))
            File.WriteAllBytes(fichero, New Byte(51299) {})
            Assert.Equal(50.1, f.getTamFile(fichero))
            Assert.False(Invocar(f, "IsImageSizeValid", fichero))
            Assert.Equal(0.0, f.getTamFile(fichero & ".no"))

            ' The dialog opens on its first filter, jpg, which lists the program folder's jpg files.
            ' The file chosen is forgotten by Cancelar, and the next product is saved without it.
            Dim jpg = Path.Combine(Application.StartupPath, "PRUEBA.JPG")
            Using imagen As New Bitmap(4, 4)
                imagen.Save(jpg, Imaging.ImageFormat.Jpeg)
            End Using
            Pulsar(f.cmdnuevo)
            ConModal(Sub() Invocar(f.pic_imagen, "OnClick", EventArgs.Empty),
                     Sub(dialogo)
                         ' DoEvents lets the dialog fill its file list before the list is
                         ' searched.
                         Application.DoEvents()
                         Dim vista = Descendientes(dialogo).OfType(Of ListView).First()
                         Dim elegido = vista.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.Text = "PRUEBA.JPG")
                         ' If the file is not listed, the dialog is closed anyway so the test can
                         ' go on, and the Tag assertion below then fails.
                         If elegido Is Nothing Then
                             dialogo.Close()
                         Else
                             elegido.Selected = True
                             CType(dialogo.AcceptButton, Button).PerformClick()
                         End If
                     End Sub)
            File.Delete(jpg)
            Assert.Equal(jpg, f.pic_imagen.Tag)
            Pulsar(f.bt_cancelar)
            NuevoConIngrediente(f, "Sopa", "Leche", "1")
            Pulsar(f.bt_aceptar)
            ' With no image kept, the product is saved with Sin_foto.jpg.
            Assert.Equal("Sin_foto.jpg", Consultar("SELECT FichImagen FROM Productos WHERE Codigo = 8").Rows(0)(0))
        Finally
            File.Delete(fichero)
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub ElCodigoNuevoEsElMayorMasUno()
        Dim f = Abrir()
        Try
            ' The sample data's highest code is 7, so the next is 8. With the table empty, the
            ' first code is 1. Both are Long.
            Assert.Equal(8L, f.ObtenerCodigoProducto())
            Ejecutar("DELETE FROM Productos")
            Assert.Equal(1L, f.ObtenerCodigoProducto())
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub LosIngredientesMuestranLaCantidadInversa()
        ' Harina's quantity becomes 3, so its inverse is 1/3, shown to four decimals as 0.3333.
        Dim f = Abrir("UPDATE Ingredientes_Producto_Elaborado SET Cantidad = '3' WHERE Cod_ingrediente = 1;")
        Try
            Dim harina = f.grid_ingredientes_incluidos.Rows(0)
            Assert.Equal("3", harina.Cells(2).Value)
            Assert.Equal(0.3333, harina.Cells(3).Value)
        Finally
            Cerrar(f)
        End Try
    End Sub

End Class
