Namespace Global.LanguageSwitching

    ''' <summary>
    ''' Shared steps of the language windows on their database. frm_Idiomas reaches it as
    ''' DatabaseModule through the project's import of LanguageSwitching.
    ''' </summary>
    Public Module DatabaseModule

        ''' <summary>
        ''' Shows the panel in front of the window's other controls once the window has the database
        ''' of texts named nombreBD; without a name the panel stays hidden.
        ''' </summary>
        Public Sub ShowPanelForText(ByVal nombreBD As String, ByVal panel As Panel)
            panel.Visible = nombreBD <> ""
            panel.BringToFront()
        End Sub

    End Module

End Namespace
