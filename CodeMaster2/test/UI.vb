Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports Code_Master_2
Imports App = Code_Master_2.My.MyProject

''' <summary>
''' Runs every test on one thread, as the program's forms all live on one thread, and answers the
''' message boxes and dialogs that the program opens while a test runs.
''' </summary>
Module UI
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each item In work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>How long a test may hold the forms' thread, and a dialog may stay open, in seconds.</summary>
    Private Const TestLimit As Integer = 120, DialogLimit As Integer = 30

    ''' <summary>The test that still holds the forms' thread past its limit, if any.</summary>
    Private hung As String

    ''' <summary>
    ''' Runs a test on the forms' thread, then closes every form it left. A test that holds the
    ''' thread past the limit fails, and so does every later one, as the thread is not free.
    ''' </summary>
    Sub Run(test As Action, <CallerMemberName> Optional name As String = Nothing)
        If hung IsNot Nothing Then Throw New TimeoutException("The forms' thread is still held by " & hung)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         test()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         Reset()
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(TestLimit)) Then
            hung = name
            Throw New TimeoutException(name & " did not end within " & TestLimit & " s")
        End If
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private ReadOnly started As New List(Of frmMain)

    Sub Reset()
        ' A main window's watcher outlives the window: stop it, so that it reports to no later test,
        ' and answer now the changes that it has already handed to the forms' thread.
        For Each main In started.Concat(Application.OpenForms.OfType(Of frmMain)())
            Dim watcher = main.GetType().GetField("_Watcher", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main)
            If watcher IsNot Nothing Then DirectCast(watcher, FileSystemWatcher).Dispose()
        Next
        started.Clear()
        Answering(AddressOf Application.DoEvents)
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        With App.Forms
            .frmMain = Nothing
            .frmOptions = Nothing
            .frmLog = Nothing
            .frmLock = Nothing
            .frmSecurity = Nothing
            .frmEncryptDecryptFile = Nothing
        End With
        For Each name In {"password.pw", "backup.pw", "show", "Anagram.txt"}
            File.Delete(Beside(name))
        Next
    End Sub

    ''' <summary>A path beside the program, where it keeps its files.</summary>
    Function Beside(name As String) As String
        Return Path.Combine(Application.StartupPath, name)
    End Function

    ''' <summary>Starts the main window as the program does.</summary>
    Function Start() As frmMain
        Dim main = App.Forms.frmMain
        started.Add(main)
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Runs action, answering each message box with answer and each file or folder dialog with
    ''' path (Cancel where path is Nothing). Returns the messages shown. A dialog still open
    ''' past the limit is cancelled, and Answering fails.
    ''' </summary>
    Function Answering(action As Action, Optional answer As DialogResult = DialogResult.OK, Optional path As String = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        UI.Shown = shown
        Dim until = DateTime.Now.AddSeconds(DialogLimit)
        Dim unanswered As String = Nothing
        Using timer As New System.Windows.Forms.Timer With {.Interval = 20}
            AddHandler timer.Tick, Sub()
                                       Dim f = TopDialog()
                                       If DateTime.Now < until Then
                                           AnswerDialogs(shown, answer, path)
                                       ElseIf f IsNot Nothing Then
                                           unanswered = f.Text
                                           f.DialogResult = DialogResult.Cancel
                                       End If
                                   End Sub
            timer.Start()
            action()
        End Using
        If unanswered IsNot Nothing Then Throw New TimeoutException("The dialog """ & unanswered & """ was still open after " & DialogLimit & " s")
        Return shown
    End Function

    ''' <summary>The messages shown so far in the running Answering.</summary>
    Property Shown As List(Of String)

    ''' <summary>Pumps messages until condition holds, for some seconds at most.</summary>
    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 5) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        While Not condition() AndAlso DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>The last dialog opened: the one the user would see on top, and the only one answered.</summary>
    Private Function TopDialog() As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso Not x.IsDisposed)
    End Function

    Private Sub AnswerDialogs(shown As List(Of String), answer As DialogResult, path As String)
        Dim f = TopDialog()
        If f IsNot Nothing Then
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim result = answer
            If text IsNot Nothing Then
                shown.Add(CStr(text.GetValue(f)))
            ElseIf owner IsNot Nothing Then
                Dim dialog = owner.GetValue(f)
                If path Is Nothing Then
                    result = DialogResult.Cancel
                ElseIf TypeOf dialog Is FolderBrowserDialog Then
                    DirectCast(dialog, FolderBrowserDialog).SelectedPath = path
                Else
                    ' Types the path in the file name box and presses Open or Save.
                    f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                    ' Posted, so that this tick ends and the timer answers what the click opens.
                    Dim accept = f.Controls.OfType(Of Button)().ElementAt(1)
                    f.BeginInvoke(Sub() accept.PerformClick())
                    Return
                End If
            Else
                Return
            End If
            f.DialogResult = result
        End If
    End Sub

    ''' <summary>Raises a control's protected event method, as a click or a hover of the user does.</summary>
    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub
End Module
