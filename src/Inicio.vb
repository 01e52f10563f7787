''' <summary>
''' Starts the program by running the Login form's message loop.
''' </summary>
Module Inicio
    Sub Main()
        Application.Run(Login)
    End Sub
End Module
