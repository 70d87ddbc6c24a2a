' Holds the field-level state of a Windows Forms dialog. This includes string lists for its combo
' boxes, modem command strings, Boolean flags and fixed tooltip texts. Arrays group related check
' boxes, number boxes, text boxes, labels, panels and group boxes so they can be reached by index.
' Option Strict Off permits late binding and implicit narrowing conversions throughout the class.
Option Strict Off
Option Explicit On
Imports System.String
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmWL21MM
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要なコードです。"
	Private components As System.ComponentModel.IContainer
#End Region

#Region "---定数定義---"
	Const MODULE_NAME As String = "frmWL21MM."
#End Region
	
#Region "===モジュール変数定義==="

	'*** ｺﾝﾎﾞﾎﾞｯｸｽ用 ***
	Private M_slstProvider As CStringList 'WL04を含むプロバイダデータ一覧
	Private M_slstProvCenter As CStringList 'プロバイダセンタ電話番号一覧
	Private M_slstLimitHelp As CStringList 'メッセージの入力制限
	''' <summary>
	''' Short is 16-bit, so any value stored here must stay within -32768 to 32767, or the
	''' assignment overflows.
	''' </summary>
	Private M_intNowMessage As Short
	Private M_intPrevTab As Short
	''' <summary>
	''' ReadOnly with no initializer, so only a constructor can assign it; otherwise it stays 0.
	''' </summary>
	Private ReadOnly M_lngPrevCTValue As Integer
	
	'*** 'ADD START 2005.04.26 ***
	Private M_sFreeTelCommand As String 'フリーダイアルプロバイダコマンド
	Private M_sToneModemCommand As String 'トーンプロバイダコマンド
	Private blnUseCmbMsgMaxLen As Boolean 
	'*** 'ADD END 2005.04.26 ***
	
	Private shkSMSKobetuIn As Boolean 
	Private cmbTeikiDayIn As Boolean
	Private cmbTeikiTimeIn As Boolean
	Private rdbTuujouKobetuIn As Boolean
	Private rdbTuuhouAllIn As Boolean
	
	''' <summary>
	''' Like the field below, this is ReadOnly and uninitialized here, so it reads False unless a
	''' constructor sets it.
	''' </summary>
	Private ReadOnly mnuSendDataIn As Boolean
	Private ReadOnly mnuReadTransFileIn As Boolean
#End Region
	
#Region "===定数定義==="
	
	''' <summary>
	''' Tooltip texts for input monitoring, periodic reporting, outage and restoration reporting,
	''' and reporting on full release; Const makes them compile-time values.
	''' </summary>
	Const TTP_INCHK As String = "チェックされた入力を監視し通報します。"
	Const TTP_TEIKICHK As String = "定期通報する場合はチェックしてください。"
	Const TTP_TEIHUKUCHK As String = "停電復電時に通報する場合はチェックしてください。"
	Const TTP_ZENKAIJOCHK As String = "全解除時に通報する場合はチェックしてください。"
#End Region

#Region "===プロパティ等==="
	Private IsUpdateControls As Boolean
#End Region

#Region "===コントロール配列==="
	''' <summary>
	''' Each control array starts as Nothing and has no size until assigned, so indexing one before
	''' then throws a NullReferenceException.
	''' </summary>
	Private chkIN1() As System.Windows.Forms.CheckBox
	Private chkIN2() As System.Windows.Forms.CheckBox
	Private chkIN3() As System.Windows.Forms.CheckBox
	Private chkIN4() As System.Windows.Forms.CheckBox
	Private chkIN5() As System.Windows.Forms.CheckBox
	Private chkIN6() As System.Windows.Forms.CheckBox
	Private chkIN7() As System.Windows.Forms.CheckBox
	Private chkIN8() As System.Windows.Forms.CheckBox
	Private chkZenOrTei() As System.Windows.Forms.CheckBox
	Private chkTeihuku() As System.Windows.Forms.CheckBox
	Private nudIN() As System.Windows.Forms.NumericUpDown
	Private chkInAB() As System.Windows.Forms.CheckBox
	Private txtJidouNo() As System.Windows.Forms.TextBox
	Private chkINSMS1() As System.Windows.Forms.CheckBox
	Private chkINSMS2() As System.Windows.Forms.CheckBox
	Private chkINSMS3() As System.Windows.Forms.CheckBox
	Private chkINSMS4() As System.Windows.Forms.CheckBox
	Private chkINSMS5() As System.Windows.Forms.CheckBox
	Private chkINSMS6() As System.Windows.Forms.CheckBox
	Private chkINSMS7() As System.Windows.Forms.CheckBox
	Private chkINSMS8() As System.Windows.Forms.CheckBox
	Private chkTeikiSMS() As System.Windows.Forms.CheckBox
	Private chkTeihukuSMS() As System.Windows.Forms.CheckBox
	Private lblTelNumSMS() As System.Windows.Forms.Label
	Private txtTelNumSMS() As System.Windows.Forms.TextBox
	Private Frame2() As System.Windows.Forms.GroupBox
	Private Picture1() As System.Windows.Forms.Panel
	Private lblMes() As System.Windows.Forms.Label
	Private lblMojiSuu() As System.Windows.Forms.Label
	Private txtMessage() As System.Windows.Forms.TextBox
	Private txtTelNum() As System.Windows.Forms.TextBox
#End Region
End Class
