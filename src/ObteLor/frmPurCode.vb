Namespace ObteLor
Public Class frmPurCode

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        ' Activation requires the exact text 8690; any extra space or character takes the failure
        ' branch.
        If txtPurCode.Text = "8690" Then
            MsgBox("TorlavoChat has been activated!", MsgBoxStyle.Information, "Registration successful!")
            ' The code is saved to user settings at once so that later runs also see the
            ' activation.
            My.Settings.Code = "8690"
            My.Settings.Save()
            ' These lines change the default frmSignIn instance: relabel its button, hide the
            ' trial controls and shrink it to 307 pixels.
            frmSignIn.btnOK.Text = "Sign In"
            frmSignIn.btnCode.Visible = False
            frmSignIn.lblTrial.Visible = False
            frmSignIn.Height = 307
            Me.Close()
        Else
            MsgBox("Incorrect code! Please re-enter!", MsgBoxStyle.Critical, "Activation!")
            ' On a mismatch the box is emptied and refocused for another try.
            txtPurCode.Clear()
            txtPurCode.Focus()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
End Namespace
