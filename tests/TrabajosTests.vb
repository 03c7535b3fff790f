Imports ProductosElaborados

''' <summary>One test for each job of the screen, driven through its controls.</summary>
Public Class TrabajosTests

    <Fact>
    Public Sub AlAbrirMuestraLosElaboradosYElPrimero()
        Dim f = Abrir()
        Try
            ' Only Bizcocho in the sample data is elaborated, and the form loads it as soon as it
            ' opens.
            Assert.Equal(1, f.grid_productoselaborados.Rows.Count)
            Assert.Equal("Bizcocho", f.txt_nombre.Text)
            Assert.Equal("12", f.txt_precioventa.Text)
            Assert.Equal({"Harina", "Huevos"}, Columna(f.grid_ingredientes_incluidos, 1))
            Assert.Equal(2, f.List_zonas.Items.Count)
            Assert.Equal(2, f.List_zonas.SelectedValue)
            Assert.Equal("Postres", f.lb_nombrefamilias.Text)
            ' Todas comes first, followed by the families in the sample data.
            Assert.Equal({"Todas", "Bebidas", "Postres", "Cocina", "Panadería"}, Familias(f).Select(Function(o) o.TextoLabel))
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub PulsarUnElaboradoCargaSusDatos()
        ' Flan is inserted before the form opens, so it appears as row 1, after Bizcocho.
        Dim f = Abrir(Flan)
        Try
            PulsarCelda(f.grid_productoselaborados, 1)
            Assert.Equal("Flan", f.txt_nombre.Text)
            Assert.Equal("1.5", f.txt_coste.Text)
            Assert.Equal("21", f.txt_impuesto.Text)
            Assert.Equal("9", f.txt_posicionpantalla.Text)
            Assert.Equal(1, f.List_zonas.SelectedValue)
            ' Color_boton '-65536' equals Color.Red.ToArgb(). The colours are compared by ARGB
            ' because a named colour and one built from its number are not Equal.
            Assert.Equal(Color.Red.ToArgb(), f.Bt_color.BackColor.ToArgb())
            Assert.Equal("Postres", f.lb_nombrefamilias.Text)
            ' Flan's rows were inserted as Nata and then Leche, yet the grid shows Leche first.
            Assert.Equal({"Leche", "Nata"}, Columna(f.grid_ingredientes_incluidos, 1))
            ' Removing Bizcocho's family link and clicking its row again shows the label for a
            ' product with no family.
            Ejecutar("DELETE FROM pro_relfamilia WHERE Cod_producto = 7")
            PulsarCelda(f.grid_productoselaborados, 0)
            Assert.Equal("SIN FAMILIA DEFINIDA", f.lb_nombrefamilias.Text)
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub NuevoGuardaProductoIngredientesYFamilia()
        Dim f = Abrir()
        Try
            NuevoConIngrediente(f, "Tarta", "Nata", "2")
            Pulsar(f.bt_ingredientes)
            PulsarCelda(f.grid_ingredientes, Fila(f.grid_ingredientes, "Leche"))
            f.txt_cantidad_ingrediente.Text = "4"
            Pulsar(f.bt_aceptarcantidad)
            ' A comma decimal is typed and stored as text. The test expects a profit of 15.25
            ' minus 3.5, that is 11.75.
            f.txt_precioventa.Text = "15,25"
            ' The family is chosen by clicking its panel button. Cocina's code is 3, as the
            ' pro_relfamilia check shows.
            Familias(f).First(Function(o) o.TextoLabel = "Cocina").Boton.PerformClick()
            Pulsar(f.bt_aceptar)

            Dim producto = Consultar("SELECT * FROM Productos WHERE Codigo = 8").Rows(0)
            Assert.Equal("Tarta", producto("Nombre_boton"))
            Assert.Equal("15,25", producto("PrecioVenta"))
            Assert.Equal(15.25 - 3.5, CDbl(producto("Beneficio")))
            Assert.Equal(1, producto("Tipo_Producto"))
            Dim filas = Consultar("SELECT Cod_ingrediente, Cantidad FROM Ingredientes_Producto_Elaborado WHERE cod_producto = 8 ORDER BY Cod_ingrediente")
            ' Each row is read as code:quantity, so Leche (4) has 4 and Nata (5) has 2.
            Assert.Equal({"4:4", "5:2"}, filas.Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1)))
            Assert.Equal(3, Consultar("SELECT cod_familia FROM pro_relfamilia WHERE Cod_producto = 8").Rows(0)(0))
            Assert.Equal({"Bizcocho", "Tarta"}, Columna(f.grid_productoselaborados, 1))
            Assert.True(f.cmdnuevo.Visible)

            ' Reloading the saved product checks that every field round-trips, including the zone
            ' chosen in List_zonas.
            PulsarCelda(f.grid_productoselaborados, 1)
            Assert.Equal({"Tarta", "15,25", "Cocina"}, {f.txt_nombre.Text, f.txt_precioventa.Text, f.lb_nombrefamilias.Text})
            Assert.Equal(f.List_zonas.SelectedValue, producto("Cod_zona"))
            Assert.Equal({"Leche", "Nata"}, Columna(f.grid_ingredientes_incluidos, 1))
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub ElPanelDeCantidadAceptaOCancela()
        Dim f = Abrir()
        Try
            Pulsar(f.cmdnuevo)
            PulsarCelda(f.grid_productosventa, Fila(f.grid_productosventa, "Harina"))
            ' While the quantity panel is open, bt_aceptar is hidden. Cancelling closes the panel,
            ' brings the buttons back and adds nothing.
            Assert.True(f.panel_cantidad_ingrediente.Visible)
            Assert.False(f.bt_aceptar.Visible)
            Pulsar(f.bt_cancelarcantidad)
            Assert.False(f.panel_cantidad_ingrediente.Visible)
            Assert.True(f.bt_aceptar.Visible And f.bt_cancelar.Visible)
            Assert.Equal(0, f.grid_ingredientes_incluidos.Rows.Count)

            PulsarCelda(f.grid_productosventa, Fila(f.grid_productosventa, "Azúcar"))
            ' Accepting without typing a quantity adds Azúcar with 1. The row reads code, name,
            ' quantity.
            Pulsar(f.bt_aceptarcantidad)
            Dim incluida = f.grid_ingredientes_incluidos.Rows(0)
            Assert.Equal({"2", "Azúcar", "1"}, {incluida.Cells(0).Value.ToString(), incluida.Cells(1).Value, incluida.Cells(2).Value.ToString()})
            Assert.True(f.bt_aceptar.Visible And f.bt_cancelar.Visible)
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub LasListasDeCandidatosCambianYSeFiltran()
        Dim f = Abrir()
        Try
            Pulsar(f.cmdnuevo)
            ' Sale products give 5 candidates and ingredients give 4, in separate grids that swap
            ' visibility.
            Assert.Equal(5, f.grid_productosventa.Rows.Count)
            Pulsar(f.bt_ingredientes)
            Assert.True(f.grid_ingredientes.Visible)
            Assert.False(f.grid_productosventa.Visible)
            Assert.Equal(4, f.grid_ingredientes.Rows.Count)
            ' Text matches names: "ar" finds Harina and Azúcar. A digit matches the code: "4" is
            ' Leche. "h" also matches the lowercase h in Leche.
            f.txt_buscanombre.Text = "ar"
            Assert.Equal({"Harina", "Azúcar"}, Columna(f.grid_ingredientes, 2))
            f.txt_buscanombre.Text = "4"
            Assert.Equal({"Leche"}, Columna(f.grid_ingredientes, 2))
            Pulsar(f.bt_productos)
            Assert.True(f.grid_productosventa.Visible)
            Assert.Equal(5, f.grid_productosventa.Rows.Count)
            f.txt_buscanombre.Text = "h"
            Assert.Equal({"Harina", "Huevos", "Leche"}, Columna(f.grid_productosventa, 2))
            f.txt_buscanombre.Text = "5"
            Assert.Equal({"Nata"}, Columna(f.grid_productosventa, 2))
            ' An empty filter brings back all 5 sale products.
            f.txt_buscanombre.Text = ""
            Assert.Equal(5, f.grid_productosventa.Rows.Count)
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub BuscarCargaElProductoElegido()
        Dim f = Abrir(Flan)
        Try
            ' Cancelling the search leaves Bizcocho loaded.
            ConModal(Sub() Pulsar(f.cmdBuscar), Sub(modal) CType(modal, frmBuscar).bt_cancelar.PerformClick())
            Assert.Equal("Bizcocho", f.txt_nombre.Text)
            ConModal(Sub() Pulsar(f.cmdBuscar),
                     Sub(modal)
                         Dim buscar As frmBuscar = modal
                         buscar.txt_buscar.Text = "fla"
                         Assert.Equal(1, buscar.grid_resultados.Rows.Count)
                         ' The result row is made current before Aceptar, which then loads Flan
                         ' and its ingredients.
                         buscar.grid_resultados.CurrentCell = buscar.grid_resultados.Rows(0).Cells(1)
                         buscar.bt_aceptar.PerformClick()
                     End Sub)
            Assert.Equal("Flan", f.txt_nombre.Text)
            Assert.Equal({"Leche", "Nata"}, Columna(f.grid_ingredientes_incluidos, 1))
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub CancelarVuelveALaPantallaInicial()
        Dim f = Abrir()
        Try
            NuevoConIngrediente(f, "Borrador", "Nata", "1")
            Pulsar(f.bt_cancelar)
            ' Cancelar goes back to the product shown at start, with its two ingredients. 7 rows
            ' means the draft was never saved.
            Assert.Equal("Bizcocho", f.txt_nombre.Text)
            Assert.Equal(2, f.grid_ingredientes_incluidos.Rows.Count)
            Assert.True(f.cmdnuevo.Visible)
            Assert.False(f.bt_aceptar.Visible)
            Assert.Equal(7, Consultar("SELECT * FROM Productos").Rows.Count)
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub ElTecladoEscribeEnLaCajaConFoco()
        Dim f = Abrir()
        Try
            Pulsar(f.cmdnuevo)
            f.txt_nombre.Focus()
            ' These three buttons type Q, 5 and D into whichever box has focus.
            Pulsar(f.Button24)
            Pulsar(f.KeypadButton5)
            Pulsar(f.Button26)
            Assert.Equal("Q5D", f.txt_nombre.Text)
            f.txt_coste.Focus()
            Pulsar(f.Button24)
            Pulsar(f.KeypadButton5)
            ' On the cost box the letter is refused by the numeric filter, which answers Chr(0),
            ' so any such character is removed before the box is compared.
            Assert.Equal("5", f.txt_coste.Text.Replace(Chr(0), ""))
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub IntroPasaDeCajaEnCaja()
        Dim f = Abrir()
        Try
            Pulsar(f.cmdnuevo)
            Dim cajas = {f.txt_nombre, f.txt_coste, f.txt_precioventa, f.txt_impuesto, f.txt_descripcion, f.txt_posicionpantalla}
            For i As Integer = 0 To cajas.Length - 2
                ' Enter is sent as KeyPress 13. DoEvents lets the focus move, and the next box's
                ' name is the failure message.
                Tecla(cajas(i), ChrW(13))
                Application.DoEvents()
                Assert.True(cajas(i + 1).Focused, cajas(i + 1).Name)
            Next
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub SalirCierraYLibraLaInstancia()
        Dim f = Abrir()
        ' While the form is open, Instance gives the same form back, even when the connection is
        ' Nothing.
        Assert.Same(f, frmPrincipal.Instance(Nothing, "", "", ""))
        Pulsar(f.bt_salir)
        ' bt_salir disposes the form, so the next Abrir gets a new instance.
        Assert.True(f.IsDisposed)
        Dim otro = Abrir()
        Try
            Assert.NotSame(f, otro)
        Finally
            Cerrar(otro)
        End Try
    End Sub

    <Fact>
    Public Sub LosBotonesDeFamiliaPasanDePaginaYTodasNoEnlaza()
        Dim f = Abrir()
        Try
            NuevoConIngrediente(f, "Sopa", "Leche", "1")
            ' Otros is reached only after FlechaDer. Choosing it puts its code, 6, in
            ' lblCodFamilia.Tag.
            f.PanelTactil_familias.FlechaDer.PerformClick()
            Familias(f).First(Function(o) o.TextoLabel = "Otros").Boton.PerformClick()
            Assert.Equal("Otros", f.lb_nombrefamilias.Text)
            Assert.Equal(6, f.lblCodFamilia.Tag)
            f.PanelTactil_familias.FlechaIzq.PerformClick()
            ' Choosing Todas after Otros leaves the saved product with no row in pro_relfamilia.
            Familias(f).First(Function(o) o.TextoLabel = "Todas").Boton.PerformClick()
            Pulsar(f.bt_aceptar)
            Assert.Equal("Sopa", Consultar("SELECT Nombre_boton FROM Productos WHERE Codigo = 8").Rows(0)(0))
            Assert.Equal(0, Consultar("SELECT * FROM pro_relfamilia WHERE Cod_producto = 8").Rows.Count)
        Finally
            Cerrar(f)
        End Try
    End Sub

End Class
