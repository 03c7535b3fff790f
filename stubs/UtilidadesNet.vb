' Stand-in for the maker's UtilidadesNet library: database access, key filters, colours, sizes
' and translations of a form, written from what this program calls. The tables that the colours,
' sizes and translations come from are made by stubs/tablas.sql.
Imports System.Configuration
Imports System.Data.OleDb
Imports Mono.Data.Sqlite

Namespace UtilidadesNet

    Public Class ConexionNet

        Public _conexion As OleDbConnection

        Public Sub New(ByVal conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>Opens the database that the setting BaseDatos of the program's config file names.</summary>
        Public Shared Function AbrirConexion() As ConexionNet
            Dim conexion As New OleDbConnection(ConfigurationManager.AppSettings("BaseDatos"))
            conexion.Open()
            Return New ConexionNet(conexion)
        End Function

        Public Function ConsultaBD_DataTable(ByVal sql As String) As DataTable
            Return ConsultaBD_DataTable(sql, New Dictionary(Of String, Object))
        End Function

        ''' <summary>A query that fails gives an empty table, and its error goes to standard error.</summary>
        Friend Function ConsultaBD_DataTable(ByVal sql As String, ByVal parametros As Dictionary(Of String, Object)) As DataTable
            Dim tabla As New DataTable
            Try
                Using adaptador As New SqliteDataAdapter(sql, _conexion.Sqlite)
                    For Each parametro In parametros
                        adaptador.SelectCommand.Parameters.AddWithValue(parametro.Key, parametro.Value)
                    Next
                    adaptador.Fill(tabla)
                End Using
            Catch ex As Exception
                Console.Error.WriteLine("ConsultaBD: " & ex.Message & " [" & sql & "]")
            End Try
            Return tabla
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Return ConsultaBD_DataTable(sql).CreateDataReader()
        End Function

        ''' <summary>
        ''' Inserts one row. campos holds either "campo='valor'," pairs or positional values
        ''' " (v1, v2, v3, ". The remaining arguments are not used here.
        ''' </summary>
        Public Function Insert_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal valores As String, ByVal opcion As Boolean, ByVal extra As String) As Integer
            Dim nombres As New List(Of String)
            Dim datos As List(Of Object) = LeerCampos(campos, nombres)
            Dim marcas As New List(Of String)
            For i As Integer = 0 To datos.Count - 1
                marcas.Add("@p" & i)
            Next
            Dim columnas As String = ""
            If nombres.Count > 0 Then columnas = " (" & String.Join(", ", nombres) & ")"
            Return Ejecutar("INSERT INTO " & tabla & columnas & " VALUES (" & String.Join(", ", marcas) & ")", datos)
        End Function

        ''' <summary>Updates the rows that the where clause selects with the "campo='valor'," pairs, and gives their number.</summary>
        Public Function Update_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal valores As String, ByVal opcion As Boolean, ByVal where As String, ByVal opcion2 As Boolean, ByVal extra As String, ByVal extra2 As String, ByVal extra3 As String, ByVal limite As Integer) As Integer
            Dim nombres As New List(Of String)
            Dim datos As List(Of Object) = LeerCampos(campos, nombres)
            Dim asignaciones As New List(Of String)
            For i As Integer = 0 To nombres.Count - 1
                asignaciones.Add(nombres(i) & " = @p" & i)
            Next
            Dim sql As String = "UPDATE " & tabla & " SET " & String.Join(", ", asignaciones)
            If where <> "" Then sql &= " WHERE " & where
            Return Ejecutar(sql, datos)
        End Function

        ''' <summary>Runs the caller's SQL and gives the number of rows written.</summary>
        Public Function GrabacionBD(ByVal sql As String) As Integer
            Return Ejecutar(sql, New List(Of Object))
        End Function

        Private Function Ejecutar(ByVal sql As String, ByVal datos As List(Of Object)) As Integer
            If _conexion.State <> ConnectionState.Open Then _conexion.Open()
            Using comando As New SqliteCommand(sql, _conexion.Sqlite)
                For i As Integer = 0 To datos.Count - 1
                    comando.Parameters.AddWithValue("@p" & i, datos(i))
                Next
                Return comando.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Splits "campo='valor'," pairs (doubled quotes inside a value stand for one, an unquoted
        ''' Null for no value) into names and values, or " (v1, v2, " into values alone.
        ''' </summary>
        Private Shared Function LeerCampos(ByVal campos As String, ByVal nombres As List(Of String)) As List(Of Object)
            Dim datos As New List(Of Object)
            Dim texto As String = campos.Trim()
            If texto.StartsWith("(") Then
                For Each valor As String In texto.Substring(1).Split(","c)
                    If valor.Trim() <> "" Then datos.Add(valor.Trim())
                Next
                Return datos
            End If
            Dim pos As Integer = 0
            While pos < texto.Length
                Dim igual As Integer = texto.IndexOf("="c, pos)
                nombres.Add(texto.Substring(pos, igual - pos).Trim())
                pos = igual + 1
                If texto(pos) = "'"c Then
                    Dim valor As New Text.StringBuilder
                    pos += 1
                    While Not (texto(pos) = "'"c AndAlso (pos + 1 = texto.Length OrElse texto(pos + 1) <> "'"c))
                        If texto(pos) = "'"c Then pos += 1
                        valor.Append(texto(pos))
                        pos += 1
                    End While
                    datos.Add(valor.ToString())
                    pos += 1
                Else
                    Dim fin As Integer = texto.IndexOf(","c, pos)
                    If fin < 0 Then fin = texto.Length
                    Dim valor As String = texto.Substring(pos, fin - pos).Trim()
                    datos.Add(If(valor.ToUpper() = "NULL", CObj(DBNull.Value), valor))
                    pos = fin
                End If
                If pos < texto.Length AndAlso texto(pos) = ","c Then pos += 1
            End While
            Return datos
        End Function

    End Class

    Public Class ComprobacionesNet

        ''' <summary>
        ''' Passes digits, control keys and one decimal mark, with no more than decimales digits
        ''' after the mark in the box; any other key gives Chr(0).
        ''' </summary>
        Public Function textoNumerico(ByVal tecla As Char, ByVal caja As TextBox, ByVal decimales As Integer) As Char
            Dim marca As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim posMarca As Integer = caja.Text.IndexOf(marca)
            If Char.IsControl(tecla) Then Return tecla
            If Char.IsDigit(tecla) AndAlso (posMarca < 0 OrElse caja.Text.Length - posMarca - marca.Length < decimales) Then Return tecla
            If tecla = marca AndAlso posMarca < 0 AndAlso decimales > 0 Then Return tecla
            Return Chr(0)
        End Function

        Public Function textoSoloNumeros(ByVal tecla As Char) As Char
            If Char.IsDigit(tecla) OrElse Char.IsControl(tecla) Then Return tecla
            Return Chr(0)
        End Function

    End Class

    ''' <summary>The colours of a form, read for its key from the table Colores.</summary>
    Public Class ColorearNet

        Private ReadOnly Colores As DataRow

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal procesador As String, ByVal formulario As String)
            Dim tabla As DataTable = New ConexionNet(conexion).ConsultaBD_DataTable("SELECT * FROM Colores WHERE formulario = @formulario",
                New Dictionary(Of String, Object) From {{"@formulario", formulario}})
            If tabla.Rows.Count > 0 Then Colores = tabla.Rows(0)
        End Sub

        Private Function Leer(ByVal columna As String) As Color
            If Colores Is Nothing OrElse IsDBNull(Colores(columna)) Then Return Color.Empty
            Return Color.FromArgb(CInt(Colores(columna)))
        End Function

        Public Function ObtenerColorPadre() As Color
            Return Leer("padre")
        End Function
        Public Function ObtenercolorHijo() As Color
            Return Leer("hijo")
        End Function
        Public Function ObtenerColor_Resalto() As Color
            Return Leer("resalto")
        End Function
        Public Function ObtenercolorFondoBoton() As Color
            Return Leer("boton")
        End Function
        Public Function ObtenerColor_MarcoBoton() As Color
            Return Leer("marcoboton")
        End Function
        Public Function Obtenercolorletra() As Color
            Return Leer("letra")
        End Function
        Public Function ObtenercolorTextBox() As Color
            Return Leer("cajatexto")
        End Function
        Public Function ObtenerColor_Foco() As Color
            Return Leer("foco")
        End Function
        Public Function ObtenerColor_Barras() As Color
            Return Leer("barras")
        End Function

        ''' <summary>Paints the form, its panels, buttons, boxes and texts with the colours read.</summary>
        Public Sub ColorearFormulario(ByVal control As Control)
            If Colores Is Nothing Then Return
            If TypeOf control Is Form Then
                control.BackColor = ObtenerColorPadre()
            ElseIf TypeOf control Is Panel OrElse TypeOf control Is GroupBox Then
                control.BackColor = ObtenercolorHijo()
            ElseIf TypeOf control Is Button Then
                control.BackColor = ObtenercolorFondoBoton()
                CType(control, Button).FlatAppearance.BorderColor = ObtenerColor_MarcoBoton()
            ElseIf TypeOf control Is TextBox Then
                control.BackColor = ObtenercolorTextBox()
            End If
            control.ForeColor = Obtenercolorletra()
            For Each hijo As Control In control.Controls
                ColorearFormulario(hijo)
            Next
        End Sub

    End Class

    ''' <summary>Scales a form from the base size stored for this terminal in the table Dimensiones.</summary>
    Public Class RedimensionarNet

        Private ReadOnly Conexion As OleDbConnection
        Private ReadOnly Disco As String
        Private ReadOnly Procesador As String

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal procesador As String)
            Me.Conexion = conexion
            Me.Disco = disco
            Me.Procesador = procesador
        End Sub

        ''' <summary>Gives 0 and 0 when no base size is stored for this terminal.</summary>
        Public Sub ObtenerDimensiones(ByRef ancho As Integer, ByRef alto As Integer)
            ancho = 0
            alto = 0
            Dim tabla As DataTable = New ConexionNet(Conexion).ConsultaBD_DataTable("SELECT ancho, alto FROM Dimensiones WHERE disco = @disco AND procesador = @procesador",
                New Dictionary(Of String, Object) From {{"@disco", Disco}, {"@procesador", Procesador}})
            If tabla.Rows.Count > 0 Then
                ancho = CInt(tabla.Rows(0)("ancho"))
                alto = CInt(tabla.Rows(0)("alto"))
            End If
        End Sub

        ''' <summary>Scales the form's controls, and their fonts when asked, from the base size to the size given.</summary>
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal ancho As Integer, ByVal alto As Integer, ByVal anchoBase As Integer, ByVal altoBase As Integer, ByVal fuentes As Boolean)
            If anchoBase <= 0 OrElse altoBase <= 0 Then Return
            Dim factor As New SizeF(CSng(ancho / anchoBase), CSng(alto / altoBase))
            For Each control As Control In formulario.Controls
                control.Scale(factor)
                If fuentes Then EscalarFuente(control, Math.Min(factor.Width, factor.Height))
            Next
        End Sub

        ' The children go first, while the font that they take from their parent is still unscaled.
        Private Sub EscalarFuente(ByVal control As Control, ByVal factor As Single)
            For Each hijo As Control In control.Controls
                EscalarFuente(hijo, factor)
            Next
            control.Font = New Font(control.Font.FontFamily, control.Font.Size * factor, control.Font.Style)
        End Sub

    End Class

    ''' <summary>Sets the texts of a form's controls from the table Traducciones.</summary>
    Public Class IdiomasNet

        Public Sub TraducirFormulario(ByVal conexion As OleDbConnection, ByVal formulario As Form)
            Dim textos As DataTable = New ConexionNet(conexion).ConsultaBD_DataTable("SELECT control, texto FROM Traducciones")
            For Each fila As DataRow In textos.Rows
                For Each control As Control In formulario.Controls.Find(CStr(fila("control")), True)
                    control.Text = CStr(fila("texto"))
                Next
            Next
        End Sub

    End Class

    ''' <summary>Imported by the form; none of its members are called.</summary>
    Public Class MetodosNet
    End Class

End Namespace

Namespace Utilidades

    Public Module utilidades_cadenas
        Public Const caracter_vacio As String = ""
    End Module

End Namespace
