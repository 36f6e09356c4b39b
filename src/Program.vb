Module Program

    'Starts the program with the Bounding Path window.
    Sub Main()
        Application.Run(New frmPath())
    End Sub

End Module
