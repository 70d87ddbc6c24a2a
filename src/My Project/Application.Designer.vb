Option Strict Off
Option Explicit On

Namespace My
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThrough()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ' 設定の配列を確保してからメインフォームを作る
        <Global.System.Diagnostics.DebuggerStepThrough()>
        Protected Overrides Sub OnCreateMainForm()
            udtWL21MMNowCfg.Initialize()
            udtWL21MMOldCfg.Initialize()
            udtWL21MMBackCfg.Initialize()
            Me.MainForm = Global.WL21MM.frmWL21MM
        End Sub
    End Class
End Namespace
