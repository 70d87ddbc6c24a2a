Option Strict Off
Option Explicit On

''' <summary>
''' エラーログの画面（メイン画面で Ctrl+Shift+D）。ErrMsg が記録した内容を表示する。
''' </summary>
Friend Class FrmDontShow
	Inherits System.Windows.Forms.Form

	Friend WithEvents txtLog As System.Windows.Forms.TextBox

	Public Sub New()
		txtLog = New System.Windows.Forms.TextBox
		txtLog.Multiline = True
		txtLog.ReadOnly = True
		txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
		txtLog.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Controls.Add(txtLog)
		Me.ClientSize = New System.Drawing.Size(560, 300)
		Me.Text = "ログ"
	End Sub

	'ログを表示し直す
	Public Sub G_showLogMsg()
		' The whole text is replaced with the current G_strLogMsg, so calling this again shows
		' entries logged since the form opened.
		txtLog.Text = G_strLogMsg
	End Sub

	Private Sub FrmDontShow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Load only fills the log when the form is first shown. Later updates need an explicit
		' call, as FrmSendData21 makes after a transfer error.
		Call G_showLogMsg()
	End Sub
End Class
