Imports System.Diagnostics
Imports Code_Master_2
Imports App = Code_Master_2.My.MyProject

''' <summary>Tools: Log, Count Ciphertext Characters, File Watcher; File > Print.</summary>
Public Class ToolTests

    <Fact>
    Sub TypedTextShowsInTheLogUnlessTheLogIsDisabled()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   main.txtPlainText.Text = "typed plaintext"
                   main.txtCipherText.Text = "typed ciphertext"
                   Dim log = App.Forms.frmLog
                   log.Show()
                   log.btnRefresh.PerformClick()
                   ' Refresh should copy the main window's current plaintext and ciphertext into
                   ' the log's boxes.
                   Assert.Equal("typed plaintext", log.txtplaintextlog.Text)
                   Assert.Equal("typed ciphertext", log.txtciphertextlog.Text)

                   ' Once the log is disabled, later edits must not reach the log, so the boxes
                   ' keep the earlier text.
                   App.Forms.frmOptions.chkDisableLog.Checked = True
                   main.txtPlainText.Text = "not logged"
                   main.txtCipherText.Text = "not logged"
                   log.btnRefresh.PerformClick()
                   Assert.Equal("typed plaintext", log.txtplaintextlog.Text)
                   Assert.Equal("typed ciphertext", log.txtciphertextlog.Text)
               End Sub)
    End Sub

    <Fact>
    Sub CountCiphertextCharactersAppendsAnEntry()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   ' Two clicks check that each one appends a new entry and does not overwrite the
                   ' file; "second text" counts its space, giving 11 characters.
                   For Each cipher In {"first", "second text"}
                       main.txtCipherText.Text = cipher
                       Try
                           main.AnagramCountToolStripMenuItem.PerformClick()
                       Catch ex As ComponentModel.Win32Exception
                           ' Process.Start can't hand Anagram.txt to a desktop here.
                       End Try
                   Next
                   ' Anagram.txt is read after the loop, so its entries are expected to be written
                   ' even when opening the file afterwards throws.
                   Dim entries = File.ReadAllText(UI.Beside("Anagram.txt"))
                   Assert.Contains("Ciphertext: first" & Environment.NewLine & "Characters: 5", entries)
                   Assert.Contains("Ciphertext: second text" & Environment.NewLine & "Characters: 11", entries)
               End Sub)
    End Sub

    <Fact>
    Sub WatchedFolderReportsAChangedFile()
        UI.Run(Sub()
                   ' The folder exists before the main window starts and holds changed.bin before
                   ' watching begins, so the later write is a change and not a creation.
                   Dim folder = Directory.CreateDirectory(UI.Beside("watched")).FullName
                   Dim main = UI.Start()
                   File.WriteAllText(Path.Combine(folder, "changed.bin"), "old")
                   ' The folder dialog that File Watcher opens is answered with this folder's
                   ' path.
                   UI.Answering(Sub() main.FileWatcherToolStripMenuItem.PerformClick(), path:=folder)
                   Dim shown = UI.Answering(Sub()
                                                File.WriteAllText(Path.Combine(folder, "changed.bin"), "new contents")
                                                UI.WaitFor(Function() UI.Shown.Count > 0)
                                            End Sub)
                   ' A change in the watched folder is expected to show the same restart message
                   ' that a new dictionary brings.
                   Assert.Contains("Please Restart Program New Dictionarys Detected! Program Needs To Restart To Load New Dictionarys!!!", shown)
                   ' The recursive delete removes changed.bin together with the folder.
                   Directory.Delete(folder, True)
               End Sub)
    End Sub

    <Theory>
    <InlineData("Plaintext")>
    <InlineData("Ciphertext")>
    Sub PrintingPutsTheBoxsLinesOnPages(which As String)
        UI.Run(Sub()
                   Dim main = UI.Start()
                   Dim box = If(which = "Plaintext", main.txtPlainText, main.txtCipherText)
                   ' A hundred numbered lines let the test find both the first and the last line
                   ' in the printed output.
                   box.Text = String.Join(vbCrLf, Enumerable.Range(1, 100).Select(Function(n) which & " line " & n))
                   ' Printed pages are read back from PDF files in a folder named PDF under the
                   ' user profile, where the printer used here is expected to write them.
                   Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                   Directory.CreateDirectory(folder)
                   ' One second is taken off so that a file written in the same second as the
                   ' click still passes the later-than check despite coarse file times.
                   Dim started = DateTime.Now.AddSeconds(-1)
                   ' The print item is found among ToolStripMenuItem2's drop-down items by its
                   ' text, which equals the theory's argument.
                   main.ToolStripMenuItem2.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = which).PerformClick()
                   Dim printed = ""
                   Assert.True(UI.WaitFor(Function()
                                              ' Only the newest file written since the click is
                                              ' read, and WaitFor is given 60 seconds for the last
                                              ' line to appear.
                                              Dim page = Directory.GetFiles(folder).Where(Function(f) File.GetLastWriteTime(f) > started).OrderBy(Function(f) File.GetLastWriteTime(f)).LastOrDefault()
                                              If page IsNot Nothing Then printed = PdfText(page)
                                              Return printed.Contains(which & " line 100")
                                          End Function, 60), "the last line did not come out of the printer")
                   Assert.Contains(which & " line 1" & vbLf, printed)
               End Sub)
    End Sub

    Private Shared Function PdfText(pdf As String) As String
        ' With "-" as its output, pdftotext writes the text to standard output, which is
        ' redirected and read in full; the quotes keep a path with spaces as one argument.
        Using reader = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim text = reader.StandardOutput.ReadToEnd()
            reader.WaitForExit()
            Return text
        End Using
    End Function

End Class
