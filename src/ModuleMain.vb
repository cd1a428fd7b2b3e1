''' <summary>
''' Runs FormMain's message loop until that form closes, ending the program.
''' </summary>
Module ModuleMain

    ''' <summary>
    ''' Windows Forms clipboard and drag-and-drop need a single-threaded apartment.
    ''' </summary>
    <STAThread()>
    Sub Main()
        Application.Run(New FormMain)
    End Sub

End Module
