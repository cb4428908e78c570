Module Module1

    'the program's data folder, set by Form1_Load
    Public strProgramDataFolder As String

    ''' <summary>
    ''' Ends the program at once.
    ''' </summary>
    Public Sub KillApp()
        End
    End Sub

End Module
