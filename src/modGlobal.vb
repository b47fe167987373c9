''' <summary>
''' Holds a shared folder path, and KillApp ends the whole process at once.
''' </summary>
Module modGlobal

    Public strProgramDataFolder As String

    Public Sub KillApp()
        End
    End Sub

End Module
