Partial Friend Class frmWL21MM
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

    Public WithEvents mnuEndOfApp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSendData As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSelPort As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuViewVersion As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
#End Region
End Class
