Imports System.Text
Imports Code_Master_2
Imports App = Code_Master_2.My.MyProject

''' <summary>Encrypt\Decrypt File: a file is browsed, encrypted, its original deleted, then decrypted back.</summary>
Public Class FileTests

    ''' <summary>
    ''' Each file algorithm must encrypt a file, delete the original, then decrypt it back byte for
    ''' byte and delete the encrypted copy.
    ''' </summary>
    <Theory>
    <InlineData("Blowfish")>
    <InlineData("Twofish")>
    <InlineData("Rijndael")>
    <InlineData("DES")>
    <InlineData("Triple-DES")>
    <InlineData("RC2")>
    <InlineData("Dictionary")>
    Sub EncryptThenDecryptFileGivesItBack(algorithm As String)
        UI.Run(Sub()
                   Dim original = UI.Beside("secret.dat")
                   ' Dictionary gets ASCII text with a line break. The other algorithms get all
                   ' 256 byte values 0..255, so every binary byte must survive the round trip.
                   Dim bytes = If(algorithm = "Dictionary", Encoding.ASCII.GetBytes("Plain text" & vbCrLf & "on two lines."), Enumerable.Range(0, 256).Select(Function(b) CByte(b)).ToArray())
                   File.WriteAllBytes(original, bytes)
                   UI.Start()
                   Dim form = App.Forms.frmEncryptDecryptFile
                   form.Show()

                   form.cboAngorithm1.SelectedItem = algorithm
                   ' Button9 is the encrypt tab's browse button. The path answers its file dialog,
                   ' and choosing a file fills in the output name.
                   UI.Answering(Sub() form.Button9.PerformClick(), path:=original)
                   ' The output path is the input path with ".encrypt" appended.
                   Assert.Equal(original & ".encrypt", form.OUTputFile.Text)
                   form.password.Text = "file password"
                   form.verifypassword.Text = "file password"
                   form.chkDeleteOrig.Checked = True
                   Dim shown = UI.Answering(Sub() form.btnEncrypter.PerformClick())
                   ' Several boxes may appear; only the last must be the success message naming
                   ' the file and algorithm.
                   Assert.Equal("Successfully encrypted " & original & " with " & algorithm, shown.Last())
                   ' With the delete option checked, the original file is gone once encryption
                   ' finishes.
                   Assert.False(File.Exists(original))
                   ' The stored bytes must differ from the input, so a plain copy would fail.
                   Assert.NotEqual(bytes, File.ReadAllBytes(original & ".encrypt"))

                   form.TabControl1.SelectedTab = form.TabPage2
                   form.cboAlgorithm2.SelectedItem = algorithm
                   UI.Answering(Sub() form.btnBrowse2.PerformClick(), path:=original & ".encrypt")
                   ' Browsing to the ".encrypt" file fills the output box with that path minus the
                   ' extension.
                   Assert.Equal(original, form.OriginalFile.Text)
                   form.password2.Text = "file password"
                   form.verifypassword2.Text = "file password"
                   form.chkDeleteEncrypted.Checked = True
                   shown = UI.Answering(Sub() form.btnDecrypter.PerformClick())
                   ' Decryption raises exactly one box, the success message.
                   Assert.Equal({"Successfully decrypted " & original & ".encrypt with " & algorithm}, shown)
                   Assert.Equal(bytes, File.ReadAllBytes(original))
                   Assert.False(File.Exists(original & ".encrypt"))
                   ' Tests write beside the program, so the restored file is removed to keep later
                   ' runs independent.
                   File.Delete(original)
               End Sub)
    End Sub

    ''' <summary>
    ''' Mismatched passwords stop encryption before any output file is created.
    ''' </summary>
    <Fact>
    Sub PasswordsThatDoNotMatchAreRefused()
        UI.Run(Sub()
                   Dim original = UI.Beside("plain.txt")
                   File.WriteAllText(original, "text")
                   Dim form = App.Forms.frmEncryptDecryptFile
                   form.Show()
                   form.inputFILE.Text = original
                   form.OUTputFile.Text = original & ".encrypt"
                   form.password.Text = "one"
                   form.verifypassword.Text = "two"
                   Assert.Equal({"Passwords do not match!"}, UI.Answering(Sub() form.btnEncrypter.PerformClick()))
                   Assert.False(File.Exists(original & ".encrypt"))
                   File.Delete(original)
               End Sub)
    End Sub

    <Fact>
    Sub GeneratePasswordFillsBothBoxes()
        UI.Run(Sub()
                   Dim form = App.Forms.frmEncryptDecryptFile
                   form.Show()
                   form.btnGeneratePassword.PerformClick()
                   Assert.Equal(CInt(App.Forms.frmOptions.passwordLength.Value), form.password.Text.Length)
                   Assert.Equal(form.password.Text, form.verifypassword.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' By default browsing shows no box. With the warning option on, exactly one warning appears
    ''' when the browse button is pressed.
    ''' </summary>
    <Fact>
    Sub FileWarningOptionWarnsBeforeTheFileIsChosen()
        UI.Run(Sub()
                   Dim form = App.Forms.frmEncryptDecryptFile
                   form.Show()
                   Assert.Empty(UI.Answering(Sub() form.Button9.PerformClick()))
                   App.Forms.frmOptions.chkFileWarning.Checked = True
                   Assert.StartsWith("Warning! if you forget your password", Assert.Single(UI.Answering(Sub() form.Button9.PerformClick())))
               End Sub)
    End Sub

End Class
