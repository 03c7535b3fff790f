' Stand-ins for the maker's control libraries that the form's designer places: the touch panel
' PanelTactil2017, the line LineaHorizontal and the help button BotonAyuda.

Namespace PanelTactil2017

    ''' <summary>
    ''' Shows the ObjetoPanel items given to MostrarLista in pages of NumColumnasPanelInterno by
    ''' NumFilasPanelInterno, with arrows to move between pages.
    ''' </summary>
    Public Class PanelTactil
        Inherits UserControl

        Public Property ColorActivado As Boolean
        Public Property ColorVisible As Boolean
        Public Property MovimientoActivado As Boolean
        Public Property MovimientoVisible As Boolean
        ''' <summary>The label colour of the item last pressed, when ColorActivado is set.</summary>
        Public Property ColorLabelAccionPanel As Color
        Public Property NumColumnasPanelInterno As Integer = 1
        Public Property NumFilasPanelInterno As Integer = 1

        Friend WithEvents FlechaIzq As New Button With {.Text = "<", .Dock = DockStyle.Left, .Width = 30}
        Friend WithEvents FlechaDer As New Button With {.Text = ">", .Dock = DockStyle.Right, .Width = 30}
        Private ReadOnly PanelInterno As New TableLayoutPanel With {.Dock = DockStyle.Fill}
        Private Lista As New List(Of Object)
        Private Pagina As Integer

        Public Sub New()
            Controls.Add(PanelInterno)
            Controls.Add(FlechaIzq)
            Controls.Add(FlechaDer)
        End Sub

        Public Property ColorFondoPanel As Color
            Get
                Return PanelInterno.BackColor
            End Get
            Set(value As Color)
                PanelInterno.BackColor = value
            End Set
        End Property

        Public Property FlechaIzqVisible As Boolean
            Get
                Return FlechaIzq.Visible
            End Get
            Set(value As Boolean)
                FlechaIzq.Visible = value
            End Set
        End Property

        Public Property FlechaDerVisible As Boolean
            Get
                Return FlechaDer.Visible
            End Get
            Set(value As Boolean)
                FlechaDer.Visible = value
            End Set
        End Property

        Public Sub MostrarLista(ByVal lista As List(Of Object))
            For Each objeto As ObjetoPanel In Me.Lista
                RemoveHandler objeto.ClickBoton, AddressOf Pulsado
            Next
            Me.Lista = lista
            For Each objeto As ObjetoPanel In lista
                AddHandler objeto.ClickBoton, AddressOf Pulsado
            Next
            Pagina = 0
            MostrarPagina()
        End Sub

        Private ReadOnly Property PorPagina As Integer
            Get
                Return Math.Max(1, NumColumnasPanelInterno * NumFilasPanelInterno)
            End Get
        End Property

        Private Sub MostrarPagina()
            PanelInterno.SuspendLayout()
            PanelInterno.Controls.Clear()
            PanelInterno.ColumnStyles.Clear()
            PanelInterno.RowStyles.Clear()
            PanelInterno.ColumnCount = Math.Max(1, NumColumnasPanelInterno)
            PanelInterno.RowCount = Math.Max(1, NumFilasPanelInterno)
            For i As Integer = 1 To PanelInterno.ColumnCount
                PanelInterno.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / PanelInterno.ColumnCount))
            Next
            For i As Integer = 1 To PanelInterno.RowCount
                PanelInterno.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / PanelInterno.RowCount))
            Next
            For i As Integer = Pagina * PorPagina To Math.Min(Lista.Count, (Pagina + 1) * PorPagina) - 1
                Dim objeto As ObjetoPanel = Lista(i)
                objeto.Dock = DockStyle.Fill
                PanelInterno.Controls.Add(objeto)
            Next
            PanelInterno.ResumeLayout()
            FlechaIzq.Enabled = Pagina > 0
            FlechaDer.Enabled = (Pagina + 1) * PorPagina < Lista.Count
        End Sub

        Private Sub PaginaAnterior(sender As Object, e As EventArgs) Handles FlechaIzq.Click
            If Pagina > 0 Then Pagina -= 1
            MostrarPagina()
        End Sub

        Private Sub PaginaSiguiente(sender As Object, e As EventArgs) Handles FlechaDer.Click
            If (Pagina + 1) * PorPagina < Lista.Count Then Pagina += 1
            MostrarPagina()
        End Sub

        ''' <summary>Marks the item pressed by colouring its label.</summary>
        Private Sub Pulsado(sender As Object, objeto As ObjetoPanel)
            If Not ColorActivado Then Return
            For Each otro As ObjetoPanel In Lista
                otro.Etiqueta.BackColor = Color.Transparent
            Next
            objeto.Etiqueta.BackColor = ColorLabelAccionPanel
        End Sub

    End Class

    ''' <summary>
    ''' One item of the touch panel: a button with its colour, frame, text and optional image, and a
    ''' label under it. Pressing the button raises ClickBoton with the item itself.
    ''' </summary>
    Public Class ObjetoPanel
        Inherits UserControl

        Public Event ClickBoton(ByVal sender As Object, ByVal contenedor As ObjetoPanel)

        Public Property Valor As Object
        Public Property MostrarImagen As Boolean

        Friend WithEvents Boton As New Button With {.Dock = DockStyle.Fill, .FlatStyle = FlatStyle.Flat}
        Friend WithEvents Imagen As New PictureBox With {.Dock = DockStyle.Fill, .Visible = False}
        Friend ReadOnly Etiqueta As New Label With {.Dock = DockStyle.Bottom, .AutoSize = False, .Height = 18}

        Public Sub New()
            Controls.Add(Imagen)
            Controls.Add(Boton)
            Controls.Add(Etiqueta)
        End Sub

        Public Property ColorBoton As Color
            Get
                Return Boton.BackColor
            End Get
            Set(value As Color)
                Boton.BackColor = value
            End Set
        End Property

        Public Property ColorMarcoBoton As Color
            Get
                Return Boton.FlatAppearance.BorderColor
            End Get
            Set(value As Color)
                Boton.FlatAppearance.BorderColor = value
            End Set
        End Property

        Public Property TextoBoton As String
            Get
                Return Boton.Text
            End Get
            Set(value As String)
                Boton.Text = value
            End Set
        End Property

        Public Property FuenteTextoBoton As Font
            Get
                Return Boton.Font
            End Get
            Set(value As Font)
                Boton.Font = value
            End Set
        End Property

        Public Property ImagenPictureBox As Image
            Get
                Return Imagen.Image
            End Get
            Set(value As Image)
                Imagen.Image = value
            End Set
        End Property

        Public Property ModoTamañoImagenPictureBox As PictureBoxSizeMode
            Get
                Return Imagen.SizeMode
            End Get
            Set(value As PictureBoxSizeMode)
                Imagen.SizeMode = value
            End Set
        End Property

        Public Property TextoLabel As String
            Get
                Return Etiqueta.Text
            End Get
            Set(value As String)
                Etiqueta.Text = value
            End Set
        End Property

        Public Property FuenteLabel As Font
            Get
                Return Etiqueta.Font
            End Get
            Set(value As Font)
                Etiqueta.Font = value
            End Set
        End Property

        Public Property AlineacionTextoLabel As ContentAlignment
            Get
                Return Etiqueta.TextAlign
            End Get
            Set(value As ContentAlignment)
                Etiqueta.TextAlign = value
            End Set
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Imagen.Visible = MostrarImagen AndAlso Imagen.Image IsNot Nothing
            MyBase.OnLayout(e)
        End Sub

        Private Sub Pulsar(sender As Object, e As EventArgs) Handles Boton.Click, Imagen.Click
            RaiseEvent ClickBoton(Me, Me)
        End Sub

    End Class

End Namespace

Namespace LineaHorizontal

    ''' <summary>A horizontal line drawn across the control in ColorLinea.</summary>
    Public Class LineaHorizontal
        Inherits Control

        Private _colorLinea As Color

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property ColorLinea As Color
            Get
                Return _colorLinea
            End Get
            Set(value As Color)
                _colorLinea = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using pincel As New SolidBrush(_colorLinea)
                e.Graphics.FillRectangle(pincel, 0, 0, Width, Math.Max(1, Height))
            End Using
        End Sub

    End Class

End Namespace

Namespace BotonAyuda

    ''' <summary>A help button that opens its WebAyuda address with the desktop's opener.</summary>
    Public Class BotonAyuda
        Inherits Button

        Public Property WebAyuda As String

        Public Sub New()
            Text = "AYUDA"
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Process.Start("xdg-open", WebAyuda)
        End Sub

    End Class

End Namespace
