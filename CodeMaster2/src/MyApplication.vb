Namespace My

    ' Starts the program: frmMain is the main form, and the program runs while any form is open, so
    ' that frmLock keeps it alive after frmMain_Load closes the main form.
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Code_Master_2.frmMain
        End Sub

    End Class

End Namespace
