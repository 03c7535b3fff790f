' Stand-in for the System.Data.OleDb provider, which Mono does not implement: the connection
' opens its Data Source as an SQLite file through Mono.Data.Sqlite. It is compiled into the
' program's own build, so its types take the place of System.Data's.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection

        Public ReadOnly Property ConnectionString As String
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
            Sqlite = New SqliteConnection("Data Source=" & DataSource.Replace("\", "/"))
        End Sub

        ''' <summary>The file named by Data Source, taken from the program's folder when relative.</summary>
        Public ReadOnly Property DataSource As String
            Get
                Dim partes As New DbConnectionStringBuilder()
                Dim fichero As Object = ""
                Try
                    partes.ConnectionString = ConnectionString
                    partes.TryGetValue("Data Source", fichero)
                Catch ex As ArgumentException
                End Try
                If fichero = "" Then Return ""
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fichero)
            End Get
        End Property

        Public ReadOnly Property Database As String
            Get
                Return Sqlite.Database
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

    End Class

    Public Class OleDbDataAdapter

        Private ReadOnly Adaptador As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Adaptador = New SqliteDataAdapter(sql, connection.Sqlite)
        End Sub

        Public ReadOnly Property SelectCommand As SqliteCommand
            Get
                Return Adaptador.SelectCommand
            End Get
        End Property

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adaptador.Fill(dataSet, srcTable)
        End Function

    End Class

End Namespace
