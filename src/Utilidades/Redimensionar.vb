Namespace Global.Utilidades

    ''' <summary>
    ''' Scales a form's controls between sizes, reduces its resolution and opens help files.
    ''' </summary>
    Public Class Redimensionar

        ''' <summary>
        ''' The screen resolution the forms are laid out for; a smaller working area scales them down.
        ''' </summary>
        Public Const AnchoDiseño As Integer = 1280
        Public Const AltoDiseño As Integer = 800

        ''' <summary>
        ''' The share of its size that a form keeps at each ReducirResolucion.
        ''' </summary>
        Public Const FactorReduccion As Double = 0.9

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String)
        End Sub

        ''' <summary>
        ''' Gives the screen's working area as the size to fit when it is smaller than the design
        ''' resolution; otherwise the values stay as they were given.
        ''' </summary>
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
            If area.Width < AnchoDiseño Or area.Height < AltoDiseño Then
                ancho = area.Width
                alto = area.Height
            End If
        End Sub

        ''' <summary>
        ''' Takes the form from its size ancho x alto to anchoNuevo x altoNuevo, moving and sizing
        ''' every control in the same proportion, and their fonts too when escalarFuentes is set.
        ''' A size of zero leaves the form as it is.
        ''' </summary>
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal ancho As Double, ByVal alto As Double, ByVal anchoNuevo As Double, ByVal altoNuevo As Double, ByVal escalarFuentes As Boolean)
            If ancho <= 0 Or alto <= 0 Or anchoNuevo <= 0 Or altoNuevo <= 0 Then Exit Sub
            Dim fx As Double = anchoNuevo / ancho, fy As Double = altoNuevo / alto
            ' The new bounds and fonts are worked out from the old ones before anything changes, since
            ' anchored controls move with the form and controls take their parent's font. A font is
            ' only made when fonts are scaled.
            Dim limites As New List(Of Tuple(Of Control, Rectangle, Font))
            CalcularLimites(formulario, fx, fy, If(escalarFuentes, Math.Min(fx, fy), 0), limites)
            formulario.SuspendLayout()
            formulario.Size = New Size(CInt(anchoNuevo), CInt(altoNuevo))
            For Each limite As Tuple(Of Control, Rectangle, Font) In limites
                limite.Item1.Bounds = limite.Item2
                If limite.Item3 IsNot Nothing Then limite.Item1.Font = limite.Item3
            Next
            formulario.ResumeLayout()
        End Sub

        Private Sub CalcularLimites(ByVal padre As Control, ByVal fx As Double, ByVal fy As Double, ByVal fFuente As Double, ByVal limites As List(Of Tuple(Of Control, Rectangle, Font)))
            For Each c As Control In padre.Controls
                limites.Add(Tuple.Create(c, New Rectangle(CInt(c.Left * fx), CInt(c.Top * fy), CInt(c.Width * fx), CInt(c.Height * fy)), If(fFuente = 0, Nothing, New Font(c.Font.FontFamily, CSng(c.Font.Size * fFuente), c.Font.Style))))
                CalcularLimites(c, fx, fy, fFuente, limites)
            Next
        End Sub

        ''' <summary>
        ''' Makes the form and its controls smaller by FactorReduccion, fonts included.
        ''' </summary>
        Public Sub ReducirResolucion(ByVal formulario As Form)
            CambiarTamaño(formulario, formulario.Width, formulario.Height, formulario.Width * FactorReduccion, formulario.Height * FactorReduccion, True)
        End Sub

        ''' <summary>
        ''' Opens the named .chm from the Ayuda folder beside the program, or the .htm when no .chm is
        ''' named, with the machine's viewer for the file (backslashes turned into the platform's separator).
        ''' </summary>
        Public Sub AbrirAyuda(ByVal nombreChm As String, ByVal rutaHtm As String)
            Dim ruta As String = rutaHtm
            If nombreChm <> "" Then ruta = Application.StartupPath & "\Ayuda\" & nombreChm
            Process.Start(ruta.Replace("\", IO.Path.DirectorySeparatorChar))
        End Sub

    End Class

End Namespace
