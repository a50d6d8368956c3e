Namespace My

    'アプリケーションの起動。引数なしは4画面(frmMovie4)、"2" は2画面、"1" は1画面
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Select Case If(Me.CommandLineArgs.Count > 0, Me.CommandLineArgs(0), "")
                Case "2"
                    Me.MainForm = Global.FenlaTro.frmMovie2
                Case "1"
                    Me.MainForm = Global.FenlaTro.frmMovie1
                Case Else
                    Me.MainForm = Global.FenlaTro.frmMovie4
            End Select
        End Sub
    End Class
End Namespace
