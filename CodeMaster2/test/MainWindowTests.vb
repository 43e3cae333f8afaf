Imports Code_Master_2
Imports App = Code_Master_2.My.MyProject

''' <summary>The main window's own jobs: key boxes, files, drag and drop, counts, options, tray menu.</summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Labels are joined with "|", so an empty label shows as nothing between bars. Each digit of
    ''' the visibility string is 1 for a visible key box and 0 for a hidden one, in order. Only
    ''' Dictionary Encryption shows the dictionary box.
    ''' </summary>
    <Theory>
    <InlineData("AES", "Password|Initialization Vector|Salt Value", "111", False)>
    <InlineData("Dictionary Encryption", "Select Dictionary||", "000", True)>
    <InlineData("Railfence", "No Key For Railfence||", "000", False)>
    <InlineData("Transposition", "Rows|Columns|", "110", False)>
    Sub ChoosingAnAlgorithmRelabelsAndShowsTheKeyBoxes(algorithm As String, labels As String, shown As String, dictionary As Boolean)
        UI.Run(Sub()
                   Dim main = UI.Start()
                   ' Selecting Ceasar Shift first guarantees a real change of selection, so the
                   ' handler runs for the algorithm under test.
                   main.cboAlgorithm.SelectedItem = "Ceasar Shift"
                   main.cboAlgorithm.SelectedItem = algorithm
                   Assert.Equal(labels, String.Join("|", main.lbl1.Text, main.lbl2.Text, main.lbl3.Text))
                   Assert.Equal(shown, String.Join("", {main.txtKey1, main.txtKey2, main.txtKey3}.Select(Function(b) If(b.Visible, "1", "0"))))
                   Assert.Equal(dictionary, main.cboDictionary.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub NewAsksBeforeItErasesAllText()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   main.txtPlainText.Text = "plain"
                   main.txtCipherText.Text = "cipher"
                   main.txtKey1.Text = "key"
                   ' Answering No to the single question keeps every box as it was.
                   Assert.Single(UI.Answering(Sub() main.NewToolmnu.PerformClick(), DialogResult.No))
                   Assert.Equal("plain", main.txtPlainText.Text)
                   ' Answering Yes clears the plain, cipher and first two key boxes.
                   Assert.Single(UI.Answering(Sub() main.NewToolmnu.PerformClick(), DialogResult.Yes))
                   Assert.Equal("", main.txtPlainText.Text & main.txtCipherText.Text & main.txtKey1.Text & main.txtKey2.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SavedTextOpensInTheOtherBox()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   ' The file is deleted first, so an earlier run can't satisfy the read-back.
                   Dim saved = UI.Beside("saved.txt")
                   File.Delete(saved)
                   main.txtPlainText.Text = "plain text" & vbCrLf & "to save"
                   ' Saving the plain text writes it to the file exactly, CRLF included.
                   UI.Answering(Sub() main.PlainTextToolStripMenuItem.PerformClick(), path:=saved)
                   Assert.Equal(main.txtPlainText.Text, File.ReadAllText(saved))
                   ' Opening a file into the cipher box loads the text there and puts the file
                   ' name before " - Code Master 2" in the window title.
                   UI.Answering(Sub() main.ciphertextmnu.PerformClick(), path:=saved)
                   Assert.Equal(main.txtPlainText.Text, main.txtCipherText.Text)
                   Assert.Equal("saved.txt - Code Master 2", main.Text)

                   main.txtCipherText.Text = "cipher text"
                   ' The same check in the other direction: cipher box to file, then file into the
                   ' plain box.
                   UI.Answering(Sub() main.CipherTextToolStripMenuItem.PerformClick(), path:=saved)
                   Assert.Equal("cipher text", File.ReadAllText(saved))
                   UI.Answering(Sub() main.plaintextmnu.PerformClick(), path:=saved)
                   Assert.Equal("cipher text", main.txtPlainText.Text)

                   main.txtPlainText.Text = "unchanged"
                   ' With no path given the dialog isn't answered with a file, and the box keeps
                   ' its text.
                   UI.Answering(Sub() main.plaintextmnu.PerformClick())
                   Assert.Equal("unchanged", main.txtPlainText.Text)
                   ' A file that can't be written is reported, and the text stays.
                   Assert.Contains("/proc/saved.txt", Assert.Single(UI.Answering(Sub() main.PlainTextToolStripMenuItem.PerformClick(), path:="/proc/saved.txt")))
                   Assert.Equal("unchanged", main.txtPlainText.Text)
                   File.Delete(saved)
               End Sub)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Sub DroppedFileLoadsAndWithTheOptionEncryptsOrDecrypts(dragAndDrop As Boolean)
        UI.Run(Sub()
                   ' With the drag-and-drop option on, a dropped file is also encrypted or
                   ' decrypted. The Ceasar key D shifts A to D, so "ABC" encrypts to "DEF" and
                   ' "GHI" decrypts to "DEF". With the option off, only the box the file lands on
                   ' changes.
                   Dim main = UI.Start()
                   App.Forms.frmOptions.chkDragDrop.Checked = dragAndDrop
                   ' Encrypting empty text only selects the algorithm and key; the cipher box
                   ' stays empty, as the off case expects below.
                   EncryptionTests.Encrypt(main, "Ceasar Shift", "", "D")
                   Dim dropped = UI.Beside("dropped.txt")
                   File.WriteAllText(dropped, "ABC")
                   Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {dropped}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
                   UI.Raise(main.txtPlainText, "OnDragDrop", drop)
                   Assert.Equal("ABC", main.txtPlainText.Text)
                   Assert.Equal(If(dragAndDrop, "DEF", ""), main.txtCipherText.Text)

                   File.WriteAllText(dropped, "GHI")
                   UI.Raise(main.txtCipherText, "OnDragDrop", drop)
                   Assert.Equal("GHI", main.txtCipherText.Text)
                   Assert.Equal(If(dragAndDrop, "DEF", "ABC"), main.txtPlainText.Text)
                   File.Delete(dropped)
               End Sub)
    End Sub

    <Fact>
    Sub CountsAndViewOptionsShowOnTheMainWindow()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   Dim options = App.Forms.frmOptions
                   ' "three short words" is 5+1+5+1+5 = 17 characters and 3 words. The counts are
                   ' kept up to date even while their labels are hidden.
                   main.txtPlainText.Text = "three short words"
                   main.txtCipherText.Text = ""
                   Assert.Equal("17 characters", main.lblInputCount.Text)
                   Assert.Equal("3 words", main.lblInputWord.Text)
                   Assert.Equal("0 characters", main.lblOutputCount.Text)
                   Assert.Equal("0 words", main.lblOutputWord.Text)
                   Assert.False(main.lblInputCount.Visible Or main.lblOutputWord.Visible)
                   options.chkCountChar.Checked = True
                   options.chkCountWord.Checked = True
                   Assert.True(main.lblInputCount.Visible And main.lblOutputCount.Visible And main.lblInputWord.Visible And main.lblOutputWord.Visible)

                   options.chkViewStatus.Checked = False
                   Assert.False(main.StatusBar.Visible)
                   ' RadioButton3 stays checked after RadioButton4 is checked, so the two set the
                   ' plain and cipher boxes' casing separately.
                   options.RadioButton3.Checked = True
                   options.RadioButton4.Checked = True
                   Assert.True(options.RadioButton3.Checked)
                   Assert.Equal(CharacterCasing.Upper, main.txtPlainText.CharacterCasing)
                   Assert.Equal(CharacterCasing.Lower, main.txtCipherText.CharacterCasing)
                   options.chkPlainPassword.Checked = True
                   Assert.Equal("*"c, main.txtPlainText.PasswordChar)
                   options.chkPlainPassword.Checked = False
                   ' ChrW(0) as PasswordChar means the text is shown unmasked again.
                   Assert.Equal(ChrW(0), main.txtPlainText.PasswordChar)
               End Sub)
    End Sub

    <Fact>
    Sub WordWrapOptionTurnsWrappingOffAndOn()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   App.Forms.frmOptions.chkWordWrap.Checked = False
                   Assert.False(main.txtPlainText.WordWrap Or main.txtCipherText.WordWrap)
                   App.Forms.frmOptions.chkWordWrap.Checked = True
                   Assert.True(main.txtPlainText.WordWrap And main.txtCipherText.WordWrap)
               End Sub)
    End Sub

    <Fact>
    Sub HoverShowsAHintInTheStatusBar()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   UI.Raise(main.btnEncipher, "OnMouseHover", EventArgs.Empty)
                   Assert.Equal("That button encrypts your message", main.lblInformationStrip.Text)
                   UI.Raise(main.txtCipherText, "OnMouseHover", EventArgs.Empty)
                   Assert.Equal("This is were the encrypted message will appear", main.lblInformationStrip.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Clicking Label3 shows the tray icon only while the plain and cipher boxes hold these two
    ''' exact phrases. The tray menu then hides and shows key boxes, sends controls to the back,
    ''' reads keys out in a box and opens frmSecurity.
    ''' </summary>
    <Fact>
    Sub TrayMenuAppearsAfterTheUnlockPhraseAndWorks()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   UI.Raise(main.Label3, "OnClick", EventArgs.Empty)
                   Assert.False(main.NotifyIcon.Visible)
                   main.txtPlainText.Text = "please unlock developer cheats"
                   main.txtCipherText.Text = "Peace through power! This is the motto of the Brotherhood of NOD"
                   UI.Raise(main.Label3, "OnClick", EventArgs.Empty)
                   Assert.True(main.NotifyIcon.Visible)

                   main.HideToolStripMenuItem.PerformClick()
                   main.HideKey2ToolStripMenuItem.PerformClick()
                   Assert.False(main.txtKey1.Visible Or main.txtKey2.Visible)
                   main.ShowKey1ToolStripMenuItem.PerformClick()
                   main.ShowKey2ToolStripMenuItem.PerformClick()
                   Assert.True(main.txtKey1.Visible And main.txtKey2.Visible)

                   main.DecipherToBack.PerformClick()
                   ' "To back" moves the control to the last index of Frame1's controls, the back
                   ' of the drawing order.
                   Assert.Equal(main.Frame1.Controls.Count - 1, main.Frame1.Controls.GetChildIndex(main.btnDecipher))
                   main.EncipherToBack.PerformClick()
                   Assert.Equal(main.Frame1.Controls.Count - 1, main.Frame1.Controls.GetChildIndex(main.btnEncipher))
                   main.SendInstructionsToBackToolStripMenuItem.PerformClick()
                   Assert.Equal(main.Frame1.Controls.Count - 1, main.Frame1.Controls.GetChildIndex(main.Label3))

                   main.txtKey1.Text = "first key"
                   main.txtKey2.Text = "second key"
                   ' Each read item shows exactly one box containing that key's text.
                   Assert.Equal({"first key"}, UI.Answering(Sub() main.readkey1.PerformClick()))
                   Assert.Equal({"second key"}, UI.Answering(Sub() main.readkey2.PerformClick()))
                   main.ShowSecurityToolStripMenuItem.PerformClick()
                   Assert.True(App.Forms.frmSecurity.Visible)
               End Sub)
    End Sub

End Class
