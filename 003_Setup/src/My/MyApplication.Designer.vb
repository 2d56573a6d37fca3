Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' The wizard once "Always use wizard mode" was checked on its Welcome page; else the user
        ''' chooses between the wizard and the compact form.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            If GetSetting("DalmeNex Install Now", "Mode", "Wizard") = "Yes" OrElse _
               MsgBox("Do you want to use the setup wizard?" & Chr(13) & Chr(13) & "Click No to use the compact setup.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "DalmeNex Install Now") = MsgBoxResult.Yes Then
                Me.MainForm = Global.Setup.Wizard
            Else
                Me.MainForm = Global.Setup.Compact
            End If
        End Sub
    End Class
End Namespace
