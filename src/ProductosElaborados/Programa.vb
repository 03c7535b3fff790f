Namespace ProductosElaborados

    ''' <summary>
    ''' Does the host program's part: opens the database and shows the form with the disk, processor
    ''' and language given on the command line (empty when not given).
    ''' </summary>
    Module Programa

        Sub Main(ByVal args As String())
            Dim argumento = Function(i As Integer) If(args.Length > i, args(i), "")
            Dim conexion As UtilidadesNet.ConexionNet = UtilidadesNet.ConexionNet.AbrirConexion()
            Application.Run(frmPrincipal.Instance(conexion._conexion, argumento(0), argumento(1), argumento(2)))
        End Sub

    End Module

End Namespace
