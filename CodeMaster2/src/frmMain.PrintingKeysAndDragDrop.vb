' Prints text, makes random keys, shows hover help and loads dropped files for the main form.
' PrintString places the text in the shared objStreamToPrint reader and picks objPrintFont. It
' then runs a PrintDocument, whose PrintPage handler pulls lines from that reader page by page
' until it is empty. Both key-generation menu items choose between encrypt.GenerateKey, RndWord
' and NextSecureInt according to which radio button is checked on frmOptions. RndWord draws its
' characters through NextSecureInt. The drag-and-drop handlers replace a text box's contents with
' a dropped file, then call encrypter or Decrypt when frmOptions.chkDragDrop is checked.
Option Compare Text
Imports EncyptionLibrary
Imports KellermanSoftware.NetEncryptionLibrary
Imports KellermanSoftware.NetEncryptionLibrary.Hash
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Printing Area"

    ''' <summary>
    ''' Handles PrintPage, which fires once per page while HasMorePages stays True. Each call
    ''' resumes reading objStreamToPrint where the last page stopped, so the reader must not be
    ''' reset between pages.
    ''' </summary>
    Private Sub ObjPrintDocument_PrintPage( _
    ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' The PrintPage event is raised for each page to be printed. 
        Dim intCount As Integer  ' The number of lines printed. 
        Dim fltYPos As Single    ' The y-coordinate of the line. 
        Dim fltLinesPerPage As Single = 0    ' The number of lines per print page. 
        Dim fltTopPos As Single    ' The y-coordinate of the top of the print page. 
        Dim fltLeftPos As Single   ' The x-coordinate of the left side of the print page. 

        intCount = 0
        fltLeftPos = e.MarginBounds.Left
        fltTopPos = e.MarginBounds.Top
        ' The line count is a Single, not truncated. For example, a margin height of 900 with a
        ' font height of 18 allows 50 lines, so intCount runs from 0 to 49.
        fltLinesPerPage = e.MarginBounds.Height / objPrintFont.GetHeight(e.Graphics)

        ' ReadLine returns Nothing once the text is used up. For empty text the loop never runs,
        ' Peek returns -1, and a single blank page is printed.
        Dim strLine As String = objStreamToPrint.ReadLine()
        While intCount < fltLinesPerPage And Not strLine Is Nothing
            ' Calculate the y-coordinate, and draw the line. 
            fltYPos = fltTopPos + (intCount * objPrintFont.GetHeight(e.Graphics))
            e.Graphics.DrawString(strLine, objPrintFont, Brushes.Black, _
            fltLeftPos, fltYPos, New StringFormat)

            intCount = intCount + 1
            ' Increment the number of lines printed. 
            If intCount < fltLinesPerPage Then
                strLine = objStreamToPrint.ReadLine()
            End If
        End While
        ' Another page follows while the stream holds more lines.
        e.HasMorePages = objStreamToPrint.Peek() <> -1

    End Sub

    ' Prints text on the default printer, with the page's left, right, top and bottom margins.
    Private Sub PrintString(ByVal text As String, ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
        ' The text is encoded as UTF-8 into a MemoryStream and wrapped in a reader held in a
        ' form-level field. This lets ObjPrintDocument_PrintPage, which only receives event
        ' arguments, read the text. The field must be set before document.Print is called.
        objStreamToPrint = New StreamReader(New MemoryStream(Encoding.UTF8.GetBytes(text)))
        ' With Option Compare Text this equality ignores case. The plaintext box's font is used
        ' whenever the text matches txtPlainText.Text; any other text gets the ciphertext box's
        ' font.
        objPrintFont = If(text = txtPlainText.Text, txtPlainText.Font, txtCipherText.Font)
        Using document As New System.Drawing.Printing.PrintDocument
            AddHandler document.PrintPage, AddressOf ObjPrintDocument_PrintPage
            ' The Margins constructor takes left, right, top and bottom in hundredths of an inch.
            ' The callers' values 10, 10, 5, 5 give 0.1 inch at the sides and 0.05 inch at top and
            ' bottom.
            document.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(left, right, top, bottom)
            document.Print()
        End Using
        ' Print returns after every page has been raised, so the reader is only closed once all
        ' PrintPage calls have finished with it.
        objStreamToPrint.Close()
    End Sub
#End Region

    ''' <summary>
    ''' One shared generator serves every call to NextSecureInt, and so every number and RndWord
    ''' character made here.
    ''' </summary>
    Private Shared ReadOnly keyRandom As System.Security.Cryptography.RandomNumberGenerator = _
        System.Security.Cryptography.RandomNumberGenerator.Create()

    ' Returns a cryptographically random integer from minValue up to, but not including, maxValue.
    Friend Shared Function NextSecureInt(ByVal minValue As Integer, ByVal maxValue As Integer) As Integer
        ' The range is computed as a Long so that maxValue minus minValue cannot overflow Integer.
        ' If the range is zero or negative, minValue comes back unchanged.
        Dim range As Long = CLng(maxValue) - CLng(minValue)
        If range <= 0 Then Return minValue
        ' An upper bound of 3 gives four bytes, which are read as one unsigned 32-bit value from 0
        ' to 4294967295.
        Dim buffer(3) As Byte
        ' The limit is the largest multiple of range that is no more than 2^32. Values at or above
        ' it are drawn again, so each remainder is equally likely. For range 10, 2^32 mod 10 is 6,
        ' so only 4294967290 through 4294967295 are rejected.
        Dim limit As Long = 4294967296L - (4294967296L Mod range)
        Dim value As Long
        Do
            keyRandom.GetBytes(buffer)
            value = BitConverter.ToUInt32(buffer, 0)
        Loop While value >= limit
        ' For the calls below, NextSecureInt(1, 999999999) has a range of 999999998, giving
        ' results from 1 to 999999998. Its limit is 3999999992, so about 6.9 percent of draws are
        ' repeated.
        Return CInt(minValue + (value Mod range))
    End Function

    Private Sub RandToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles RandToolStripMenuItem.Click
        frmRandomNumberGenerator.ShowDialog()
    End Sub
    Private Sub OptionsToolStripMenuItem1_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles OptionsToolStripMenuItem1.Click
        frmOptions.ShowDialog()
    End Sub
    Private Sub GenerateRandomKeysToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                          ByVal e As System.EventArgs) _
                                                          Handles GenerateRandomKeysToolStripMenuItem.Click

        ' The first checked radio button on frmOptions decides the mode. If none of the three is
        ' checked, all three key boxes are left as they were.
        If frmOptions.rdoASC.Checked = True Then
            txtKey1.Text = encrypt.GenerateKey
            txtKey2.Text = encrypt.GenerateKey
            txtKey3.Text = encrypt.GenerateKey

        ElseIf frmOptions.rdoString.Checked = True Then
            txtKey1.Text = RndWord(Convert.ToInt32(frmOptions.passwordLength.Value))
            txtKey2.Text = RndWord(Convert.ToInt32(frmOptions.passwordLength.Value))
            txtKey3.Text = RndWord(Convert.ToInt32(frmOptions.passwordLength.Value))

        ElseIf frmOptions.rdoRndNum.Checked = True Then
            Dim RandNum As Integer
            RandNum = NextSecureInt(1, 999999999)
            ' The Integer is implicitly converted to its decimal string when it is assigned to
            ' Text.
            txtKey1.Text = RandNum
            RandNum = NextSecureInt(1, 999999999)
            txtKey2.Text = RandNum
            RandNum = NextSecureInt(1, 999999999)
            txtKey3.Text = RandNum
        End If
    End Sub
    ''' <summary>
    ''' The function name serves as the accumulator and starts as Nothing. Concatenating Nothing
    ''' with a string yields the string, so a WordLength of 0 or less returns Nothing, since the
    ''' loop never runs.
    ''' </summary>
    Public Function RndWord(ByVal WordLength As Integer) As String
        Dim ChCount As Integer
        For ChCount = 1 To WordLength Step 1
            ' Mid is 1-based, hence the +1. With TextBox1 holding "abc", NextSecureInt(0, 3) gives
            ' 0 to 2, which selects positions 1 to 3. An empty TextBox1 makes NextSecureInt return
            ' 0, and Mid then adds an empty string.
            RndWord = RndWord & Mid(frmOptions.TextBox1.Text, NextSecureInt(0, frmOptions.TextBox1.Text.Length) + 1, 1)
        Next ChCount
    End Function
    Private Function RndChar() As String
        ' Int(Rnd() * 62) + 1 gives a position from 1 to 62 using VB's Rnd rather than
        ' NextSecureInt. When the position is past the end of TextBox1's text, Mid returns an
        ' empty string.
        RndChar = Mid(frmOptions.TextBox1.Text, CInt(Int(Rnd() * 62) + 1), 1)
    End Function

