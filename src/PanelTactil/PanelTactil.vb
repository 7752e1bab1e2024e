Namespace Global.PanelTactil

    ''' <summary>
    ''' Touch panel: shows a list of ObjetoPanel buttons on a grid of NumFilasPanelInterno by
    ''' NumColumnasPanelInterno, a page at a time, and pages through it with its arrows.
    ''' </summary>
    Public Class PanelTactil
        Inherits UserControl

        Public Property ColorActivado As Boolean
        Public Property ColorVisible As Boolean
        Public Property MovimientoActivado As Boolean
        Public Property MovimientoVisible As Boolean
        Public Property NumColumnasPanelInterno As Integer
        Public Property NumFilasPanelInterno As Integer

        Private ReadOnly _interno As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly _flechaIzq As New Button With {.Dock = DockStyle.Left, .Width = 40, .Text = "<"}
        Private ReadOnly _flechaDer As New Button With {.Dock = DockStyle.Right, .Width = 40, .Text = ">"}
        Private _lista As New List(Of Object)
        ''' <summary>Index in the list of the first button of the page shown.</summary>
        Private _inicio As Integer

        Public Sub New()
            Controls.Add(_interno)
            Controls.Add(_flechaIzq)
            Controls.Add(_flechaDer)
            AddHandler _flechaIzq.Click, Sub() Paginar(-1)
            AddHandler _flechaDer.Click, Sub() Paginar(1)
            AddHandler _interno.Resize, Sub() Colocar()
        End Sub

        Public Property ColorFondoPanel As Color
            Get
                Return _interno.BackColor
            End Get
            Set(value As Color)
                _interno.BackColor = value
            End Set
        End Property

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

        ''' <summary>
        ''' Shows the given ObjetoPanel buttons from the first page.
        ''' </summary>
        Public Sub MostrarLista(ByVal lista As List(Of Object))
            _lista = lista
            _inicio = 0
            Colocar()
        End Sub

        ''' <summary>
        ''' Moves a page forward (1) or back (-1) when there is one that way.
        ''' </summary>
        Private Sub Paginar(ByVal sentido As Integer)
            Dim inicio As Integer = _inicio + sentido * NumFilasPanelInterno * NumColumnasPanelInterno
            If inicio >= 0 And inicio < _lista.Count Then
                _inicio = inicio
                Colocar()
            End If
        End Sub

        ''' <summary>
        ''' Lays the buttons of the page shown on the grid, row by row.
        ''' </summary>
        Private Sub Colocar()
            _interno.Controls.Clear()
            Dim porPagina As Integer = NumFilasPanelInterno * NumColumnasPanelInterno
            For i As Integer = 0 To Math.Min(porPagina, _lista.Count - _inicio) - 1
                Dim boton As ObjetoPanel = _lista(_inicio + i)
                Dim ancho As Integer = _interno.ClientSize.Width \ NumColumnasPanelInterno
                Dim alto As Integer = _interno.ClientSize.Height \ NumFilasPanelInterno
                boton.SetBounds((i Mod NumColumnasPanelInterno) * ancho, (i \ NumColumnasPanelInterno) * alto, ancho, alto)
                _interno.Controls.Add(boton)
            Next
        End Sub

    End Class

End Namespace
