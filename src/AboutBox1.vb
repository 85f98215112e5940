''' <summary>
''' Closes this window when its OK button is clicked, through the handler bound to that button's
''' Click event.
''' </summary>
Public NotInheritable Class AboutBox1
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
