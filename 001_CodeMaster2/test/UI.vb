Imports System.Reflection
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

    ''' <summary>Runs a test on the forms' thread, then closes every form it left.</summary>
    Sub Run(test As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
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
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private ReadOnly started As New List(Of frmMain)

    Private Sub Reset()
        ' A main window's watcher outlives the window: stop it, so that it reports to no later test.
        For Each main In started.Concat(Application.OpenForms.OfType(Of frmMain)())
            Dim watcher = main.GetType().GetField("_Watcher", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main)
            If watcher IsNot Nothing Then DirectCast(watcher, FileSystemWatcher).Dispose()
        Next
        started.Clear()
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
    ''' path (Cancel where path is Nothing). Returns the messages shown.
    ''' </summary>
    Function Answering(action As Action, Optional answer As DialogResult = DialogResult.OK, Optional path As String = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        UI.Shown = shown
        Using timer As New System.Windows.Forms.Timer With {.Interval = 20}
            AddHandler timer.Tick, Sub() AnswerDialogs(shown, answer, path)
            timer.Start()
            action()
        End Using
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

    Private Sub AnswerDialogs(shown As List(Of String), answer As DialogResult, path As String)
        ' Only the last dialog opened is answered: the one the user would see on top.
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso Not x.IsDisposed)
        If f IsNot Nothing Then
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim result = answer
            If text IsNot Nothing Then
                SyncLock shown
                    shown.Add(CStr(text.GetValue(f)))
                End SyncLock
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
            ' A message box shown from another thread is closed on its own thread.
            If f.InvokeRequired Then f.BeginInvoke(Sub() f.DialogResult = result) Else f.DialogResult = result
        End If
    End Sub

    ''' <summary>Raises a control's protected event method, as a click or a hover of the user does.</summary>
    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub
End Module
