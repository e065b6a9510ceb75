Namespace My

    ''' <summary>
    ''' The start: Form1, or the scope-grid screen Form1teste when the command line holds teste.
    ''' </summary>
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
            If Me.CommandLineArgs.Contains("teste") Then
                Me.MainForm = Global.WELRITRO.Form1teste
            Else
                Me.MainForm = Global.WELRITRO.Form1
            End If
        End Sub
    End Class
End Namespace
