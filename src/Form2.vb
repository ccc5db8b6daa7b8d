Public NotInheritable Class Form2

    Private Sub AgreeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgreeButton.Click
        My.Settings.User_accepts_terms = "Yes"
        My.Settings.Save()
        Close()
    End Sub

    Private Sub DeclineButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeclineButton.Click
        End
    End Sub

    ''' <summary>
    ''' Closing the terms without agreeing ends the program too, so no way past Form1's check skips them.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.User_accepts_terms <> "Yes" Then End
    End Sub
End Class
