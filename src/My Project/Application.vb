Namespace My

    ' The VB application framework's start: the splash screen shows first, then frmMain.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CCcam_SID_Assigner.frmMain
        End Sub

        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = New Global.CCcam_SID_Assigner.SplashScreen
        End Sub

    End Class

End Namespace
