Option Strict Off
Option Explicit On

''' <summary>The about box and the log window.</summary>
Public Class HelpTests
    <Fact>
    Public Sub AboutBoxShowsNameAndVersion()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   Dim strShown As String = Nothing
                   ' The handler removes itself first so the 100 ms timer does not handle the same
                   ' box again while it closes; it reads the label, then presses OK to end the
                   ' modal dialog.
                   UI.DialogHandlers("FrmAbout") = Sub(dlg)
                                                       UI.DialogHandlers.Remove("FrmAbout")
                                                       strShown = CType(dlg, FrmAbout).lblVersion.Text
                                                       CType(dlg, FrmAbout).cmdOK.PerformClick()
                                                   End Sub
                   frm.MnuViewVersion_Click(Nothing, EventArgs.Empty)
                   Dim info = Global.WL21MM.My.MyProject.Application.Info
                   Assert.Equal(info.ProductName & " バージョン " & info.Version.ToString(), strShown)
               End Sub)
    End Sub

    <Fact>
    Public Sub CtrlShiftDShowsWhatErrMsgLogged()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   ' A port that does not exist makes reading fail, so the communication error is
                   ' shown and the failure is logged.
                   useComName = "/dev/wl21mm-no-such-port"
                   useComNo = 1
                   Dim frmLog = Global.WL21MM.My.MyProject.Forms.FrmDontShow
                   ' Ctrl+D alone must leave the log hidden; only Ctrl+Shift+D shows it.
                   UI.Raise(frm, "OnKeyDown", New KeyEventArgs(Keys.D Or Keys.Control))
                   Assert.False(frmLog.Visible)
                   UI.Raise(frm, "OnKeyDown", New KeyEventArgs(Keys.D Or Keys.Control Or Keys.Shift))
                   Assert.True(frmLog.Visible)
                   ' The earlier log text is kept so only lines added by the failed read are
                   ' searched.
                   Dim strBefore As String = frmLog.txtLog.Text
                   frm.MnuReadTransFile_Click(Nothing, EventArgs.Empty)
                   Assert.Equal({G_TUUSINFRR_MESS}, UI.Messages.ToArray())
                   Assert.Contains("FrmSendData21.", frmLog.txtLog.Text.Substring(strBefore.Length))
                   frmLog.Close()
               End Sub)
    End Sub
End Class
