Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports ProductosElaborados

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the form as Sub Main does, through frmPrincipal.Instance, on a new database made from the
''' shipped schema, the stand-ins' tables and the sample data, and drives it through its controls.
''' </summary>
Public Module Ayudas

    ''' <summary>
    ''' Each call to Abrir replaces this path, and Ejecutar and Consultar open the file again on
    ''' every call, so they see what the form has written. The tests share this one field, which is
    ''' why the assembly attribute above turns off parallel runs.
    ''' </summary>
    Public RutaBd As String

    Public Function Abrir(Optional ByVal sqlExtra As String = "") As frmPrincipal
        ' A new Guid gives each test its own file, so rows written by one test never reach
        ' another.
        RutaBd = Path.Combine(Path.GetTempPath(), "productos-" & Guid.NewGuid().ToString("N") & ".db")
        Dim script As String = ""
        ' The scripts are joined in this order so that the schema's tables exist before tablas.sql
        ' and the sample data fill them.
        For Each fichero In {"esquema.sql", "tablas.sql", "ejemplo.sql"}
            script &= File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fichero)) & vbLf
        Next
        ' sqlExtra runs after the sample data, so a test can add rows, such as Flan, or change
        ' them before the form first reads the database.
        Ejecutar(script & sqlExtra)
        ' The type is looked up by name in the program's assembly, because the form takes the
        ' OleDbConnection compiled there. Since conexion is inferred as Object, Open and the call
        ' to Instance are bound at run time.
        Dim tipoConexion = GetType(frmPrincipal).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        ' RutaBd is absolute, so when the connection joins it to the program folder with
        ' Path.Combine, the result is RutaBd unchanged.
        Dim conexion = Activator.CreateInstance(tipoConexion, "Data Source=" & RutaBd)
        conexion.Open()
        Dim formulario = frmPrincipal.Instance(conexion, "", "", "")
        formulario.Show()
        ' DoEvents runs the messages queued by Show before the test reads any control.
        Application.DoEvents()
        Return formulario
    End Function

    Public Sub Cerrar(ByVal formulario As Form)
        formulario.Close()
        formulario.Dispose()
    End Sub

    Public Function Ejecutar(ByVal sql As String) As Integer
        ' This uses its own connection, separate from the form's, and closes it at once. One
        ' command runs a whole multi-statement script.
        Using conexion As New SqliteConnection("Data Source=" & RutaBd)
            conexion.Open()
            Using comando As New SqliteCommand(sql, conexion)
                Return comando.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Public Function Consultar(ByVal sql As String) As DataTable
        Dim tabla As New DataTable
        ' Given a connection string, the adapter creates its own connection, and Fill opens and
        ' closes it.
        Using adaptador As New SqliteDataAdapter(sql, "Data Source=" & RutaBd)
            adaptador.Fill(tabla)
        End Using
        Return tabla
    End Function

    Public Sub Pulsar(ByVal boton As Button)
        boton.PerformClick()
        ' Messages posted while the click handler ran are processed before the test checks the
        ' result.
        Application.DoEvents()
    End Sub

    Public Sub PulsarCelda(ByVal grid As DataGridView, ByVal fila As Integer, Optional ByVal columna As Integer = 1)
        ' OnCellClick is protected, so it is reached through Invocar. DataGridViewCellEventArgs
        ' takes the column first and then the row.
        Invocar(grid, "OnCellClick", New DataGridViewCellEventArgs(columna, fila))
    End Sub

    Public Sub Tecla(ByVal caja As TextBox, ByVal caracter As Char)
        ' Only OnKeyPress runs, so the form's KeyPress handlers see the character.
        Invocar(caja, "OnKeyPress", New KeyPressEventArgs(caracter))
    End Sub

    Public Function Invocar(ByVal objeto As Object, ByVal metodo As String, ParamArray argumentos As Object()) As Object
        Dim tipo As Type = objeto.GetType()
        Dim encontrado As MethodInfo = Nothing
        ' With DeclaredOnly, the search climbs from the runtime type to its bases, so a protected
        ' method such as Control.OnClick is found on the first type that declares it. If no type
        ' has the name, tipo becomes Nothing and the next GetMethod throws.
        While encontrado Is Nothing
            encontrado = tipo.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            tipo = tipo.BaseType
        End While
        ' The result comes back as Object, such as the Boolean from ValidateInput, for the tests
        ' to assert on.
        Dim resultado = encontrado.Invoke(objeto, argumentos)
        Application.DoEvents()
        Return resultado
    End Function

    ''' <summary>
    ''' Runs accion while a timer answers the first modal window that opens with respuesta, and
    ''' gives that window, or Nothing when none opened.
    ''' </summary>
    Public Function ConModal(ByVal accion As Action, ByVal respuesta As Action(Of Form)) As Form
        Dim abierta As Form = Nothing
        ' This records the forms already open, so the timer reacts only to a window that appears
        ' after accion starts.
        Dim abiertas As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        ' A Windows Forms timer ticks on the UI thread. While accion is blocked inside ShowDialog,
        ' the modal loop keeps pumping messages, so Tick still runs.
        Using reloj As New Timer With {.Interval = 100}
            AddHandler reloj.Tick, Sub()
                                       For Each modal As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If Not abiertas.Contains(modal) AndAlso modal.Visible Then
                                               ' The timer stops before respuesta runs, so a later
                                               ' tick cannot pick the same window again while
                                               ' respuesta calls DoEvents.
                                               reloj.Stop()
                                               abierta = modal
                                               respuesta(modal)
                                           End If
                                       Next
                                   End Sub
            reloj.Start()
            ' If accion opens no window, it returns normally and abierta stays Nothing.
            accion()
        End Using
        Return abierta
    End Function

End Module

Public Module Datos

    ''' <summary>A second elaborated product, Flan, made of Nata and Leche, in the family Postres, zone 1.</summary>
    Public Const Flan As String = "INSERT INTO Productos (Codigo, Nombre_boton, Coste, PrecioVenta, Impuesto, Tipo_Producto, VerEnCaja, Descripcion, Posic_pantalla, Cod_zona, Color_boton) " &
        "VALUES (8, 'Flan', '1.5', '4', '21', 1, -1, 'Flan de huevo', '9', 1, '-65536'); " &
        "INSERT INTO Ingredientes_Producto_Elaborado VALUES (8, 5, '2'), (8, 4, '3'); INSERT INTO pro_relfamilia VALUES (2, 8);"

    Public Function Fila(ByVal grid As DataGridView, ByVal nombre As String) As Integer
        ' The match is exact on column 2. First throws when no row has that name, so a missing
        ' candidate fails the test right here.
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value.ToString() = nombre).Index
    End Function

    Public Function Columna(ByVal grid As DataGridView, ByVal indice As Integer) As IEnumerable(Of Object)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(indice).Value)
    End Function

    Public Function Familias(ByVal f As frmPrincipal) As List(Of PanelTactil2017.ObjetoPanel)
        ' ObjetoPanel buttons may sit at any depth inside the touch panel, so every descendant is
        ' searched.
        Return Descendientes(f.PanelTactil_familias).OfType(Of PanelTactil2017.ObjetoPanel).ToList()
    End Function

    Public Function Descendientes(ByVal control As Control) As List(Of Control)
        Dim lista As New List(Of Control)
        ' The walk is breadth-first. Parents come before their children, and the starting control
        ' itself is not listed.
        Dim pendientes As New Queue(Of Control)({control})
        While pendientes.Count > 0
            For Each hijo As Control In pendientes.Dequeue().Controls
                lista.Add(hijo)
                pendientes.Enqueue(hijo)
            Next
        End While
        Return lista
    End Function

    ''' <summary>Nuevo, a name, and one candidate picked with its quantity.</summary>
    Public Sub NuevoConIngrediente(ByVal f As frmPrincipal, ByVal nombre As String, ByVal ingrediente As String, ByVal cantidad As String)
        Pulsar(f.cmdnuevo)
        f.txt_nombre.Text = nombre
        ' Clicking a candidate opens the quantity panel. The quantity is typed only after that,
        ' and bt_aceptarcantidad adds the ingredient.
        PulsarCelda(f.grid_productosventa, Fila(f.grid_productosventa, ingrediente))
        f.txt_cantidad_ingrediente.Text = cantidad
        Pulsar(f.bt_aceptarcantidad)
    End Sub

End Module
