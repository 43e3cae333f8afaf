''' <summary>
''' A settings form whose checkbox and radio-button handlers apply display choices directly to the
''' main form's controls as soon as they change. They cover status bar and count-label visibility,
''' word wrap, letter casing, password masking and the font of the plain and cipher text boxes.
''' Nothing is stored on this form; each handler writes straight to the frmMain default instance, so
''' the main form updates at once. The two font handlers share frmMain.FontDialog1 and change a text
''' box only when that dialog returns OK.
''' </summary>
Public Class frmOptions
    Private Sub rdoString_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoString.CheckedChanged
        ' Checking the string option shows TextBox1, passwordLength and Label3 together, and
        ' unchecking hides all three, so the length input and its label never appear apart.
        If rdoString.Checked = True Then
            TextBox1.Visible = True
            passwordLength.Visible = True
            Label3.Visible = True
        Else
            Label3.Visible = False
            TextBox1.Visible = False
            passwordLength.Visible = False
        End If
    End Sub

    Private Sub chkViewStatus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkViewStatus.CheckedChanged
        ' The status bar's visibility mirrors the checkbox, so toggling it twice returns the main
        ' form to its earlier layout.
        If chkViewStatus.Checked = True Then
            frmMain.StatusBar.Visible = True
        Else
            frmMain.StatusBar.Visible = False
        End If

    End Sub

    Private Sub chkWordWrap_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWordWrap.CheckedChanged
        ' Both text boxes always get the same wrap setting, so input and output keep matching line
        ' layouts.
        If chkWordWrap.Checked = True Then
            frmMain.txtPlainText.WordWrap = True
            frmMain.txtCipherText.WordWrap = True
        Else
            frmMain.txtPlainText.WordWrap = False
            frmMain.txtCipherText.WordWrap = False
        End If
    End Sub


    Private Sub chkCountChar_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCountChar.CheckedChanged
        '''checks if the countchar button is checked or not
        If chkCountChar.Checked = True Then
            frmMain.lblInputCount.Visible = True
            frmMain.lblOutputCount.Visible = True
        Else
            frmMain.lblInputCount.Visible = False
            frmMain.lblOutputCount.Visible = False
        End If

    End Sub

    Private Sub chkCountWord_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCountWord.CheckedChanged
        '''checks if the countword button is checked or not
        If chkCountWord.Checked = True Then
            frmMain.lblInputWord.Visible = True
            frmMain.lblOutputWord.Visible = True
        Else
            frmMain.lblOutputWord.Visible = False
            frmMain.lblInputWord.Visible = False
        End If
    End Sub


    Private Sub chkPlainCase1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMain.txtPlainText.CharacterCasing = CharacterCasing.Lower

    End Sub

    Private Sub chkPlainCase2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frmMain.txtPlainText.CharacterCasing = CharacterCasing.Normal

    End Sub

    Private Sub chkPlainCase3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frmMain.txtPlainText.CharacterCasing = CharacterCasing.Upper

    End Sub

    Private Sub chkCipherCase1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frmMain.txtCipherText.CharacterCasing = CharacterCasing.Lower

    End Sub

    Private Sub chkCipherCase2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frmMain.txtCipherText.CharacterCasing = CharacterCasing.Normal

    End Sub

    Private Sub chkCipherCase3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frmMain.txtCipherText.CharacterCasing = CharacterCasing.Upper

    End Sub

    ''' <summary>
    ''' RadioButton1 to RadioButton3 set the plain-text casing to lower, normal and upper.
    ''' RadioButton4 to RadioButton6 do the same for the cipher text. These handlers do not test
    ''' Checked, so each one runs whenever its button is either checked or unchecked.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        frmMain.txtPlainText.CharacterCasing = CharacterCasing.Lower

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        frmMain.txtPlainText.CharacterCasing = CharacterCasing.Normal

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        frmMain.txtPlainText.CharacterCasing = CharacterCasing.Upper

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        frmMain.txtCipherText.CharacterCasing = CharacterCasing.Lower

    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        frmMain.txtCipherText.CharacterCasing = CharacterCasing.Normal

    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        frmMain.txtCipherText.CharacterCasing = CharacterCasing.Upper

    End Sub

    Private Sub chkPlainPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlainPassword.CheckedChanged
        ' Masking only changes how the text box displays its contents; the Text property keeps the
        ' real characters for any code that reads it.
        If chkPlainPassword.Checked = True Then
            frmMain.txtPlainText.PasswordChar = "*"
        Else
            frmMain.txtPlainText.PasswordChar = ""

        End If
    End Sub

    Private Sub chkCipherPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCipherPassword.CheckedChanged
        If chkCipherPassword.Checked = True Then
            frmMain.txtCipherText.PasswordChar = "*"
        Else
            frmMain.txtCipherText.PasswordChar = ""
        End If
    End Sub

    ''' <summary>
    ''' This handler fires on every toggle, checked or unchecked, so each click opens the font
    ''' dialog.
    ''' </summary>
    Private Sub chkPlainFont_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlainFont.CheckedChanged
        With frmMain.FontDialog1
            ' The options are set on the shared dialog before it is shown. ShowColor must be on so
            ' that the dialog's Color holds the user's pick before it is copied to ForeColor.
            .ShowColor = True
            .ShowEffects = True
            .AllowSimulations = True
            .ScriptsOnly = True
        End With

        frmMain.FontDialog1.ShowColor = True
        ' If the user cancels, the text box keeps its current font and colour; only OK copies the
        ' dialog's Font and Color across.
        If frmMain.FontDialog1.ShowDialog() = DialogResult.OK Then
            frmMain.txtPlainText.Font = frmMain.FontDialog1.Font
            frmMain.txtPlainText.ForeColor = frmMain.FontDialog1.Color
        End If

    End Sub

    Private Sub chkCipherFont_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCipherFont.CheckedChanged
        ' This uses the same dialog instance as the plain-text handler. Whatever font and colour
        ' were last picked for either box are preselected when the dialog opens here.
        With frmMain.FontDialog1
            .ShowColor = True
            .ShowEffects = True
            .AllowSimulations = True
            .ScriptsOnly = True
        End With

        frmMain.FontDialog1.ShowColor = True
        ' As with the plain box, the cipher box's font and colour change only when the dialog
        ' returns OK.
        If frmMain.FontDialog1.ShowDialog() = DialogResult.OK Then
            frmMain.txtCipherText.Font = frmMain.FontDialog1.Font
            frmMain.txtCipherText.ForeColor = frmMain.FontDialog1.Color
        End If

    End Sub

End Class
