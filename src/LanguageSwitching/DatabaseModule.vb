Namespace Global.LanguageSwitching

    ''' <summary>
    ''' Shared steps of the language windows on their database.
    ''' </summary>
    Public Module DatabaseModule

        Public Sub ShowPanelForText(ByVal nombreBD As String, ByVal panel As Panel)
            Throw New NotImplementedException("DatabaseModule.ShowPanelForText")
        End Sub

    End Module

End Namespace
