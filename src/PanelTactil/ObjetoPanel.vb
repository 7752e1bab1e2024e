Namespace Global.PanelTactil

    ''' <summary>
    ''' One button of a PanelTactil: an image, a label and the value it stands for.
    ''' </summary>
    Public Class ObjetoPanel

        Public Event ClickBoton(ByVal sender As Object, ByVal pz As ObjetoPanel)

        Public Property ImagenPictureBox As Image
        Public Property AlineacionTextoLabel As ContentAlignment
        Public Property ColorLetraLabel As Color
        Public Property ModoTamañoImagenPictureBox As PictureBoxSizeMode
        Public Property FuenteTextoBoton As Font
        Public Property TextoLabel As String
        Public Property Anchor As AnchorStyles
        Public Property Valor As Object
        Public Property MostrarImagen As Boolean

    End Class

End Namespace
