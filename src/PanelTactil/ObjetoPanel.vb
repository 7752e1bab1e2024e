' Builds a clickable tile from three child controls: a button filling the whole control, a label
' filling the button, and an optional picture docked to the button's left edge. The public
' properties pass straight through to those children, so the tile keeps no state of its own
' besides Valor. The Click events of all three children go to one handler, so a caller subscribes
' to ClickBoton alone and never to the inner controls.
Namespace Global.PanelTactil

    ''' <summary>
    ''' One button of a PanelTactil: an image and a label on a button, and the value it stands for.
    ''' A click anywhere on it raises ClickBoton with the button itself.
    ''' </summary>
    Public Class ObjetoPanel
        Inherits UserControl

        ''' <summary>
        ''' Both arguments carry the same tile. The second one is typed, so handlers can read Valor
        ''' without a cast.
        ''' </summary>
        Public Event ClickBoton(ByVal sender As Object, ByVal pz As ObjetoPanel)

        Private ReadOnly _boton As New Button With {.Dock = DockStyle.Fill}
        Private ReadOnly _imagen As New PictureBox With {.Dock = DockStyle.Left, .Visible = False}
        Private ReadOnly _etiqueta As New Label With {.Dock = DockStyle.Fill, .BackColor = Color.Transparent}

        ''' <summary>The value the button stands for, such as a database field.</summary>
        Public Property Valor As Object

        Public Sub New()
            ' The label is added before the picture because docking lays out the last-added child
            ' first. The picture claims its strip on the left, and the Fill label then takes what
            ' remains. In the other order, the label would cover the whole button.
            _boton.Controls.Add(_etiqueta)
            _boton.Controls.Add(_imagen)
            Controls.Add(_boton)
            ' The label and picture sit on top of the button and take their own clicks. Each one
            ' needs the handler too, or clicks on the text or the image would be lost.
            AddHandler _boton.Click, AddressOf Pulsar
            AddHandler _imagen.Click, AddressOf Pulsar
            AddHandler _etiqueta.Click, AddressOf Pulsar
        End Sub

        Public Property ImagenPictureBox As Image
            Get
                Return _imagen.Image
            End Get
            Set(value As Image)
                _imagen.Image = value
            End Set
        End Property

        Public Property ModoTamañoImagenPictureBox As PictureBoxSizeMode
            Get
                Return _imagen.SizeMode
            End Get
            Set(value As PictureBoxSizeMode)
                _imagen.SizeMode = value
            End Set
        End Property

        Public Property MostrarImagen As Boolean
            Get
                Return _imagen.Visible
            End Get
            Set(value As Boolean)
                _imagen.Visible = value
            End Set
        End Property

        Public Property TextoLabel As String
            Get
                Return _etiqueta.Text
            End Get
            Set(value As String)
                _etiqueta.Text = value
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

        ''' <summary>
        ''' Sets the label's font, not the button's, since the button itself is never given any
        ''' text.
        ''' </summary>
        Public Property FuenteTextoBoton As Font
            Get
                Return _etiqueta.Font
            End Get
            Set(value As Font)
                _etiqueta.Font = value
            End Set
        End Property

        Private Sub Pulsar(sender As Object, e As EventArgs)
            ' The inner sender is dropped, so handlers get the tile whichever child was clicked.
            RaiseEvent ClickBoton(Me, Me)
        End Sub

    End Class

End Namespace
