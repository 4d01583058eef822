Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ' The user logs in before the main window opens; closing the login ends the program.
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            e.Cancel = New LoginClass().ShowDialog() <> DialogResult.OK
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MelmeTix.Principal
        End Sub

    End Class

End Namespace
