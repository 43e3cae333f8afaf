''' <summary>
''' Asks for the password that frmSecurity set before the main window opens. Closing it ends the
''' program.
''' </summary>
Public Class frmLock

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtPassword.Text = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\password.pw") Then
            ' frmMain_Load puts backup.pw back as password.pw, so the next start asks again.
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "\password.pw", "backup.pw")
            frmMain.Show()
            Me.Close()
        Else
            MsgBox("Wrong password!", MsgBoxStyle.Critical)
            txtPassword.Clear()
        End If
    End Sub

End Class
