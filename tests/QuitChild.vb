''' <summary>
''' The child process that the quit test starts, as "exit" or "close": it answers the quit
''' question Yes, then quits through File > Exit or by closing the window. It returns 3 only
''' when the program went on running.
''' </summary>
Module QuitChild
    Function Main(ByVal args As String()) As Integer
        Harness.MainWindow.Show()
        Reply(DialogResult.Yes)
        If args(0) = "exit" Then
            Harness.MainWindow.ExitToolStripMenuItem.PerformClick()
        Else
            Harness.MainWindow.Close()
        End If
        Return 3
    End Function
End Module
