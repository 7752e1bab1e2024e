' The program's start: opens the language window on the main database.
Module Programa
    Sub Main()
        Application.Run(New frm_Idiomas())
    End Sub
End Module
