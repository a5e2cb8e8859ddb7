' Stand-in for the maker's PanelTactil library (the touch panel of buttons), which cannot be had here.
' MostrarLista lays the ObjetoPanel items out in pages of NumFilasPanelInterno x NumColumnasPanelInterno
' buttons, the arrows turn the pages, and a pressed item raises its ClickBoton with itself.
Namespace PanelTactil

    Public Class PanelTactil
        Inherits UserControl

        Public Property ColorActivado As Boolean
        Public Property ColorPanel_1 As Color
        Public Property ColorPanel_2 As Color
        Public Property ColorPanel_3 As Color
        Public Property ColorVisible As Boolean
        Public Property MovimientoActivado As Boolean
        Public Property MovimientoVisible As Boolean
        Public Property NumColumnasPanelInterno As Integer = 1
        Public Property NumFilasPanelInterno As Integer = 1

        Private ReadOnly _flechaIzq As New Button With {.Text = "<", .Dock = DockStyle.Left, .Width = 18}
        Private ReadOnly _flechaDer As New Button With {.Text = ">", .Dock = DockStyle.Right, .Width = 18}
        Private ReadOnly _interno As New Panel With {.Dock = DockStyle.Fill}
        Private _lista As New List(Of Object)
        Private _pagina As Integer

        Public Sub New()
            Controls.Add(_interno)
            Controls.Add(_flechaIzq)
            Controls.Add(_flechaDer)
            AddHandler _flechaIzq.Click, Sub() MostrarPagina(_pagina - 1)
            AddHandler _flechaDer.Click, Sub() MostrarPagina(_pagina + 1)
            AddHandler _interno.Resize, Sub() MostrarPagina(_pagina)
        End Sub

        Public Property FlechaIzqVisible As Boolean
            Get
                Return _flechaIzq.Visible
            End Get
            Set(value As Boolean)
                _flechaIzq.Visible = value
            End Set
        End Property

        Public Property FlechaDerVisible As Boolean
            Get
                Return _flechaDer.Visible
            End Get
            Set(value As Boolean)
                _flechaDer.Visible = value
            End Set
        End Property

        Private ReadOnly Property PorPagina As Integer
            Get
                Return Math.Max(1, NumColumnasPanelInterno) * Math.Max(1, NumFilasPanelInterno)
            End Get
        End Property

        Public Sub MostrarLista(ByVal lista As List(Of Object))
            _lista = lista
            MostrarPagina(0)
        End Sub

        Private Sub MostrarPagina(ByVal pagina As Integer)
            Dim ultima As Integer = Math.Max(0, (_lista.Count - 1) \ PorPagina)
            _pagina = Math.Max(0, Math.Min(pagina, ultima))
            _interno.Controls.Clear()
            Dim columnas As Integer = Math.Max(1, NumColumnasPanelInterno)
            Dim ancho As Integer = _interno.ClientSize.Width \ columnas
            Dim alto As Integer = _interno.ClientSize.Height \ Math.Max(1, NumFilasPanelInterno)
            For i As Integer = 0 To PorPagina - 1
                Dim n As Integer = _pagina * PorPagina + i
                If n >= _lista.Count Then Exit For
                Dim boton As Control = _lista(n)
                boton.Bounds = New Rectangle((i Mod columnas) * ancho, (i \ columnas) * alto, ancho, alto)
                _interno.Controls.Add(boton)
            Next
            _flechaIzq.Enabled = _pagina > 0
            _flechaDer.Enabled = _pagina < ultima
        End Sub

    End Class

    ' One button of the panel: its text, colours and label, and the value it carries.
    Public Class ObjetoPanel
        Inherits UserControl

        Public Event ClickBoton(ByVal sender As Object, ByVal e As Object)

        Public Valor As Object
        Public Property ColorMarcoBoton As Color
        Public Property ModoTamañoImagenPictureBox As PictureBoxSizeMode

        Private ReadOnly _boton As New Button With {.Dock = DockStyle.Fill, .FlatStyle = FlatStyle.Flat}
        Private ReadOnly _etiqueta As New Label With {.Dock = DockStyle.Bottom, .Height = 14, .Visible = False}

        Public Sub New()
            Controls.Add(_boton)
            Controls.Add(_etiqueta)
            AddHandler _boton.Click, Sub() RaiseEvent ClickBoton(Me, Me)
        End Sub

        Public Property TextoBoton As String
            Get
                Return _boton.Text
            End Get
            Set(value As String)
                _boton.Text = value
                _etiqueta.Text = value
            End Set
        End Property

        Public Property ColorBoton As Color
            Get
                Return _boton.BackColor
            End Get
            Set(value As Color)
                _boton.BackColor = value
            End Set
        End Property

        Public Property FuenteTextoBoton As Font
            Get
                Return _boton.Font
            End Get
            Set(value As Font)
                _boton.Font = value
            End Set
        End Property

        Public Property VisibleLabel As Boolean
            Get
                Return _etiqueta.Visible
            End Get
            Set(value As Boolean)
                _etiqueta.Visible = value
            End Set
        End Property

        Public Property AlineacionTextoLabel As ContentAlignment
            Get
                Return _etiqueta.TextAlign
            End Get
            Set(value As ContentAlignment)
                _etiqueta.TextAlign = value
            End Set
        End Property

        Public Property ColorLetraLabel As Color
            Get
                Return _etiqueta.ForeColor
            End Get
            Set(value As Color)
                _etiqueta.ForeColor = value
            End Set
        End Property

    End Class

End Namespace
