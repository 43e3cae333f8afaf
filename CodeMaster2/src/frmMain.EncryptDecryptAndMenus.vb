Option Compare Text

Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Collections.Generic
Imports System.Math
Imports System.Object
Imports System.Array
Imports System.Security.Permissions
Imports EncyptionLibrary
Imports KellermanSoftware.NetEncryptionLibrary
Imports System.Diagnostics
Imports Cryptography.EncryptString

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the cipher named in cboAlgorithm on txtPlainText and writes the result to
    ''' txtCipherText, moving ProgressBar1 through 10, 20, 30 and 100 and then back to 0. Option
    ''' Compare Text makes the Case labels match regardless of letter case. A name that matches no
    ''' Case changes nothing but still reaches the completion message. Any exception, such as CInt
    ''' failing on a non-numeric key for Transposition, is shown in a message box and the bar is
    ''' reset.
    ''' </summary>
    Public Sub encrypter()
        Try
            ' CipherMethod is set only here and stays on the shared encrypt object; Decrypt sets
            ' the IV and salt but not this.
            encrypt.CipherMethod = CipherMode.CBC
            ' Lets pending window messages run so the form can repaint before the work starts.
            Application.DoEvents()
            ProgressBar1.Value = 10
            ' Key2 and Key3 are loaded into the encrypt object before the Select, so every branch
            ' that uses that object sees the current boxes.
            encrypt.InitializationVector = txtKey2.Text
            ProgressBar1.Value = 20
            encrypt.Salt = txtKey3.Text
            ProgressBar1.Value = 30
            Select Case cboAlgorithm.Text
                Case "AES"
                    ' Passes Key1, Key3 and Key2 with the fixed arguments "SHA1", 2 and 256;
                    ' Decrypt calls StringDecryptRijndael with the same list, so all three keys
                    ' must match on both sides.
                    txtCipherText.Text = StringEncryptRijndael(txtPlainText.Text, txtKey1.Text, txtKey3.Text, "SHA1", 2, txtKey2.Text, 256)
                    ProgressBar1.Value = 100
                Case "Rijndael"
                    ' Each assignment to txtCipherText.Text fires txtCipherText_TextChanged, so
                    ' the counts and the log file update here and again after the trim below.
                    txtCipherText.Text = encrypt.EncryptString(EncryptionProvider.RijndaelProvider, txtKey1.Text, txtPlainText.Text)
                    ' Drops the first four characters of the library output; the Triple-DES,
                    ' Blowfish, DES, RC2 and Twofish branches below do the same.
                    txtCipherText.Text = txtCipherText.Text.Remove(0, 4)
                    ProgressBar1.Value = 100
                Case "Triple-DES"
                    txtCipherText.Text = encrypt.EncryptString(EncryptionProvider.TripleDESProvider, txtKey1.Text, txtPlainText.Text)
                    txtCipherText.Text = txtCipherText.Text.Remove(0, 4)
                    ProgressBar1.Value = 100
                Case "RijndaelManaged"
                    ' Uses Key1 only, through the MD5-keyed ECB routine, which writes
                    ' txtCipherText itself.
                    RijndaelManaged()
                    ProgressBar1.Value = 100
                Case "Blowfish"
                    txtCipherText.Text = encrypt.EncryptString(EncryptionProvider.BlowfishProvider, txtKey1.Text, txtPlainText.Text)
                    txtCipherText.Text = txtCipherText.Text.Remove(0, 4)
                    ProgressBar1.Value = 100
                Case "DES"
                    txtCipherText.Text = encrypt.EncryptString(EncryptionProvider.DESProvider, txtKey1.Text, txtPlainText.Text)
                    txtCipherText.Text = txtCipherText.Text.Remove(0, 4)
                    ProgressBar1.Value = 100
                Case "RC2"
                    txtCipherText.Text = encrypt.EncryptString(EncryptionProvider.RC2Provider, txtKey1.Text, txtPlainText.Text)
                    txtCipherText.Text = txtCipherText.Text.Remove(0, 4)
                    ProgressBar1.Value = 100
                Case "Twofish"
                    txtCipherText.Text = encrypt.EncryptString(EncryptionProvider.TwofishProvider, txtKey1.Text, txtPlainText.Text)
                    txtCipherText.Text = txtCipherText.Text.Remove(0, 4)
                    ProgressBar1.Value = 100
                Case "ADFGVX Cipher"
                    ' ADFGVX takes Key1 and Key2, and Decrypt passes them in the same order to
                    ' DecodeADFGVX.
                    txtCipherText.Text = EncodeADFGVX(txtPlainText.Text, txtKey1.Text, txtKey2.Text)
                    ProgressBar1.Value = 100
                Case "Ceasar Shift"
                    txtCipherText.Text = EncodeCeasar(txtPlainText.Text, txtKey1.Text)
                    ProgressBar1.Value = 100
                Case "Columnar Transposition"
                    txtCipherText.Text = EncodeColumnar(txtPlainText.Text, txtKey1.Text)
                    ProgressBar1.Value = 100
                Case "Dictionary Encryption"
                    ' The dictionary file is the selected cboDictionary item inside the
                    ' Dictionarys folder beside the executable; with nothing selected, Nothing
                    ' joins as an empty string and the path ends at the folder.
                    txtCipherText.Text = DictionaryCipher.encryptString(txtPlainText.Text, Application.StartupPath + "\Dictionarys\" & cboDictionary.SelectedItem)
                    ProgressBar1.Value = 100
                Case "Double Columnar Transposition"
                    txtCipherText.Text = EncodeDoubleColumnar(txtPlainText.Text, txtKey1.Text, txtKey2.Text)
                    ProgressBar1.Value = 100
                ' Passes Key1 then Key2; Decrypt calls the same function with the keys in reverse
                ' order.
                Case "Monoalphabetic" : txtCipherText.Text = Monoalphabetic(txtPlainText.Text, txtKey1.Text, txtKey2.Text)
                    ProgressBar1.Value = 100
                Case "Playfair" : txtCipherText.Text = EncodePlayFair(txtPlainText.Text, txtKey1.Text)
                    ProgressBar1.Value = 100
                Case "Railfence"
                    ' Railfence is fixed at 2 and 2 with both flags False, and Decrypt makes the
                    ' identical call.
                    txtCipherText.Text = Transposition(txtPlainText.Text, 2, 2, False, False)
                    ProgressBar1.Value = 100
                Case "Straddling Checkerboard" : txtCipherText.Text = EncodeCheckerBoard(txtPlainText.Text, txtKey1.Text) : ProgressBar1.Value = 100
                Case "Straddling Checkerboard with Double Columnar"
                    txtCipherText.Text = EncodeCheckAndColumnar(txtPlainText.Text, txtKey1.Text, txtKey2.Text, txtKey3.Text)
                    ProgressBar1.Value = 100
                ' Key1 and Key2 must be whole numbers for CInt; the last argument is True here and
                ' False in Decrypt, which is the only difference between the two directions.
                Case "Transposition" : txtCipherText.Text = Transposition(txtPlainText.Text, CInt(txtKey1.Text), CInt(txtKey2.Text), False, True) : ProgressBar1.Value = 100
                Case "Vigenére" : txtCipherText.Text = EncodeVigenere(txtPlainText.Text, txtKey1.Text) : ProgressBar1.Value = 100
            End Select
            If frmOptions.chkNotify.Checked Then MsgBox("Encryption completed with " + cboAlgorithm.Text)
            ProgressBar1.Value = 0
        Catch ex As Exception
            MsgBox(ex.Message)
            ProgressBar1.Value = 0
        End Try
    End Sub

    Private Sub btnEncipher_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncipher.Click
        encrypter()
    End Sub

    ''' <summary>
    ''' Uses the same word rule as the cipher count, shown beside the plain text box.
    ''' </summary>
    Public Sub UpdateDispayPlaintext()
        lblInputWord.Text = CountWords(txtPlainText.Text) & " words"
    End Sub

    ''' <summary>
    ''' Mirrors encrypter in the other direction: it reads txtCipherText and writes txtPlainText,
    ''' with the same progress steps, completion message and error handling. It reloads the IV and
    ''' salt from Key2 and Key3 but leaves CipherMethod as encrypter last set it. Most branches call
    ''' the inverse routine with the same keys; Monoalphabetic swaps its keys and Transposition
    ''' flips its last flag.
    ''' </summary>
    Public Sub Decrypt()
        Try
            ProgressBar1.Value = 10
            encrypt.InitializationVector = txtKey2.Text
            ProgressBar1.Value = 20
            encrypt.Salt = txtKey3.Text
            ProgressBar1.Value = 30
            Select Case cboAlgorithm.Text
                Case "Triple-DES"
                        txtPlainText.Text = encrypt.DecryptString(EncryptionProvider.TripleDESProvider, txtKey1.Text, txtCipherText.Text)
                        ProgressBar1.Value = 100
                Case "AES"
                        txtPlainText.Text = StringDecryptRijndael(txtCipherText.Text, txtKey1.Text, txtKey3.Text, "SHA1", 2, txtKey2.Text, 256)
                        ProgressBar1.Value = 100
                Case "Rijndael"
                        txtPlainText.Text = encrypt.DecryptString(EncryptionProvider.RijndaelProvider, txtKey1.Text, txtCipherText.Text)
                        ProgressBar1.Value = 100
                Case "RijndaelManaged"
                    ' The nested Try limits a failure here, such as text that is not Base64 or a
                    ' wrong key, to one message; the bar still reaches 100 and the completion
                    ' message can still show.
                    Try
                        'Prepare the key (convert the secret string to a byte array using a hash)
                        Dim ByteVar As Byte()
                        Dim raijndael As New RijndaelManaged()
                        ' Text from RijndaelManaged() decrypts only when Hasher gives the same 16
                        ' bytes as the MD5 hash used there, with ECB set to match.
                        raijndael.Key = Hasher.ComputeHash(System.Text.Encoding.ASCII.GetBytes(txtKey1.Text))
                        raijndael.Mode = CipherMode.ECB
                        Dim crypto As ICryptoTransform = raijndael.CreateDecryptor()
                        ' FromBase64String throws FormatException on text that is not valid
                        ' Base64.
                        ByteVar = System.Convert.FromBase64String(txtCipherText.Text)

                        ' TransformFinalBlock removes the padding; a wrong key usually fails here
                        ' with a padding error.
                        txtPlainText.Text = Encoding.UTF8.GetString(crypto.TransformFinalBlock(ByteVar, 0, ByteVar.Length))
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    ProgressBar1.Value = 100
                Case "Blowfish"
                        txtPlainText.Text = encrypt.DecryptString(EncryptionProvider.BlowfishProvider, txtKey1.Text, txtCipherText.Text)
                        ProgressBar1.Value = 100
                Case "DES"
                        txtPlainText.Text = encrypt.DecryptString(EncryptionProvider.DESProvider, txtKey1.Text, txtCipherText.Text)
                        ProgressBar1.Value = 100
                Case "RC2"
                        txtPlainText.Text = encrypt.DecryptString(EncryptionProvider.RC2Provider, txtKey1.Text, txtCipherText.Text)
                        ProgressBar1.Value = 100
                Case "Twofish"
                        txtPlainText.Text = encrypt.DecryptString(EncryptionProvider.TwofishProvider, txtKey1.Text, txtCipherText.Text)
                        ProgressBar1.Value = 100
                Case "ADFGVX Cipher" : txtPlainText.Text = DecodeADFGVX(txtCipherText.Text, txtKey1.Text, txtKey2.Text) : ProgressBar1.Value = 100
                Case "Ceasar Shift" : txtPlainText.Text = DecodeCeasar(txtCipherText.Text, txtKey1.Text) : ProgressBar1.Value = 100
                Case "Columnar Transposition" : txtPlainText.Text = DecodeColumnar(txtCipherText.Text, txtKey1.Text) : ProgressBar1.Value = 100
                Case "Dictionary Encryption"
                        ' Only the cipher text is passed, with no dictionary path as on the
                        ' encrypt side.
                        txtPlainText.Text = DictionaryCipher.decryptString(txtCipherText.Text)
                        ProgressBar1.Value = 100
                Case "Double Columnar Transposition" : txtPlainText.Text = DecodeDoubleColumnar(txtCipherText.Text, txtKey1.Text, txtKey2.Text) : ProgressBar1.Value = 100
                ' Key2 comes first and Key1 second, the reverse of encrypter, so one routine
                ' serves both directions.
                Case "Monoalphabetic" : txtPlainText.Text = Monoalphabetic(txtCipherText.Text, txtKey2.Text, txtKey1.Text) : ProgressBar1.Value = 100
                Case "Playfair" : txtPlainText.Text = DecodePlayFair(txtCipherText.Text, txtKey1.Text) : ProgressBar1.Value = 100
                Case "Railfence" : txtPlainText.Text = Transposition(txtCipherText.Text, 2, 2, False, False) : ProgressBar1.Value = 100
                Case "Straddling Checkerboard" : txtPlainText.Text = DecodeCheckerBoard(txtCipherText.Text, txtKey1.Text) : ProgressBar1.Value = 100
                Case "Straddling Checkerboard with Double Columnar" : txtPlainText.Text = DecodeCheckAndColumnar(txtCipherText.Text, txtKey1.Text, txtKey2.Text, txtKey3.Text) : ProgressBar1.Value = 100
                Case "Transposition" : txtPlainText.Text = Transposition(txtCipherText.Text, CInt(txtKey1.Text), CInt(txtKey2.Text), False, False) : ProgressBar1.Value = 100
                Case "Vigenére" : txtPlainText.Text = DecodeVigenere(txtCipherText.Text, txtKey1.Text) : ProgressBar1.Value = 100
            End Select
            If frmOptions.chkNotify.Checked Then MsgBox("Decryption completed with " + cboAlgorithm.Text)
            ProgressBar1.Value = 0
        Catch ex As Exception
            MsgBox(ex.Message)
            ProgressBar1.Value = 0
        End Try
    End Sub

    Private Sub btnDecipher_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecipher.Click
        Decrypt()
    End Sub

    ''' <summary>
    ''' After a Yes, clears the text and key boxes; clearing fires the TextChanged handlers, so the
    ''' logged copies are emptied too unless logging is off.
    ''' </summary>
    Private Sub NewToolmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolmnu.Click
        If MessageBox.Show("Are you sure? This will erase all text.", "Code Master 2", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            txtCipherText.Clear()
            txtPlainText.Clear()
            txtKey1.Clear()
            txtKey2.Clear()
            txtKey3.Clear()
            txtPlainText.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saves the plain text box to a file, defaulting to the FileName last opened or saved; False
    ''' makes StreamWriter overwrite instead of append.
    ''' </summary>
    Private Sub PlainTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlainTextToolStripMenuItem.Click
        With SaveFileDialog1
            .DefaultExt = "txt"
            .FileName = FileName
            .Filter = "Text File(*.txt)|*.txt|All Files(*.*)|*.*"
            .FilterIndex = 1
        End With

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FileName = SaveFileDialog1.FileName
            Dim plain As IO.StreamWriter
            Try
                plain = New IO.StreamWriter(FileName, False)
                ' The inner Finally closes the writer even if Write fails; the outer Catch also
                ' covers a failure to create it, such as a locked file.
                Try
                    plain.Write(txtPlainText.Text)
                Finally
                    plain.Close()
                End Try
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            plain = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Works like the plain text save but writes txtCipherText; both share FileName, so a name
    ''' chosen here becomes the default for the other.
    ''' </summary>
    Private Sub CipherTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CipherTextToolStripMenuItem.Click
        With SaveFileDialog1
            .DefaultExt = "txt"
            .FileName = FileName
            .Filter = "Text File(*.txt)|*.txt|All Files(*.*)|*.*"
            .FilterIndex = 1
        End With

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FileName = SaveFileDialog1.FileName
            Dim cipher As IO.StreamWriter
            Try
                cipher = New IO.StreamWriter(FileName, False)
                Try
                    cipher.Write(txtCipherText.Text)
                Finally
                    cipher.Close()
                End Try
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            cipher = Nothing
        End If
    End Sub

    Private Sub Exitmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exitmnu.Click
        ' Application.Exit closes every open form and ends the message loop.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Loads a chosen text file into the plain text box, sets the title to "name.txt - Code Master
    ''' 2" and keeps the path in FileName for the next save.
    ''' </summary>
    Private Sub plaintextmnu_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plaintextmnu.Click
        With OpenFileDialog1
            .Filter = "Text File(*.txt)|*.txt|All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = ""
            .FileName = ""
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Text = OpenFileDialog1.SafeFileName & " " & "-" & " " & "Code Master 2"
            FileName = OpenFileDialog1.FileName
            Dim plain As IO.StreamReader
            plain = New IO.StreamReader(FileName)
            ' ReadToEnd loads the whole file, and the assignment fires txtPlainText_TextChanged,
            ' which refreshes the counts and the log.
            txtPlainText.Text = plain.ReadToEnd()
            plain.Close()
            plain = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Works like the plain text open but fills the cipher text box.
    ''' </summary>
    Private Sub ciphertextmnu_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ciphertextmnu.Click
        With OpenFileDialog1
            .Filter = "Text File(*.txt)|*.txt|All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = ""
            .FileName = ""
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Text = OpenFileDialog1.SafeFileName & " " & "-" & " " & "Code Master 2"
            FileName = OpenFileDialog1.FileName
            Dim cipher As IO.StreamReader
            cipher = New IO.StreamReader(FileName)
            txtCipherText.Text = cipher.ReadToEnd()
            cipher.Close()
            cipher = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The status bar hint stays until another hover replaces it.
    ''' </summary>
    Private Sub txtPlainText_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlainText.MouseHover
        lblInformationStrip.Text = "This is were you type in your message and press the encrypt button to encrypt the message"
    End Sub

    ''' <summary>
    ''' Runs on every edit, including those made by Decrypt and the file menu. It refreshes the
    ''' character and word counts, then, unless chkDisableLog is checked, writes the full text to
    ''' log\plaintext.txt beside the executable. Any failure ends in a message box.
    ''' </summary>
    Private Sub txtPlainText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlainText.TextChanged
        Try
            lblInputCount.Text = CountCharacters(txtPlainText.Text) & " characters"
            UpdateDispayPlaintext()
            If frmOptions.chkDisableLog.Checked Then
            Else
                ' False means overwrite, so the file always holds only the latest text.
                My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\log\" & "plaintext.txt", txtPlainText.Text, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtCipherText_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCipherText.MouseHover
        lblInformationStrip.Text = "This is were the encrypted message will appear"
    End Sub

    ''' <summary>
    ''' Works like the plain text handler for log\ciphertext.txt, except that the counts update
    ''' outside the Try, so only the file write is guarded.
    ''' </summary>
    Private Sub txtCipherText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCipherText.TextChanged
        lblOutputCount.Text = CountCharacters(txtCipherText.Text) & " characters"
        UpdateDispayCipherText()
        Try
            If frmOptions.chkDisableLog.Checked Then
            Else
                My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\log\" & "ciphertext.txt", txtCipherText.Text, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the box's CharacterCasing; the Normal handlers below turn it off again.
    ''' </summary>
    Private Sub mnuUpperPlain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtPlainText.CharacterCasing = CharacterCasing.Upper
    End Sub

    Private Sub mnuLowerPlain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtPlainText.CharacterCasing = CharacterCasing.Lower
    End Sub

    Private Sub mnuLowerCipher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtCipherText.CharacterCasing = CharacterCasing.Lower
    End Sub

    Private Sub mnuUpperCipher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtCipherText.CharacterCasing = CharacterCasing.Upper
    End Sub

    ''' <summary>
    ''' Shows the log window modally, so the main form waits until it closes.
    ''' </summary>
    Private Sub LogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogToolStripMenuItem.Click
        frmLog.ShowDialog()
    End Sub

    Private Sub NormalToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtCipherText.CharacterCasing = CharacterCasing.Normal
    End Sub

    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtPlainText.CharacterCasing = CharacterCasing.Normal
    End Sub

    ''' <summary>
    ''' Shows Key1 in a message box; this works even while the box is hidden, since hiding leaves
    ''' the text in place.
    ''' </summary>
    Private Sub readkey1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles readkey1.Click
        MsgBox(txtKey1.Text)
    End Sub

    Private Sub readkey2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles readkey2.Click
        MsgBox(txtKey2.Text)
    End Sub

    Private Sub conExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Clicking the algorithm caption shows the tray icon only when both text boxes hold two exact
    ''' phrases; that icon carries the context menu with the key and layout items. Option Compare
    ''' Text makes the match ignore case. Any other content hides the icon again.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        If txtPlainText.Text = "please unlock developer cheats" And txtCipherText.Text = "Peace through power! This is the motto of the Brotherhood of NOD" Then
            NotifyIcon.Visible = True
        Else
            NotifyIcon.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Moves the button to the bottom of Frame1's z-order, so overlapping controls draw over it.
    ''' </summary>
    Private Sub DecipherToBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecipherToBack.Click
        btnDecipher.SendToBack()
    End Sub

    Private Sub EncipherToBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncipherToBack.Click
        btnEncipher.SendToBack()
    End Sub

    ''' <summary>
    ''' Label3 is the "Select Algorithm" caption that also switches the tray icon.
    ''' </summary>
    Private Sub SendInstructionsToBackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendInstructionsToBackToolStripMenuItem.Click
        Label3.SendToBack()
    End Sub

    ''' <summary>
    ''' Hiding keeps the text, so encrypter and Decrypt still use Key1.
    ''' </summary>
    Private Sub HideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        txtKey1.Visible = False
    End Sub

    Private Sub HideKey2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideKey2ToolStripMenuItem.Click
        txtKey2.Visible = False
    End Sub

    Private Sub ShowKey1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowKey1ToolStripMenuItem.Click
        txtKey1.Visible = True
    End Sub

    Private Sub ShowKey2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowKey2ToolStripMenuItem.Click
        txtKey2.Visible = True
    End Sub

    ''' <summary>
    ''' Hands the help address to the shell, which opens it with the handler it has for that kind of
    ''' address.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        Process.Start("www.support.example/projects/codemaster2/support/")
    End Sub

    ''' <summary>
    ''' For positive input, returns 1 followed by the prime factors in ascending order, repeats
    ''' kept; for 0 it returns an empty list. For 18: 1 and 2 are added, leaving 9; trial division
    ''' by 3 adds 3 twice, leaving 1; 5 squared exceeds 1, so the loop ends and the final check
    ''' keeps the leftover 1 out, giving {1, 2, 3, 3}. For 12 the leftover is 3, which is added: {1,
    ''' 2, 2, 3}.
    ''' </summary>
    Function Factorization(ByVal number As Long) As List(Of Long)
        Dim result = New List(Of Long)()

        ' Remove all factors that are powers of two.
        If number = 0 Then
            Return result
        Else
            result.Add(1)
            While number Mod 2 = 0
                result.Add(2)
                ' /= on a Long divides as Double and converts back; the division is exact because
                ' Mod just returned 0.
                number /= 2
            End While

            ' Remove all factors that equal three or more, and are odd.
            Dim max As Long = 3
            ' Trial division stops once max squared passes what is left, since any remaining value
            ' above 1 must then be prime.
            While max * max <= number
                While number Mod max = 0
                    result.Add(max)
                    number /= max
                End While
                max += 2
            End While
            ' number is now 1 or a prime larger than every divisor tried; 1 is already first in
            ' the list, so only a prime gets added.
            If Not result.Contains(number) Then result.Add(number)

        End If
        Return result
    End Function

    ''' <summary>
    ''' Guesses a two-row key: Key1 becomes half the cipher length rounded down and Key2 becomes 2,
    ''' then it decrypts with the same call as the Transposition case. For 11 characters, Key1 is
    ''' set to 5.
    ''' </summary>
    Private Sub TranpositionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("This only cracks simple tranposition messages cracking...")
        ' Integer division gives a whole number that is stored as text, then parsed back by CInt
        ' below.
        Dim col As String = txtCipherText.Text.Length \ 2
        txtKey2.Text = 2
        txtKey1.Text = col
        txtPlainText.Text = Transposition(txtCipherText.Text, CInt(txtKey1.Text), CInt(txtKey2.Text), False, False)
    End Sub

End Class
