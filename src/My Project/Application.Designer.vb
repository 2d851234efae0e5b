' My.Application: starts Form1 and saves My.Settings when the program closes.
Namespace My

    Partial Friend Class MyApplication

        <DebuggerStepThrough()>
        Public Sub New()
            MyBase.New(ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <DebuggerStepThrough()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Easy_Print_for_AutoCAD.Form1
        End Sub
    End Class
End Namespace
