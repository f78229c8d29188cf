Namespace My
    ''' <summary>
    ''' The application framework's start: Form1 is the main form, the program ends when it closes,
    ''' and My.Settings is saved on exit.
    ''' </summary>
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ChangeStopwatch.Form1
        End Sub
    End Class
End Namespace
