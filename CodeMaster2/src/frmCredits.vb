''' <summary>
''' A static credits window whose only code closes it on OK.
''' </summary>
Public Class frmCredits

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
