Namespace Global.Utilidades

    ''' <summary>
    ''' Paints a form with the colour scheme kept for it and gives the focus and text box colours.
    ''' </summary>
    Public Class Colorear

        ''' <summary>
        ''' The colour schemes, each as background, text, focused box and text box colours.
        ''' </summary>
        Private Shared ReadOnly Esquemas As Color()() = {
            New Color() {SystemColors.Control, SystemColors.ControlText, Color.LightYellow, SystemColors.Window},
            New Color() {Color.LightSteelBlue, Color.Navy, Color.Khaki, Color.AliceBlue},
            New Color() {Color.DarkSlateGray, Color.White, Color.Gold, Color.Honeydew}}

        ''' <summary>
        ''' The scheme index kept for each form key while the program runs.
        ''' </summary>
        Private Shared ReadOnly IndicesPorClave As New Dictionary(Of String, Integer)

        Private ReadOnly _clave As String

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal clave As String)
            _clave = clave
            If Not IndicesPorClave.ContainsKey(clave) Then IndicesPorClave(clave) = 0
        End Sub

        Private ReadOnly Property Esquema As Color()
            Get
                Return Esquemas(IndicesPorClave(_clave))
            End Get
        End Property

        ''' <summary>
        ''' Gives the form and its controls the background and text colours of the scheme, and the
        ''' text box colour to the boxes and lists where text is typed or picked.
        ''' </summary>
        Public Sub ColorearFormulario(ByVal formulario As Form)
            formulario.BackColor = Esquema(0)
            formulario.ForeColor = Esquema(1)
            ColorearControles(formulario)
        End Sub

        Private Sub ColorearControles(ByVal padre As Control)
            For Each c As Control In padre.Controls
                If TypeOf c Is TextBoxBase Or TypeOf c Is ListControl Then
                    c.BackColor = Esquema(3)
                ElseIf TypeOf c Is DataGridView Then
                    CType(c, DataGridView).BackgroundColor = Esquema(0)
                ElseIf Not TypeOf c Is ButtonBase Then
                    c.BackColor = Esquema(0)
                End If
                c.ForeColor = Esquema(1)
                ColorearControles(c)
            Next
        End Sub

        ''' <summary>
        ''' Moves the form's key to the next scheme, back to the first after the last.
        ''' </summary>
        Public Sub AumentarIndicecol()
            IndicesPorClave(_clave) = (IndicesPorClave(_clave) + 1) Mod Esquemas.Length
        End Sub

        Public Function ObtenerColor_Foco() As Color
            Return Esquema(2)
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return Esquema(3)
        End Function

    End Class

End Namespace
