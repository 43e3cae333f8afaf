''' <summary>
''' Shows a random whole number between the lowest and the highest number, both included.
''' </summary>
Public Class frmRandomNumberGenerator

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim lowest, highest As Integer
        If Not Integer.TryParse(txtLowest.Text, lowest) OrElse Not Integer.TryParse(txtHighest.Text, highest) OrElse lowest > highest Then
            MsgBox("Please enter two whole numbers, the lowest first.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        lblNumber.Text = CStr(frmMain.NextSecureInt(lowest, highest + 1))
    End Sub

End Class
