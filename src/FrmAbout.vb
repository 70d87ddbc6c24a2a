Option Strict Off
Option Explicit On

''' <summary>
''' バージョン情報（ヘルプ > ﾊﾞｰｼﾞｮﾝ情報）
''' </summary>
Friend Class FrmAbout
	Inherits System.Windows.Forms.Form

	Friend WithEvents lblTitle As System.Windows.Forms.Label
	Friend WithEvents lblVersion As System.Windows.Forms.Label
	Friend WithEvents cmdOK As System.Windows.Forms.Button

	''' <summary>
	''' Controls are built in code with fixed bounds, and the fixed dialog border keeps the 352×114
	''' client area from being resized.
	''' </summary>
	Public Sub New()
		lblTitle = New System.Windows.Forms.Label
		lblTitle.SetBounds(16, 16, 320, 20)
		lblVersion = New System.Windows.Forms.Label
		lblVersion.SetBounds(16, 44, 320, 20)
		cmdOK = New System.Windows.Forms.Button
		cmdOK.SetBounds(256, 76, 80, 26)
		cmdOK.Text = "OK"
		' Clicking the button sets the form's DialogResult to OK, which closes the form when it is
		' shown modally. AcceptButton makes Enter do the same.
		cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Controls.AddRange(New System.Windows.Forms.Control() {lblTitle, lblVersion, cmdOK})
		Me.AcceptButton = cmdOK
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ClientSize = New System.Drawing.Size(352, 114)
		Me.Text = "バージョン情報"
	End Sub

	Private Sub FrmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		lblTitle.Text = My.Application.Info.Description
		lblVersion.Text = My.Application.Info.ProductName & " バージョン " & My.Application.Info.Version.ToString()
	End Sub
End Class
