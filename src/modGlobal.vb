''' <summary>
''' Members shared by the program's forms: the program data folder, ending the program and a
''' wait that keeps the window answering.
''' </summary>
Module modGlobal
    Public strProgramDataFolder As String

    Public Sub KillApp()
        End
    End Sub

    Public Sub WaitMilliseconds(ByVal intMilliseconds As Integer)
        Dim dtmEnd As Date = Now.AddMilliseconds(intMilliseconds)
        While Now < dtmEnd
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        End While
    End Sub
End Module
