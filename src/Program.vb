''' <summary>
''' Starts the program on the default instance of MainForm, which Today_Change reads and writes.
''' </summary>
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(MainForm)
    End Sub
End Module
