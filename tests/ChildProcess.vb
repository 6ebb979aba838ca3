' The test program's own start, for what must end a process: with "end" it answers Yes to
' Menu > End Kille 3.1, and returns 3 only when the process was not ended.
Module ChildProcess
    Function Main(args As String()) As Integer
        If args.Length = 0 OrElse args(0) <> "end" Then Return 2
        Ui.Run(Sub(f)
                   Ui.Answer(Ui.Press("Yes"))
                   f.CloseAMn10ToolStripMenuItem.PerformClick()
               End Sub)
        Return 3
    End Function
End Module