#Region "Mouse Hover Events"
    ''' <summary>
    ''' Each MouseHover handler in this region only writes a help sentence for its control into
    ''' lblInformationStrip. The text stays until another hover replaces it.
    ''' </summary>
    Private Sub btnEncipher_MouseHover(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles btnEncipher.MouseHover
        lblInformationStrip.Text = "That button encrypts your message"
    End Sub
    Private Sub btnDecipher_MouseHover(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles btnDecipher.MouseHover
        lblInformationStrip.Text = "that button decrypts your message"
    End Sub
    Private Sub EncryptDecryptFileToolStripMenuItem_MouseHover(ByVal sender As System.Object, _
                                                               ByVal e As System.EventArgs) _
                                                               Handles EncryptDecryptFileToolStripMenuItem.MouseHover
        lblInformationStrip.Text = "That is were you encrypt files"
    End Sub
    Private Sub GenerateRandomKeysToolStripMenuItem_MouseHover(ByVal sender As System.Object, _
                                                               ByVal e As System.EventArgs) _
                                                               Handles GenerateRandomKeysToolStripMenuItem.MouseHover
        lblInformationStrip.Text = "This button generates a random password, to change the password " & _
                                   "lenth click on options and click key generators and change the length"
    End Sub
    Private Sub cboDictionary_MouseHover(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles cboDictionary.MouseHover
        lblInformationStrip.Text = "That is were you select a dictionary to encrypt with the dictionary algorithm"
    End Sub
    Private Sub txtKey1_MouseHover(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles txtKey1.MouseHover
        lblInformationStrip.Text = "This is were you enter a password or key to encrypt a message"
    End Sub
    Private Sub txtKey2_MouseHover(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles txtKey2.MouseHover
        lblInformationStrip.Text = "This is were you encrypt with a second key or Initialization Vector"
    End Sub
    Private Sub txtKey3_MouseHover(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles txtKey3.MouseHover
        lblInformationStrip.Text = "This is were you enter a third key or more likely a Salt Value"
    End Sub
    Private Sub NewToolmnu_MouseHover(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles NewToolmnu.MouseHover
        lblInformationStrip.Text = "Click that button and you will ease all text and keys"
    End Sub
    Private Sub PlaintextToolStripMenuItem2_MouseHover(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) _
                                                       Handles PlaintextToolStripMenuItem2.MouseHover
        lblInformationStrip.Text = "Click this button to print the text in the plaintext textbox"
    End Sub
    Private Sub CiphertextToolStripMenuItem2_MouseHover(ByVal sender As System.Object, _
                                                        ByVal e As System.EventArgs) _
                                                        Handles CiphertextToolStripMenuItem2.MouseHover
        lblInformationStrip.Text = "Click this button to print whatever text is in the ciphertext textbox"
    End Sub
    Private Sub Exitmnu_MouseHover(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles Exitmnu.MouseHover
        lblInformationStrip.Text = "Click this to exit Code Master 2"
    End Sub
    Private Sub PlainTextToolStripMenuItem_MouseHover(ByVal sender As System.Object, _
                                                      ByVal e As System.EventArgs) _
                                                      Handles PlainTextToolStripMenuItem.MouseHover
        lblInformationStrip.Text = "Click this button to save the text in the plaintext textbox to a text file"
    End Sub
    Private Sub CipherTextToolStripMenuItem_MouseHover(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) _
                                                       Handles CipherTextToolStripMenuItem.MouseHover
        lblInformationStrip.Text = "Click this button to save the text in the ciphertext textbox to a text file"
    End Sub
    Private Sub plaintextmnu_MouseHover(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles plaintextmnu.MouseHover
        lblInformationStrip.Text = "Click this button to open a text file and display its contents in the plaintext textbox"
    End Sub
    Private Sub ciphertextmnu_MouseHover(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles ciphertextmnu.MouseHover
        lblInformationStrip.Text = "Click this button to open a text file and display its contents in the ciphertext textbox"
    End Sub
    Private Sub RandToolStripMenuItem_MouseHover(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
                                                 Handles RandToolStripMenuItem.MouseHover
        lblInformationStrip.Text = "This generates a random number"
    End Sub
    Private Sub FileWatcherToolStripMenuItem_MouseHover(ByVal sender As System.Object, _
                                                        ByVal e As System.EventArgs) _
                                                        Handles FileWatcherToolStripMenuItem.MouseHover
        lblInformationStrip.Text = "This applacation watchs a folder and all the files in it for any changes you specify"
    End Sub
    Private Sub LogToolStripMenuItem_MouseHover(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles LogToolStripMenuItem.MouseHover
        lblInformationStrip.Text = "Click this button to view the last thing you wrote to the plaintext textbox " & _
                                   "and the ciphertext textbox"
    End Sub
    Private Sub AnagramCountToolStripMenuItem_MouseHover(ByVal sender As System.Object, _
                                                         ByVal e As System.EventArgs) _
                                                         Handles AnagramCountToolStripMenuItem.MouseHover
        lblInformationStrip.Text = "This button when clicked; counts the characters in the ciphertext and writes it to a text file and then displays it"
    End Sub
    Private Sub ProtectCodeMasterToolStripMenuItem_MouseHover(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) _
                                                       Handles ProtectCodeMasterToolStripMenuItem.MouseHover
        lblInformationStrip.Text = "You can protect Code Master 2 with a password here"
    End Sub
    Private Sub OptionsToolStripMenuItem1_MouseHover(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) _
                                                     Handles OptionsToolStripMenuItem1.MouseHover
        lblInformationStrip.Text = "Click this to change things in Code Master 2"
    End Sub
#End Region
#Region "File Drag and Drop Areas"
    Private Sub txtPlainText_DragDrop(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.DragEventArgs) _
                                      Handles txtPlainText.DragDrop

        ' Only file drops are handled. Other data leaves the text box as it was, but the option
        ' check below still runs.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim fileNames() As String = DirectCast(e.Data.GetData( _
                                            DataFormats.FileDrop), String())

            ' Each existing file overwrites the box in turn, so with several files dropped, only
            ' the last one that exists remains. File.Exists is False for directories, so dropped
            ' folders are skipped.
            For Each Name As String In fileNames
                If File.Exists(Name) Then
                    Using reader As System.IO.TextReader = New System.IO.StreamReader(Name)
                        txtPlainText.Text = reader.ReadToEnd()
                    End Using
                End If
            Next
        End If

        ' This check sits outside the file-drop block, so encrypter runs on whatever the plaintext
        ' box holds, even if no file was loaded.
        If frmOptions.chkDragDrop.Checked = True Then
            encrypter()
        End If

    End Sub
    Private Sub txtPlainText_DragEnter(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.DragEventArgs) _
                                       Handles txtPlainText.DragEnter
        ' Setting the effect to None for anything other than a file list means Windows Forms will
        ' not raise DragDrop for it.
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub txtCipherText_DragDrop(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.DragEventArgs) _
                                       Handles txtCipherText.DragDrop

        ' This mirrors the plaintext handler: the last existing dropped file replaces the
        ' ciphertext box's text.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim fileNames() As String = DirectCast(e.Data.GetData( _
                                            DataFormats.FileDrop), String())

            For Each Name As String In fileNames
                If File.Exists(Name) Then
                    Using reader As System.IO.TextReader = New System.IO.StreamReader(Name)
                        txtCipherText.Text = reader.ReadToEnd()
                    End Using
                End If
            Next
        End If

        ' Decrypt is called whenever the option is checked, whether or not a file was read.
        If frmOptions.chkDragDrop.Checked = True Then
            Decrypt()
        End If

    End Sub
    ''' <summary>
    ''' This accepts the same file-list drops as the plaintext box's DragEnter handler and refuses
    ''' everything else.
    ''' </summary>
    Private Sub txtCipherText_DragEnter(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.DragEventArgs) _
                                        Handles txtCipherText.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
#End Region
    Private Sub CiphertextToolStripMenuItem2_Click(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) _
                                                   Handles CiphertextToolStripMenuItem2.Click
        ' PrintString is only reached when PrinterPresent returns True. Otherwise nothing is
        ' printed and the user gets no message from this handler.
        If PrinterPresent() = False Then ' Abort if no printer is available.
            Exit Sub
        End If

        ' Because the ciphertext text is passed here, PrintString's font choice uses the plaintext
        ' box's font if both boxes hold the same text, ignoring case.
        Call PrintString(txtCipherText.Text, 10, 10, 5, 5)

    End Sub
    Private Sub PlaintextToolStripMenuItem2_Click(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) _
                                                  Handles PlaintextToolStripMenuItem2.Click
        If PrinterPresent() = False Then ' Abort if no printer is available.
            Exit Sub
        End If

        ' This prints with the same small margins as the ciphertext print. PrintString's
        ' comparison with txtPlainText.Text selects the plaintext box's font.
        Call PrintString(txtPlainText.Text, 10, 10, 5, 5)

    End Sub
    Private Sub OfficialWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs)

        ' The site address is handed to the shell through Process.Start, and the shell decides
        ' which program opens it.
        System.Diagnostics.Process.Start("www.cipher-tool.example")

    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles AboutToolStripMenuItem.Click
        ' ShowDialog blocks the main form until the About dialog closes.
        frmAbout.ShowDialog()
    End Sub
    Private Sub GeneratePasswordToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                        ByVal e As System.EventArgs) _
                                                        Handles GeneratePasswordToolStripMenuItem.Click
        ' This uses the same three-way choice as GenerateRandomKeysToolStripMenuItem_Click but
        ' fills only txtKey1. If no radio button is checked, txtKey1 keeps its current text.
        If frmOptions.rdoASC.Checked = True Then
            txtKey1.Text = encrypt.GenerateKey

        ElseIf frmOptions.rdoString.Checked = True Then
            txtKey1.Text = RndWord(Convert.ToInt32(frmOptions.passwordLength.Value))

        ElseIf frmOptions.rdoRndNum.Checked = True Then
            Dim RandNum As Integer
            ' This draws from the same range as the three-key version, 1 to 998999998 inclusive...
            ' more precisely 1 to 999999998, and the Integer becomes its decimal string in the
            ' text box.
            RandNum = NextSecureInt(1, 999999999)
            txtKey1.Text = RandNum
        End If
    End Sub
End Class
