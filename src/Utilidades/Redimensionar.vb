Namespace Global.Utilidades

    ''' <summary>
    ''' Scales a form's controls between sizes, reduces its resolution and opens help files.
    ''' </summary>
    Public Class Redimensionar

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String)
        End Sub

        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            Throw New NotImplementedException("Redimensionar.ObtenerDimensiones")
        End Sub

        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal ancho As Double, ByVal alto As Double, ByVal anchoAnterior As Double, ByVal altoAnterior As Double, ByVal maximizado As Boolean)
            Throw New NotImplementedException("Redimensionar.CambiarTamaño")
        End Sub

        Public Sub ReducirResolucion(ByVal formulario As Form)
            Throw New NotImplementedException("Redimensionar.ReducirResolucion")
        End Sub

        Public Sub AbrirAyuda(ByVal nombreChm As String, ByVal rutaHtm As String)
            Throw New NotImplementedException("Redimensionar.AbrirAyuda")
        End Sub

    End Class

End Namespace
