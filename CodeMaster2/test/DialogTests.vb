Imports Code_Master_2
Imports App = Code_Master_2.My.MyProject

''' <summary>Protect Code Master, the lock at start, the Random Number Generator and About.</summary>
Public Class DialogTests

    ''' <summary>
    ''' A full round trip. The password is saved, then a fresh start shows frmLock instead of the
    ''' main window, and only the exact saved text opens it.
    ''' </summary>
    <Fact>
    Sub PasswordLocksTheNextStartUntilItIsGiven()
        UI.Run(Sub()
                   Dim security = App.Forms.frmSecurity
                   security.Show()
                   security.txtPassword.Text = "open sesame"
                   security.txtConfirmPassword.Text = "open sesame"
                   ' A valid password raises exactly one box, the confirmation.
                   Assert.Single(UI.Answering(Sub() security.btnOK.PerformClick()))
                   ' The file holds exactly the typed text, which is what the lock compares
                   ' against on the next start.
                   Assert.Equal("open sesame", File.ReadAllText(UI.Beside("password.pw")))

                   ' With password.pw present, the form UI.Start returns is already disposed and
                   ' frmLock is showing in its place.
                   Dim locked = UI.Start()
                   Assert.True(locked.IsDisposed)
                   Dim lock = App.Forms.frmLock
                   Assert.True(lock.Visible)

                   ' Differs from the saved password by one trailing character, so it must be
                   ' refused.
                   lock.txtPassword.Text = "open sesame?"
                   ' A refusal shows one box and leaves the lock open, so the user can try again.
                   Assert.Equal({"Wrong password!"}, UI.Answering(Sub() lock.btnOK.PerformClick()))
                   Assert.True(lock.Visible)

                   lock.txtPassword.Text = "open sesame"
                   ' The correct password raises no box at all, closes the lock and shows the main
                   ' window.
                   Assert.Empty(UI.Answering(Sub() lock.btnOK.PerformClick()))
                   Assert.True(lock.IsDisposed)
                   Dim main = App.Forms.frmMain
                   Assert.True(main.Visible)
                   ' The main window lists 20 algorithms: the 19 round-tripped in EncryptionTests
                   ' plus Dictionary Encryption.
                   Assert.Equal(20, main.cboAlgorithm.Items.Count)
                   ' Unlocking keeps password.pw, so the next start asks again, and no backup.pw
                   ' is created.
                   Assert.True(File.Exists(UI.Beside("password.pw")))
                   Assert.False(File.Exists(UI.Beside("backup.pw")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Each refused case raises exactly its own message and leaves no password.pw behind. "secret"
    ''' and "secrets" differ by one letter. With two empty boxes the empty check wins, even though
    ''' the boxes match.
    ''' </summary>
    <Theory>
    <InlineData("secret", "secrets", "Passwords do not match!")>
    <InlineData("", "", "Please enter a password.")>
    Sub BadPasswordIsRefusedAndNothingWritten(password As String, confirm As String, message As String)
        UI.Run(Sub()
                   Dim security = App.Forms.frmSecurity
                   security.Show()
                   security.txtPassword.Text = password
                   security.txtConfirmPassword.Text = confirm
                   Assert.Equal({message}, UI.Answering(Sub() security.btnOK.PerformClick()))
                   Assert.False(File.Exists(UI.Beside("password.pw")))
               End Sub)
    End Sub

    ''' <summary>
    ''' The range -1..1 holds three values. The chance that 200 clicks miss any one of them is about
    ''' 3·(2/3)^200, below 1e-34, so seeing all three is a fair check that both ends are reachable.
    ''' </summary>
    <Fact>
    Sub RandomNumbersStayInTheRangeAndReachBothEnds()
        UI.Run(Sub()
                   Dim generator As New frmRandomNumberGenerator
                   generator.Show()
                   generator.txtLowest.Text = "-1"
                   generator.txtHighest.Text = "1"
                   Dim seen As New HashSet(Of String)
                   For i = 1 To 200
                       generator.btnGenerate.PerformClick()
                       seen.Add(generator.lblNumber.Text)
                   Next
                   ' CInt sorts the strings as numbers, giving -1, 0, 1 to compare with the
                   ' expected order.
                   Assert.Equal({"-1", "0", "1"}, seen.OrderBy(Function(n) CInt(n)))

                   ' Three invalid inputs: an empty lowest, a non-numeric lowest, and lowest above
                   ' highest (6 > 5).
                   For Each bad In {({"", "5"}), ({"one", "5"}), ({"6", "5"})}
                       ' The label is cleared first, so a number left from an earlier click can't
                       ' make the empty-label assertion pass.
                       generator.lblNumber.Text = ""
                       generator.txtLowest.Text = bad(0)
                       generator.txtHighest.Text = bad(1)
                       ' Each invalid input raises exactly one box and writes no number.
                       Assert.Single(UI.Answering(Sub() generator.btnGenerate.PerformClick()))
                       Assert.Equal("", generator.lblNumber.Text)
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' The expected title and version come from the entry assembly, matching the program that is
    ''' really running.
    ''' </summary>
    <Fact>
    Sub AboutShowsTheTitleAndVersion()
        UI.Run(Sub()
                   Dim about As New frmAbout
                   about.Show()
                   ' My.Application.Info describes the program that runs: here the test runner.
                   Dim running = Reflection.Assembly.GetEntryAssembly()
                   Assert.Equal(running.GetCustomAttributes(GetType(Reflection.AssemblyTitleAttribute), False).Cast(Of Reflection.AssemblyTitleAttribute)().Single().Title, about.lblTitle.Text)
                   Assert.Equal("Version " & running.GetName().Version.ToString(), about.lblVersion.Text)
               End Sub)
    End Sub

End Class
