Namespace ProductosElaborados

    ''' <summary>
    ''' Names of the tables, views and columns that the form's SQL uses (Database/esquema.sql makes
    ''' them), and the texts that mark the form's new and edit modes in SaveMode.
    ''' </summary>
    Public Module Constantes

        Public Const tabla_productos As String = "Productos"
        Public Const tabla_compone As String = "Ingredientes_Producto_Elaborado"
        Public Const TablaBd As String = "VistaProductos"

        Public Const campocodigo As String = "Codigo"
        Public Const campocod_producto As String = "Cod_producto"
        Public Const CampoSiEsDeEdi As String = "EsDeEdi"

        Public Const campoid As String = "Codigo"
        Public Const campobd_codigo_incremento As String = "Codigo"
        Public Const campobd_nombre_incremento As String = "Nombre"
        Public Const campobd_coste As String = "Coste"
        Public Const campobd_impuesto As String = "Impuesto"
        Public Const campobd_descripcion As String = "Descripcion"
        Public Const campobd_Tipozona As String = "TipoZona"
        Public Const campobd_seleccionparatpv As String = "VerEnCaja"

        ' Column 0 of both candidate lists, where a row click reads the product's code.
        Public Const campo_precioventa As String = "Codigo"
        Public Const campo_mostrarcaja As String = "VerEnCaja"
        Public Const strand_sindefinir As String = " AND producto IS NOT NULL"

        ' One folder for saving and loading product images, under the program's folder.
        Public Const carpetaimagenes As String = "/img/"
        Public Const carpeta_imagenesproductos As String = carpetaimagenes
        Public Const sin_foto As String = carpetaimagenes & "Sin_foto.jpg"

        Public Const InsertNewRegister As String = "NuevoElaborado"
        Public Const UpdateRegister As String = "ModificarElaborado"

        Public Enum TiposDeZonas
            zona
        End Enum

        ''' <summary>
        ''' Stands for the texts that the program keeps hidden (connection strings, SQL pieces,
        ''' column names, messages, key tags). Their contents are not part of this source, so every
        ''' id gives an empty string.
        ''' </summary>
        Public Function Traduccion(ByVal id As Integer) As String
            Return ""
        End Function

    End Module

    Partial Public Class frmPrincipal

        ''' <summary>
        ''' Opens the main connection when it is closed.
        ''' </summary>
        Public Sub Comprobar_abierto()
            If PrimaryConnection.State = ConnectionState.Closed Then PrimaryConnection.Open()
        End Sub

    End Class

End Namespace
