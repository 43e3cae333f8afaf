Option Compare Text
Imports KellermanSoftware.NetEncryptionLibrary
Imports EncyptionLibrary
Public Class frmEncryptDecryptFile

    Private Sub frmEncryptDecryptFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting both algorithm lists on their first entry means the Select Case blocks in the
        ' two action buttons get a listed name unless the user changes the text.
        cboAngorithm1.SelectedIndex = 0
        cboAlgorithm2.SelectedIndex = 0
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Encrypts inputFILE into OUTputFile with the algorithm named in cboAngorithm1, optionally
    ''' erases the source, then resets the encrypt panel; every algorithm branch repeats the same
    ''' sequence of steps.
    ''' </summary>
    Private Sub btnEncrypter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypter.Click 'encrypter encrypt button
        Try
            ' String.Equals compares ordinally and case-sensitively, unaffected by Option Compare
            ' Text, so "Abc" and "abc" do not match; two empty boxes do match and go on to
            ' encrypt.
            If String.Equals(password.Text, verifypassword.Text) Then
                Application.DoEvents()
                ' The work runs synchronously on the UI thread, so the bar only jumps from 10 to
                ' 100; the DoEvents calls around each step let the form repaint between them.
                EncryptBar.Value = 10
                Dim enc As New Encryption
                ' Under Option Compare Text this Select Case ignores case. There is no Case Else,
                ' so an unlisted name encrypts nothing but still falls through to the field reset
                ' below.
                Select Case cboAngorithm1.Text
                    Case "Blowfish"
                        Application.DoEvents()
                        ' The verify box is passed as the key; it equals the password box here
                        ' because of the check above.
                        enc.EncryptFile(EncryptionProvider.Blowfish, verifypassword.Text, inputFILE.Text, OUTputFile.Text)
                        Application.DoEvents()
                        EncryptBar.Value = 100
                        ' The source is erased only after EncryptFile returns; if it throws,
                        ' control jumps to the Catch and the original stays in place.
                        If chkDeleteOrig.Checked Then enc.SecureFileErase(inputFILE.Text)
                        MsgBox("Successfully encrypted " & inputFILE.Text & " with Blowfish")
                    Case "Twofish"
                        Application.DoEvents()
                        enc.EncryptFile(EncryptionProvider.Twofish, verifypassword.Text, inputFILE.Text, OUTputFile.Text)
                        Application.DoEvents()
                        EncryptBar.Value = 100
                        If chkDeleteOrig.Checked Then enc.SecureFileErase(inputFILE.Text)
                        MsgBox("Successfully encrypted " & inputFILE.Text & " with Twofish")
                    Case "Rijndael"
                        Application.DoEvents()
                        enc.EncryptFile(EncryptionProvider.Rijndael, verifypassword.Text, inputFILE.Text, OUTputFile.Text)
                        Application.DoEvents()
                        EncryptBar.Value = 100
                        If chkDeleteOrig.Checked Then enc.SecureFileErase(inputFILE.Text)
                        MsgBox("Successfully encrypted " & inputFILE.Text & " with Rijndael")
                    Case "DES"
                        Application.DoEvents()
                        enc.EncryptFile(EncryptionProvider.DES, verifypassword.Text, inputFILE.Text, OUTputFile.Text)
                        Application.DoEvents()
                        EncryptBar.Value = 100
                        If chkDeleteOrig.Checked Then enc.SecureFileErase(inputFILE.Text)
                        MsgBox("Successfully encrypted " & inputFILE.Text & " with DES")
                    Case "Triple-DES"
                        Application.DoEvents()
                        enc.EncryptFile(EncryptionProvider.TripleDES, verifypassword.Text, inputFILE.Text, OUTputFile.Text)
                        Application.DoEvents()
                        EncryptBar.Value = 100
                        If chkDeleteOrig.Checked Then enc.SecureFileErase(inputFILE.Text)
                        MsgBox("Successfully encrypted " & inputFILE.Text & " with Triple-DES")
                    Case "RC2"
                        Application.DoEvents()
                        enc.EncryptFile(EncryptionProvider.RC2, verifypassword.Text, inputFILE.Text, OUTputFile.Text)
                        Application.DoEvents()
                        EncryptBar.Value = 100
                        If chkDeleteOrig.Checked Then enc.SecureFileErase(inputFILE.Text)
                        MsgBox("Successfully encrypted " & inputFILE.Text & " with RC2")
                    Case "Dictionary"
                        Application.DoEvents()
                        ' The Dictionary branch ignores both password boxes; the warning matches
                        ' the *.txt filter applied when browsing with this algorithm selected.
                        MsgBox("Warning! If you encrypt anything other than a text file with this then you cannot get back you information!", vbCritical)
                        ' The dictionary file is built from the startup folder, a Dictionarys
                        ' subfolder and the item selected in frmMain.cboDictionary, so that
                        ' selection decides which word list is used.
                        DictionaryCipher.encryptFile(inputFILE.Text, OUTputFile.Text, Application.StartupPath & "\Dictionarys\" & frmMain.cboDictionary.SelectedItem)
                        Application.DoEvents()
                        EncryptBar.Value = 100
                        ' Even in the Dictionary branch, erasing goes through the Encryption
                        ' object created above.
                        If chkDeleteOrig.Checked Then enc.SecureFileErase(inputFILE.Text)
                        MsgBox("Successfully encrypted " & inputFILE.Text & " with Dictionary")
                End Select
                ' On success or an unmatched algorithm name, the input box is put back to its
                ' prompt text and the output, passwords and bar are cleared.
                inputFILE.Text = "Click the browse button to select a file to encrypt..."
                OUTputFile.Clear()
                password.Clear()
                verifypassword.Clear()
                EncryptBar.Value = 0
            Else
                MsgBox("Passwords do not match!", vbCritical)
                password.Clear()
                verifypassword.Clear()
            End If
        Catch ex As Exception
            ' On failure only the bar is reset; paths and passwords stay filled so the user can
            ' correct and retry.
            MsgBox(ex.Message, vbCritical)
            EncryptBar.Value = 0
        End Try
    End Sub
    ''' <summary>
    ''' Browse for a file to encrypt; the filter depends on the algorithm currently selected in
    ''' cboAngorithm1, so choosing the algorithm first matters.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' The warning appears only when the file-warning option on frmOptions is checked.
        If frmOptions.chkFileWarning.Checked = True Then MsgBox("Warning! if you forget your password and the algorithm you used then you cannot get your information back!", MsgBoxStyle.Critical)
        Select Case cboAngorithm1.Text
            Case "Dictionary"
                With OpenFileDialog1
                    .Filter = "Select A Text File To Encrypt|*.txt"
                    .FilterIndex = 1
                    .Title = "Select A File"
                    .FileName = ""
                End With
            Case Else
                With OpenFileDialog1
                    .Filter = "Select A File To Encrypt|*.*"
                    .FilterIndex = 1
                    .Title = "Select A File"
                    .FileName = ""
                End With
        End Select
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            inputFILE.Text = OpenFileDialog1.InitialDirectory & OpenFileDialog1.FileName
            ' The output name is the input plus ".encrypt", for example report.doc becomes
            ' report.doc.encrypt, which is the suffix the decrypt browse filters on and strips.
            OUTputFile.Text = inputFILE.Text & ".encrypt"
        End If

    End Sub
    ''' <summary>
    ''' Browse for an encrypted file and derive where the decrypted copy goes.
    ''' </summary>
    Private Sub btnBrowse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse2.Click
        If frmOptions.chkFileWarning.Checked = True Then MsgBox("Warning! if you forget your password and the algorithm you used then you cannot get your information back! and if you use the wrong password or algorithm the file will decrypt wrong and your info can never come back!", MsgBoxStyle.Critical)
        With OpenFileDialog1
            .Filter = "Select Encrypted File|*.encrypt"
            .FilterIndex = 1
            .Title = "Select A File To Decrypt"
            .FileName = ""
        End With
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            EncryptedFile.Text = OpenFileDialog1.InitialDirectory & OpenFileDialog1.FileName
            OriginalFile.Text = EncryptedFile.Text
            ' Removing the last 8 characters strips ".encrypt" (8 characters), so
            ' C:\a\report.doc.encrypt gives C:\a\report.doc, the name the file had before
            ' encryption.
            OriginalFile.Text = OriginalFile.Text.Remove(OriginalFile.Text.Length - 8)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the encrypt handler for the decrypt panel, using password2, verifypassword2 and
    ''' cboAlgorithm2, with the same match check, case-insensitive algorithm choice and reset steps.
    ''' </summary>
    Private Sub btnDecrypter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecrypter.Click
        Try
            If String.Equals(password2.Text, verifypassword2.Text) Then
                Application.DoEvents()
                DecryptBar.Value = 10
                Dim enc As New Encryption
                Select Case cboAlgorithm2.Text
                    Case "Blowfish"
                        Application.DoEvents()
                        ' Decryption overwrites or creates OriginalFile, the path derived at
                        ' browse time, using the algorithm and password the user states, since
                        ' neither is stored with the file.
                        enc.DecryptFile(EncryptionProvider.Blowfish, verifypassword2.Text, EncryptedFile.Text, OriginalFile.Text)
                        Application.DoEvents()
                        ' Here the encrypted file is erased before the bar reaches 100, and only
                        ' once DecryptFile has returned without an exception.
                        If chkDeleteEncrypted.Checked Then enc.SecureFileErase(EncryptedFile.Text)
                        DecryptBar.Value = 100
                        MsgBox("Successfully decrypted " & EncryptedFile.Text & " with Blowfish")
                    Case "Twofish"
                        Application.DoEvents()
                        enc.DecryptFile(EncryptionProvider.Twofish, verifypassword2.Text, EncryptedFile.Text, OriginalFile.Text)
                        Application.DoEvents()
                        If chkDeleteEncrypted.Checked Then enc.SecureFileErase(EncryptedFile.Text)
                        DecryptBar.Value = 100
                        MsgBox("Successfully decrypted " & EncryptedFile.Text & " with Twofish")
                    Case "Rijndael"
                        Application.DoEvents()
                        enc.DecryptFile(EncryptionProvider.Rijndael, verifypassword2.Text, EncryptedFile.Text, OriginalFile.Text)
                        Application.DoEvents()
                        If chkDeleteEncrypted.Checked Then enc.SecureFileErase(EncryptedFile.Text)
                        DecryptBar.Value = 100
                        MsgBox("Successfully decrypted " & EncryptedFile.Text & " with Rijndael")
                    Case "DES"
                        Application.DoEvents()
                        enc.DecryptFile(EncryptionProvider.DES, verifypassword2.Text, EncryptedFile.Text, OriginalFile.Text)
                        Application.DoEvents()
                        If chkDeleteEncrypted.Checked Then enc.SecureFileErase(EncryptedFile.Text)
                        DecryptBar.Value = 100
                        MsgBox("Successfully decrypted " & EncryptedFile.Text & " with DES")
                    Case "Triple-DES"
                        Application.DoEvents()
                        enc.DecryptFile(EncryptionProvider.TripleDES, verifypassword2.Text, EncryptedFile.Text, OriginalFile.Text)
                        Application.DoEvents()
                        If chkDeleteEncrypted.Checked Then enc.SecureFileErase(EncryptedFile.Text)
                        DecryptBar.Value = 100
                        MsgBox("Successfully decrypted " & EncryptedFile.Text & " with Triple-DES")
                    Case "RC2"
                        Application.DoEvents()
                        enc.DecryptFile(EncryptionProvider.RC2, verifypassword2.Text, EncryptedFile.Text, OriginalFile.Text)
                        Application.DoEvents()
                        If chkDeleteEncrypted.Checked Then enc.SecureFileErase(EncryptedFile.Text)
                        DecryptBar.Value = 100
                        MsgBox("Successfully decrypted " & EncryptedFile.Text & " with RC2")
                    Case "Dictionary"
                        Application.DoEvents()
                        ' The Dictionary decrypt call takes only the two paths: no password and no
                        ' dictionary selection are passed.
                        DictionaryCipher.decryptFile(EncryptedFile.Text, OriginalFile.Text)
                        Application.DoEvents()
                        If chkDeleteEncrypted.Checked Then enc.SecureFileErase(EncryptedFile.Text)
                        DecryptBar.Value = 100
                        MsgBox("Successfully decrypted " & EncryptedFile.Text & " with Dictionary")
                End Select
                ' Resets the decrypt panel to its prompt text and empty fields, as the encrypt
                ' handler does for its panel.
                EncryptedFile.Text = "Click the browse button to decrypt a encrypted file..."
                OriginalFile.Clear()
                password2.Clear()
                verifypassword2.Clear()
                DecryptBar.Value = 0
                Application.DoEvents()
            Else
                MsgBox("Passwords do not match!", vbCritical)
                password2.Clear()
                verifypassword2.Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
            ' As on the encrypt side, a failure leaves the paths and passwords in place and only
            ' zeroes the bar.
            DecryptBar.Value = 0
        End Try
    End Sub

    ''' <summary>
    ''' Fills both encrypt password boxes with a generated word so the match check at encryption
    ''' passes.
    ''' </summary>
    Private Sub btnGeneratePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneratePassword.Click
        ' Masking is turned off on both boxes so the generated password can be read and noted,
        ' since it is needed again to decrypt.
        password.UseSystemPasswordChar = False
        verifypassword.UseSystemPasswordChar = False
        ' The length comes from the passwordLength control on frmOptions, converted to Int32
        ' before being passed to frmMain.RndWord.
        password.Text = frmMain.RndWord(Convert.ToInt32(frmOptions.passwordLength.Value))
        verifypassword.Text = password.Text
    End Sub

    ''' <summary>
    ''' Hovering over either action button puts the same reminder on frmMain's information strip;
    ''' nothing clears it in this form.
    ''' </summary>
    Private Sub btnEncrypter_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEncrypter.MouseHover
        frmMain.lblInformationStrip.Text = "When you click that button you must remember the algorithm and password because the program does not know which algorithm or password you used!"
    End Sub

    Private Sub btnDecrypter_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDecrypter.MouseHover
        frmMain.lblInformationStrip.Text = "When you click that button you must remember the algorithm and password because the program does not know which algorithm or password you used!"
    End Sub

End Class
