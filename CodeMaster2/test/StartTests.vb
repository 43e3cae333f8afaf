Imports Code_Master_2
Imports KellermanSoftware.NetEncryptionLibrary
Imports App = Code_Master_2.My.MyProject

Public Class StartTests

    <Fact>
    Sub MainWindowLoadsAsTheProgramStartsIt()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   ' The main window is expected to list twenty algorithms and have AES chosen
                   ' when UI.Start first shows it.
                   Assert.Equal(20, main.cboAlgorithm.Items.Count)
                   Assert.Equal("AES", main.cboAlgorithm.Text)
                   ' The dictionary list must hold the file names found in the Dictionarys folder
                   ' beside the program, in the order Directory.GetFiles gives them, with the
                   ' first one selected.
                   Dim dictionaries = Directory.GetFiles(UI.Beside("Dictionarys")).Select(Function(f) Path.GetFileName(f)).ToList()
                   Assert.Equal(dictionaries, main.cboDictionary.Items.Cast(Of String)().ToList())
                   Assert.Equal(0, main.cboDictionary.SelectedIndex)
                   ' A new Encryption's InitializationVector is the value the second key box
                   ' should show after loading.
                   Assert.Equal(New Encryption().InitializationVector, main.txtKey2.Text)
               End Sub)
    End Sub

    <Fact>
    Sub MainWindowLoadsWithTheDictionaryFolderMissingOrEmpty()
        UI.Run(Sub()
                   Dim folder = UI.Beside("Dictionarys")
                   ' The folder is moved aside instead of deleted, so the Finally block can put it
                   ' back; the first start checks loading with no folder at all.
                   Directory.Move(folder, folder & ".away")
                   Try
                       Assert.Equal("AES", UI.Start().cboAlgorithm.Text)
                       ' Reset disposes the window and clears its default instance, so the next
                       ' Start builds a new window that sees the empty folder.
                       UI.Reset()
                       Directory.CreateDirectory(folder)
                       Dim main = UI.Start()
                       Assert.Equal("AES", main.cboAlgorithm.Text)
                       Assert.Empty(main.cboDictionary.Items)
                   Finally
                       UI.Reset()
                       ' The empty folder must be removed before the original moves back, because
                       ' Directory.Move fails when the target exists.
                       If Directory.Exists(folder) Then Directory.Delete(folder)
                       Directory.Move(folder & ".away", folder)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub ShowFileTurnsNotificationsOn()
        UI.Run(Sub()
                   ' An empty file named show is enough; Reset deletes it again after the test.
                   File.WriteAllText(UI.Beside("show"), "")
                   UI.Start()
                   Assert.True(App.Forms.frmOptions.chkNotify.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub NewDictionaryIsDetected()
        UI.Run(Sub()
                   UI.Start()
                   Dim added = UI.Beside(Path.Combine("Dictionarys", "Added.txt"))
                   Dim shown = UI.Answering(Sub()
                                                File.WriteAllText(added, "word")
                                                ' The file is written inside Answering, so the timer
                                                ' records the message box the watcher raises, and
                                                ' WaitFor pumps messages until it has.
                                                UI.WaitFor(Function() UI.Shown.Count > 0)
                                            End Sub)
                   File.Delete(added)
                   Assert.Equal({"Please Restart Program New Dictionarys Detected! Program Needs To Restart To Load New Dictionarys!!!"}, shown)
               End Sub)
    End Sub

End Class
