Option Compare Text
Imports System.Security.Cryptography
Imports KellermanSoftware.NetEncryptionLibrary
Imports KellermanSoftware.NetEncryptionLibrary.Encryption
Imports System
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Kellerman Software Encryption Library Rijndael Encryption Object
    'used by kellerman softwares encryption library to implement its
    'Rijndael algorithm

#Region "Hide Functions"

    ''' <summary>
    ''' Show opens the security form without blocking this one, unlike the ProtectCodeMaster item
    ''' below, which opens the same form modally with ShowDialog.
    ''' </summary>
    Private Sub ShowSecurityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowSecurityToolStripMenuItem.Click
        frmSecurity.Show()
    End Sub

    Private Sub CreditsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditsToolStripMenuItem.Click
        frmCredits.ShowDialog()
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ProtectCodeMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtectCodeMasterToolStripMenuItem.Click
        frmSecurity.ShowDialog()
    End Sub

    Private Sub DESToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frmSecurity.ShowDialog()
    End Sub

    ''' <summary>
    ''' Always returns True. Every call reuses the single Watcher, so choosing a folder from the
    ''' FileWatcher menu moves the watch away from the Dictionarys folder that the load handler set
    ''' up.
    ''' </summary>
    Private Function AddWatch(ByVal sFolder As String, ByVal sFilter As String, ByVal Filters As NotifyFilters) As Boolean

        ' The watcher is created on first use only; later calls reconfigure the same instance and
        ' keep its Changed handler.
        If Watcher Is Nothing Then Watcher = New FileSystemWatcher

        With Watcher
            ' A watcher that is already running takes no new folder until it is stopped.
            .EnableRaisingEvents = False
            ' On Windows this leaves the path unchanged. On other systems it turns backslashes
            ' into the native separator, so "C:\x\Dictionarys\"-style paths built with "\" still
            ' resolve there.
            .Path = sFolder.Replace("\"c, Path.DirectorySeparatorChar)
            .NotifyFilter = Filters
            .Filter = sFilter
            ' Its events come on the forms' thread: Mono's X11 driver locks up when the
            ' message box of Watcher_Changed makes its window on the watcher's own thread.
            .SynchronizingObject = Me
            .EnableRaisingEvents = True
        End With

        Return True

    End Function

    ''' <summary>
    ''' Lists every file in the folder by name only, with no extension filter and in the order
    ''' GetFiles returns them. The folder must exist; the caller checks this first.
    ''' </summary>
    Private Sub LocateAndAddNewDictionarys(ByVal DictionaryFolerPath As String)

        ' Clearing first keeps repeated calls from adding the same names twice.
        cboDictionary.Items.Clear()

        Dim di As New IO.DirectoryInfo(DictionaryFolerPath)
        Dim aryFi As IO.FileInfo() = di.GetFiles()
        Dim fi As IO.FileInfo

        For Each fi In aryFi

            cboDictionary.Items.Add(fi.Name)
        Next

    End Sub

    ''' <summary>
    ''' Only Changed events reach this handler, so growth of an existing file raises the message,
    ''' while a newly created file does not by that event alone. The same message also appears for
    ''' changes in any folder chosen through the FileWatcher menu, since both watches share this
    ''' handler.
    ''' </summary>
    Private Sub Watcher_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles Watcher.Changed
        Try

            MsgBox("Please Restart Program New Dictionarys Detected! Program Needs To Restart To Load New Dictionarys!!!")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Startup order matters. The algorithm index is set before encrypt is created, so the
    ''' library's initialization vector written at the end replaces the fixed text that the
    ''' algorithm handler puts in txtKey2.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The mere presence of a file named show, whatever its content, turns the notify option
        ' on.
        Dim FoundShow As Boolean = My.Computer.FileSystem.FileExists(Application.StartupPath + "\show")
        If FoundShow = True Then
            frmOptions.chkNotify.Checked = True

        End If

        ' DeviceName is empty when no printer is available. PrinterPresent is what the print menu
        ' items check before starting a job.
        Dim p As New Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer()
        If p.DeviceName <> "" Then
            PrinterPresent = True
        Else
            PrinterPresent = False
        End If

        'point the filewatcher at the dictionary folder
        'so that new dictionarys are detected.
        Dim FoundDictionarys As Boolean = My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Dictionarys\")
        ' Only size changes of .txt files in the dictionary folder are watched.
        If FoundDictionarys Then AddWatch(Application.StartupPath & "\Dictionarys\", "*.txt", NotifyFilters.Size)


        Dim FoundPass As Boolean = My.Computer.FileSystem.FileExists(Application.StartupPath + "\password.pw")
        If FoundPass = True Then
            ' Close does not end this handler, so the backup swap, dictionary list and algorithm
            ' setup below still run.
            frmLock.Show()
            Me.Close()
        End If

        ' A backup.pw replaces password.pw by deleting the old file and renaming the backup.
        ' FoundPass was read before this swap, so a password arriving from a backup only locks the
        ' program on the next start.
        Dim FoundBackUp As Boolean = My.Computer.FileSystem.FileExists(Application.StartupPath + "\backup.pw")
        If FoundBackUp = True Then
            If FoundPass Then My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\password.pw")
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "\backup.pw", "password.pw")
        Else

        End If

        If FoundDictionarys Then LocateAndAddNewDictionarys(Application.StartupPath + "\Dictionarys\")

        ' With an empty folder nothing is selected, which avoids the out-of-range error that index
        ' 0 would give.
        If cboDictionary.Items.Count > 0 Then cboDictionary.SelectedIndex = 0

        ' Moving from no selection to index 0 raises SelectedIndexChanged, which sets the labels
        ' and key boxes for the first algorithm.
        cboAlgorithm.SelectedIndex = 0

        Try

            ' If construction fails, encrypt stays unassigned and only the message is shown.
            ' GenerateKey calls elsewhere depend on this object.
            encrypt = New KellermanSoftware.NetEncryptionLibrary.Encryption

            txtKey2.Text = encrypt.InitializationVector
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region


    Private Sub cboAlgorithm_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAlgorithm.MouseHover
        lblInformationStrip.Text = "That is where you select the encryption algorithm of your choise such as Rijndael, Bowfish ect..."
    End Sub

    ''' <summary>
    ''' Option Compare Text makes these Case labels match regardless of letter case. Only the
    ''' block-cipher cases reset txtKey2, to the same 16-character text. The classical ciphers leave
    ''' whatever txtKey2 already held and only hide or relabel it. A name matching no case leaves
    ''' the controls as they were.
    ''' </summary>
    Private Sub cboAlgorithm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAlgorithm.SelectedIndexChanged
        'begin case
        'case selected
        Select Case cboAlgorithm.Text
            Case "AES"
                lbl1.Text = "Password"
                lbl2.Text = "Initialization Vector"
                lbl3.Text = "Salt Value"
                txtKey2.Text = "@1B2c3D4e5F6g7H8"
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = True
                cboDictionary.Visible = False
            Case "Rijndael"
                lbl1.Text = "Password"
                lbl2.Text = "Initialization Vector"
                lbl3.Text = "Salt Value"
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = True
                txtKey2.Text = "@1B2c3D4e5F6g7H8"
                cboDictionary.Visible = False
            Case "Triple-DES"
                lbl1.Text = "Password"
                lbl2.Text = "Initialization Vector"
                lbl3.Text = "Salt Value"
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = True
                txtKey2.Text = "@1B2c3D4e5F6g7H8"
                cboDictionary.Visible = False
            Case "RijndaelManaged"
                lbl1.Text = "Password"
                lbl2.Text = "Initialization Vector"
                lbl3.Text = "Salt Value"
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = True
                txtKey2.Text = "@1B2c3D4e5F6g7H8"
                cboDictionary.Visible = False
            Case "Blowfish"
                lbl1.Text = "Password"
                lbl2.Text = "Initialization Vector"
                lbl3.Text = "Salt Value"
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = True
                txtKey2.Text = "@1B2c3D4e5F6g7H8"
                cboDictionary.Visible = False
            Case "DES"
                lbl1.Text = "Password"
                lbl2.Text = "Initialization Vector"
                lbl3.Text = "Salt Value"
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = True
                txtKey2.Text = "@1B2c3D4e5F6g7H8"
                cboDictionary.Visible = False
            Case "RC2"
                lbl1.Text = "Password"
                lbl2.Text = "Initialization Vector"
                lbl3.Text = "Salt Value"
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = True
                txtKey2.Text = "@1B2c3D4e5F6g7H8"
                cboDictionary.Visible = False
            Case "Twofish"
                lbl1.Text = "Password"
                lbl2.Text = "Initialization Vector"
                lbl3.Text = "Salt Value"
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = True
                txtKey2.Text = "@1B2c3D4e5F6g7H8"
                cboDictionary.Visible = False
            Case "ADFGVX Cipher"
                lbl1.Text = "Square Key"
                lbl2.Text = "Columnar Key"
                lbl3.Text = ""
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = False
                cboDictionary.Visible = False
            Case "Ceasar Shift"
                lbl1.Text = "Shift Key"
                lbl2.Text = ""
                lbl3.Text = ""
                txtKey1.Visible = True
                txtKey2.Visible = False
                txtKey3.Visible = False
                cboDictionary.Visible = False
            Case "Columnar Transposition"
                lbl1.Text = "Columnar Key"
                lbl2.Text = ""
                lbl3.Text = ""
                txtKey1.Visible = True
                txtKey2.Visible = False
                txtKey3.Visible = False
                cboDictionary.Visible = False
            ' This is the only case that shows the dictionary list instead of the key boxes.
            Case "Dictionary Encryption"
                lbl1.Text = "Select Dictionary"
                lbl2.Text = ""
                lbl3.Text = ""
                txtKey1.Visible = False
                txtKey2.Visible = False
                txtKey3.Visible = False
                cboDictionary.Visible = True
            Case "Double Columnar Transposition"
                lbl1.Text = "1st Columnar Key"
                lbl2.Text = "2nd Columnar Key"
                lbl3.Text = ""
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = False
                cboDictionary.Visible = False
            Case "Monoalphabetic"
                lbl1.Text = "Plain Alphabet"
                lbl2.Text = "Cipher Alphabet"
                lbl3.Text = ""
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = False
                cboDictionary.Visible = False
            Case "Playfair"
                lbl1.Text = "Playfair Key"
                lbl2.Text = ""
                lbl3.Text = ""
                txtKey1.Visible = True
                txtKey2.Visible = False
                txtKey3.Visible = False
                cboDictionary.Visible = False
            ' Every key box is hidden, and the label itself tells the user no key is needed.
            Case "Railfence"
                lbl1.Text = "No Key For Railfence"
                lbl2.Text = ""
                lbl3.Text = ""
                txtKey1.Visible = False
                txtKey2.Visible = False
                txtKey3.Visible = False
                cboDictionary.Visible = False
            Case "Straddling Checkerboard"
                lbl1.Text = "Checkerboard Key"
                lbl2.Text = ""
                lbl3.Text = ""
                txtKey1.Visible = True
                txtKey2.Visible = False
                txtKey3.Visible = False
                cboDictionary.Visible = False
            Case "Straddling Checkerboard with Double Columnar"
                lbl1.Text = "Checkerboard Key"
                lbl2.Text = "1st Columnar Key"
                lbl3.Text = "2nd Columnar Key"
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = True
                cboDictionary.Visible = False
            Case "Transposition"
                lbl1.Text = "Rows"
                lbl2.Text = "Columns"
                lbl3.Text = ""
                txtKey1.Visible = True
                txtKey2.Visible = True
                txtKey3.Visible = False
                cboDictionary.Visible = False
            Case "Vigenére"
                lbl1.Text = "Vigenére Key"
                lbl2.Text = ""
                lbl3.Text = ""
                txtKey1.Visible = True
                txtKey2.Visible = False
                txtKey3.Visible = False
                cboDictionary.Visible = False
        End Select
    End Sub

    Private Sub EncryptDecryptFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptDecryptFileToolStripMenuItem.Click
        frmEncryptDecryptFile.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns minValue up to maxValue - 1 by reducing four random bytes modulo the width. For
    ''' SecureNext(1, 300) the width is 299; bytes reading as 1000 give 1000 Mod 299 = 103, so the
    ''' result is 104. Equal bounds make the modulus zero and throw, and a smaller maxValue fails
    ''' the CUInt conversion.
    ''' </summary>
    Private Shared Function SecureNext(ByVal minValue As Integer, ByVal maxValue As Integer) As Integer
        Dim bytes(3) As Byte
        ' A new generator is created and disposed on every call, so nothing is shared between
        ' calls.
        Using rng As New RNGCryptoServiceProvider()
            rng.GetBytes(bytes)
        End Using
        Return minValue + CInt(BitConverter.ToUInt32(bytes, 0) Mod CUInt(maxValue - minValue))
    End Function

    Private Sub GenerateRandomKeyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The three keys get random lengths of 1 to 299, 1 to 319 and 1 to 288 characters, each
        ' built by RndWord from the options character set.
        Dim RandomNumber As Integer = SecureNext(1, 300)

        Dim RandomNumber1 As Integer = SecureNext(1, 320)

        Dim RandomNumber2 As Integer = SecureNext(1, 289)

        txtKey1.Text = RndWord(RandomNumber)

        txtKey2.Text = RndWord(RandomNumber1)

        txtKey3.Text = RndWord(RandomNumber2)
    End Sub

    ''' <summary>
    ''' The entry is appended to Anagram.txt, echoed to the console and then opened with the program
    ''' the system associates with .txt files.
    ''' </summary>
    Private Sub AnagramCountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnagramCountToolStripMenuItem.Click

        ' OpenOrCreate keeps earlier entries, and the seek to the end makes this write an append
        ' rather than an overwrite of the file's start.
        Dim f As FileStream = New FileStream(Application.StartupPath + "\Anagram.txt", FileMode.OpenOrCreate, FileAccess.Write)
        Dim s As StreamWriter = New StreamWriter(f)
        s.BaseStream.Seek(0, SeekOrigin.End)
        Log(txtCipherText.Text, s)
        ' Closing flushes the writer and releases the file before DumpLog and Process.Start read
        ' it; without this the new entry could still be buffered.
        s.Close()
        DumpLog(Application.StartupPath + "\Anagram.txt")
        Process.Start(Application.StartupPath + "\Anagram.txt")
    End Sub

    ''' <summary>
    ''' Each entry is four lines: the date and time, the text, the count from CountCharacters and a
    ''' separator line.
    ''' </summary>
    Public Sub Log(ByVal logMessage As String, ByVal w As TextWriter)
        w.WriteLine("{0} {1}", DateTime.Now.ToLongDateString(), DateTime.Now.ToLongTimeString())
        w.WriteLine("Ciphertext: {0}", logMessage)
        w.WriteLine("Characters: {0}", CountCharacters(logMessage))
        w.WriteLine("-------------------------------")
    End Sub

    ''' <summary>
    ''' Reads the whole file into memory at once, so its cost grows with every appended entry.
    ''' </summary>
    Public Sub DumpLog(ByVal path As String)
        Console.WriteLine(File.ReadAllText(path))
    End Sub

    ''' <summary>
    ''' If the dialog is cancelled, the current watch stays as it is. A chosen folder is watched for
    ''' every file, covering size, write-time and name changes.
    ''' </summary>
    Private Sub FileWatcherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileWatcherToolStripMenuItem.Click
        Using folder As New FolderBrowserDialog
            If folder.ShowDialog() = Windows.Forms.DialogResult.OK Then
                AddWatch(folder.SelectedPath, "*.*", NotifyFilters.Size Or NotifyFilters.LastWrite Or NotifyFilters.FileName)
            End If
        End Using
    End Sub

End Class
