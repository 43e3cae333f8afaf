''' <summary>
''' Sets the password that frmLock asks for when the program starts.
''' </summary>
Public Class frmSecurity

    ''' <summary>
    ''' Checks run in order: an empty password is refused before the two boxes are compared, so two
    ''' empty boxes get the empty-password message. Only a password that passes both checks is
    ''' written. Writing replaces any earlier password.pw beside the executable, because append is
    ''' False.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtPassword.Text = "" Then
            MsgBox("Please enter a password.", MsgBoxStyle.Critical)
        ElseIf Not String.Equals(txtPassword.Text, txtConfirmPassword.Text) Then
            MsgBox("Passwords do not match!", MsgBoxStyle.Critical)
        Else
            My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\password.pw", txtPassword.Text, False)
            MsgBox("Code Master 2 will ask for this password the next time it starts.")
            Me.Close()
        End If
    End Sub

End Class
