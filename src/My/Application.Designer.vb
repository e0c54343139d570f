Namespace My
    ''' <summary>
    ''' The start: the licence is read first. Without a valid licence the trial screen opens,
    ''' with one the welcome splash. The program runs on while any form is open, since the first
    ''' screens close themselves when they open the next.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            CheckLicenseStatus()
            If daily_Counter_clsPtr.IsValid() Then
                ShowWelcomeSplash()
                Me.MainForm = Global.frmWelcomeSplash
            Else
                SysVarFill()
                Me.MainForm = Global.frmTrialSplash
            End If
        End Sub
    End Class
End Namespace
