Namespace Global.PanelTactil

    ''' <summary>
    ''' Touch panel: shows a list of ObjetoPanel buttons on a grid and pages through it with arrows.
    ''' </summary>
    Public Class PanelTactil
        Inherits UserControl

        Public Property ColorActivado As Boolean
        Public Property ColorFondoPanel As Color
        Public Property ColorVisible As Boolean
        Public Property FlechaDerVisible As Boolean
        Public Property FlechaIzqVisible As Boolean
        Public Property MovimientoActivado As Boolean
        Public Property MovimientoVisible As Boolean
        Public Property NumColumnasPanelInterno As Integer
        Public Property NumFilasPanelInterno As Integer

        Public Sub MostrarLista(ByVal lista As List(Of Object))
            Throw New NotImplementedException("PanelTactil.MostrarLista")
        End Sub

    End Class

End Namespace
