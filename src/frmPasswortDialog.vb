Friend Class frmPasswortDialog

    ' The callers do not dispose the dialog, so the box is cleared each time it opens.
    Private Sub frmPasswortDialog_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then Passwort.Text = ""
    End Sub

    ' Only the teacher password read from netzwerk.ini gives OK; anything else is a refusal.
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Passwort.Text = LehrerPasswort Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

End Class
