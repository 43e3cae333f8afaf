''' <summary>
''' Loads two log text files from the log folder under the startup path into two text boxes, once
''' when the form opens and again on each refresh click, while the exit button shows frmMain before
''' closing this form.
''' </summary>
Public Class frmLog

    Private Sub LoadLog()
        ' Existence is checked before the Try, so a file removed between this check and its read
        ' throws and reaches the Catch.
        Dim CTFileexist As Boolean = My.Computer.FileSystem.FileExists(Application.StartupPath & "\log\ciphertext.txt")
        Dim PTFileExist As Boolean = My.Computer.FileSystem.FileExists(Application.StartupPath & "\log\plaintext.txt")
        Try

            ' Either file existing triggers the reads; a missing one reads as empty.
            If CTFileexist = True Or PTFileExist = True Then
                Dim PTFileExistcontent As String = If(PTFileExist, My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\log\plaintext.txt"), "")
                Dim CTFileexistcontent As String = If(CTFileexist, My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\log\ciphertext.txt"), "")

                ' When neither file exists, both boxes keep their earlier text, so a refresh
                ' leaves the previous contents shown.
                txtplaintextlog.Text = PTFileExistcontent
                txtciphertextlog.Text = CTFileexistcontent
            End If
        Catch ex As Exception
            ' Any read failure only shows its message; the form stays open.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        frmMain.Show()
        Me.Close()
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        LoadLog()
    End Sub

    Private Sub frmLog_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LoadLog()
    End Sub
End Class
