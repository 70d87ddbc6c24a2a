' Loads this form's settings from the configuration file named by GetCfgFileName and sets the
' window title. The device type in G_intEditWlType decides whether the A or D sections are read
' for the command strings, centers and answer entries. ReadCfgList does the list reading for the
' other routines, filling a value list and an optional notes list that stay aligned by index.
' Ctrl+Shift+D opens FrmDontShow.
#Region "使用する名前空間の定義"
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
#End Region

Partial Friend Class frmWL21MM
	Inherits System.Windows.Forms.Form

	'初期化ファイルから文字数制限を読み込む
	Private Sub ReadMojiLimit()
		Dim f As New Cls_Ini
		Dim bBuf As Boolean
		
		f.Path = GetCfgFileName()
		f.Read()
		f.Section = GSTR_MOJI_LIMIT_SECTION
		
		' IsUpdateControls is saved and restored around the list replacement, so the flag is the
		' same after the call as before it.
		bBuf = IsUpdateControls
		IsUpdateControls = False
		M_slstLimitHelp = New CStringList
		IsUpdateControls = bBuf
	End Sub
	
	Private Sub SetTitleBar()
		Dim sTmp As String
		sTmp = "非常通報装置 WhiteLock21MMの設定"
		' When a file is being edited the title reads "name - title".
		If G_strEditFileName <> vbNullString Then
			sTmp = G_strEditFileName & " - " & sTmp
		End If
		Me.Text = sTmp
	End Sub
	
	Private Sub ReadSettings()
		Dim ini As New Cls_Ini
		ini.Path = mdlWL100FileIO.GetCfgFileName()
		ini.Read()
		ini.Section = IIf(G_intEditWlType = WL21MMA, GSTR_PROCESS_STRING_A_SECTION, GSTR_PROCESS_STRING_D_SECTION)
		M_sFreeTelCommand = ini.GetString(GSTR_FREETEL_COMMAND, "")
		M_sToneModemCommand = ini.GetString(GSTR_TONEMODEM_COMMAND, "")
	End Sub
	
	'保守センタ一覧（位置 0 は未選択）
	Private Sub ReadMailCenterList()
		G_slstCenterList = New CStringList
		G_slstCenterNotes = New CStringList
		' A blank entry at index 0 means "not selected", so file key n lands at index n; the notes
		' list gets a matching blank to stay aligned.
		G_slstCenterList.Add("")
		G_slstCenterNotes.Add("")
		Call ReadCfgList(IIf(G_intEditWlType = WL21MMA, GSTR_CENTER_INFO_A_SECTION, GSTR_CENTER_INFO_D_SECTION), G_slstCenterList, GSTR_CENTER_NOTES_SECTION, G_slstCenterNotes)
	End Sub

	'留守番一覧（位置 0 は未選択）
	Private Sub ReadAnswerList()
		G_slstAnswerList = New CStringList
		G_slstAnswerNotes = New CStringList
		G_slstAnswerList.Add("")
		G_slstAnswerNotes.Add("")
		Call ReadCfgList(IIf(G_intEditWlType = WL21MMA, GSTR_ANSWER_INFO_A_SECTION, GSTR_ANSWER_INFO_D_SECTION), G_slstAnswerList, IIf(G_intEditWlType = WL21MMA, GSTR_ANSWER_NOTES_A_SECTION, GSTR_ANSWER_NOTES_D_SECTION), G_slstAnswerNotes)
	End Sub

	'プロバイダ（センター説明）とそのセンタ番号の一覧
	Private Sub ReadProviderList()
		M_slstProvider = New CStringList
		M_slstProvCenter = New CStringList
		' No blank entry here, so file key n sits at index n-1.
		Call ReadCfgList(IIf(G_intEditWlType = WL21MMA, GSTR_CENTER_INFO_A_SECTION, GSTR_CENTER_INFO_D_SECTION), M_slstProvCenter, GSTR_CENTER_NOTES_SECTION, M_slstProvider)
	End Sub

	'登録できない電話番号の一覧
	Private Sub ReadIngoreList()
		G_slstIgnoreList = New CStringList
		' Passing Nothing means no notes section is ever read.
		Call ReadCfgList(GSTR_IGNORE_NUMBER_SECTION, G_slstIgnoreList, "", Nothing)
	End Sub

	'初期化ファイルのセクションのキー 1, 2, … を空になるまで一覧に加える（説明は同じキーで別セクション）
	Private Sub ReadCfgList(ByVal strSection As String, ByVal slstList As CStringList, ByVal strNotesSection As String, ByVal slstNotes As CStringList)
		Dim ini As New Cls_Ini
		Dim intI As Integer
		Dim strValue As String

		ini.Path = GetCfgFileName()
		ini.Read()
		intI = 1
		' Keys 1=a, 2=b with key 3 absent adds a and b and stops, so any key after the first gap
		' is never read.
		Do
			' The section is set on every pass because reading a note switches it away.
			ini.Section = strSection
			strValue = ini.GetString(CStr(intI), "")
			If strValue = "" Then Exit Do
			slstList.Add(strValue)
			If Not slstNotes Is Nothing Then
				ini.Section = strNotesSection
				' A missing note adds "" so both lists keep the same length.
				slstNotes.Add(ini.GetString(CStr(intI), ""))
			End If
			intI = intI + 1
		Loop
	End Sub
	
	Private Sub FrmWL21MM_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Activated
	End Sub
	
	Private Sub FrmWL21MM_KeyDown(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles Me.KeyDown
		If eventArgs.KeyCode = System.Windows.Forms.Keys.D Then
			If eventArgs.Control And eventArgs.Shift Then
				FrmDontShow.Show()
			End If
		End If
	End Sub
End Class
