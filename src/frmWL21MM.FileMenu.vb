' Handles the edits on the form's phone-number, SMS, automatic-number and message tabs, and runs
' the File menu: new, open, save as, overwrite and exit. The edit handlers write into
' udtWL21MMNowCfg and then call UpdateControls, which refreshes only the controls on the selected
' tab. IsUpdateControls is the shared guard: while it is False, UpdateControls returns at once and
' TxtJidouNo_TextChanged does not write back. Loading, saving and resetting each copy
' udtWL21MMNowCfg into udtWL21MMOldCfg. Every action that would discard or replace the current
' data first calls UpdateConfigFile, and a return of -1 stops that action.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmWL21MM
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' When the SMS number of a row is left empty, all ten SMS flags of that row are cleared at
	''' once. ViewSetData and UpdateControls then run whether or not the number was empty.
	''' </summary>
	Private Sub TxtTelNumSMS_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
		
		' The row index is the text box's TabIndex, used here without an offset. Changing the tab
		' order therefore changes which config slot is read and cleared.
		Dim Index As Short = CType(sender, System.Windows.Forms.TextBox).TabIndex
		If udtWL21MMNowCfg.strTelNumbSMS(Index) = "" Then
			'電話番号が未入力は、すぐ該当行の全機能無効
			udtWL21MMNowCfg.blnINSMS1(Index) = False
			udtWL21MMNowCfg.blnINSMS2(Index) = False
			udtWL21MMNowCfg.blnINSMS3(Index) = False
			udtWL21MMNowCfg.blnINSMS4(Index) = False
			udtWL21MMNowCfg.blnINSMS5(Index) = False
			udtWL21MMNowCfg.blnINSMS6(Index) = False
			udtWL21MMNowCfg.blnINSMS7(Index) = False
			udtWL21MMNowCfg.blnINSMS8(Index) = False
			udtWL21MMNowCfg.blnTeikiSMS(Index) = False
			udtWL21MMNowCfg.blnTeihukuSMS(Index) = False
		End If
		ViewSetData()
		UpdateControls()
		
	End Sub
	
	''' <summary>
	''' The control's TabIndex is 0-based and the config array is 1-based. For example, TabIndex 0
	''' writes lngChatTime(1). The Decimal Value is converted implicitly, which Option Strict Off
	''' allows.
	''' </summary>
	Private Sub NudIN_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim Index As Short = CType(sender, System.Windows.Forms.NumericUpDown).TabIndex	' Get the selected option using the index
		udtWL21MMNowCfg.lngChatTime(Index + 1) = nudIN(Index).Value
	End Sub
	''' <summary>
	''' Unchecked stores 0, and both Checked and Indeterminate store 1. For example, the box with
	''' TabIndex 2 writes intSettenType(3).
	''' </summary>
	Private Sub ChkInAB_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim Index As Short = CType(sender, System.Windows.Forms.CheckBox).TabIndex	' Get the selected option using the index
		If chkInAB(Index).CheckState = System.Windows.Forms.CheckState.Unchecked Then
			udtWL21MMNowCfg.intSettenType(Index + 1) = 0
		Else
			udtWL21MMNowCfg.intSettenType(Index + 1) = 1
		End If
		UpdateControls()
	End Sub
	
	''' <summary>
	''' The text box is passed to FTextBoxNumberCheck before any write-back. The text is stored only
	''' while IsUpdateControls is True, so the text assignments made in ResetConfigData, where the
	''' flag is False, are not copied back into the config.
	''' </summary>
	Private Sub TxtJidouNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		
		Dim Index As Short = CType(sender, System.Windows.Forms.TextBox).TabIndex
		
		Call FTextBoxNumberCheck(txtJidouNo(Index))
		'数値チェック OK?
		If IsUpdateControls = True Then
			udtWL21MMNowCfg.strAuthNumb(Index + 1) = txtJidouNo(Index).Text
			UpdateControls()
		End If
	End Sub
	
	''' <summary>
	''' Each section runs only when its tab is selected, so controls on hidden tabs keep their last
	''' state until their tab is selected and this is called again. The version label at the end is
	''' updated on every call.
	''' </summary>
	Private Sub UpdateControls()
		'===============================================================
		' 処理概要 : コントロール再構築・表示
		'
		' 引    数 : なし
		'
		' 戻 り 値 : なし
		'
		' 機能説明 : ファイルの内容をコントロールに反映する
		'
		' 備    考 :
		'===============================================================
		
		Dim iCnt As Short
		Dim sMsg As String
		Dim iLen As Short
		Dim blnold_UpdateControls As Boolean
		
		If IsUpdateControls = False Then
			Exit Sub
		End If
		
		' The saved value is always True here, because of the early exit above. The flag is
		' cleared next so that control changes made below cannot run UpdateControls again or
		' trigger write-backs from within it.
		blnold_UpdateControls = IsUpdateControls
		
		IsUpdateControls = False
		
		'==========================================================
		'電話番号設定(一般設定)
		'==========================================================
		If TabControl1.SelectedIndex = 1 Then
			' Tab 1 covers rows 1 to WL21MM_TEL_MAXNUM. The config arrays and Frame2 use the row
			' number itself, while the check-box arrays are 0-based and take iCnt - 1.
			For iCnt = 1 To WL21MM_TEL_MAXNUM
				Frame2(iCnt).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(64, 64, 128))
				
				'電話番号の入力がなかった場合チェックボックスを使用不可とする
				'電話番号の入力がある場合チェックボックスを使用可能とする
				If udtWL21MMNowCfg.strTelNumb(iCnt) = "" Then
					' A row with no phone number has all ten of its check boxes disabled. The
					' stored flags are left unchanged here.
					chkIN1(iCnt - 1).Enabled = False
					chkIN2(iCnt - 1).Enabled = False
					chkIN3(iCnt - 1).Enabled = False
					chkIN4(iCnt - 1).Enabled = False
					chkIN5(iCnt - 1).Enabled = False
					chkIN6(iCnt - 1).Enabled = False
					chkIN7(iCnt - 1).Enabled = False
					chkIN8(iCnt - 1).Enabled = False
					chkZenOrTei(iCnt - 1).Enabled = False
					chkTeihuku(iCnt - 1).Enabled = False
				Else
					chkIN1(iCnt - 1).Enabled = True
					chkIN2(iCnt - 1).Enabled = True
					chkIN3(iCnt - 1).Enabled = True
					chkIN4(iCnt - 1).Enabled = True
					chkIN5(iCnt - 1).Enabled = True
					chkIN6(iCnt - 1).Enabled = True
					chkIN7(iCnt - 1).Enabled = True
					chkIN8(iCnt - 1).Enabled = True
					chkZenOrTei(iCnt - 1).Enabled = True
					chkTeihuku(iCnt - 1).Enabled = True
				End If
				
				ToolTip1.SetToolTip(chkIN1(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkIN2(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkIN3(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkIN4(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkIN5(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkIN6(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkIN7(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkIN8(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkZenOrTei(iCnt - 1), TTP_ZENKAIJOCHK)
				ToolTip1.SetToolTip(chkTeihuku(iCnt - 1), TTP_TEIHUKUCHK)
				
				' The caption of this check box is reset on every refresh, whatever it held
				' before.
				chkZenOrTei(iCnt - 1).Text = "全解除"
			Next iCnt
		End If
		
		'==========================================================
		'電話番号設定(SMS) 入力帳票ON
		'==========================================================
		If TabControl1.SelectedIndex = 2 Then
			' Tab 2 repeats the tab-1 logic for the SMS number table, using the SMS flag check
			' boxes and their own tooltips.
			For iCnt = 1 To WL21MM_TEL_MAXNUM
				'電話番号の入力がなかった場合チェックボックスを使用不可とする
				'電話番号の入力がある場合チェックボックスを使用可能とする
				If udtWL21MMNowCfg.strTelNumbSMS(iCnt) = "" Then
					chkINSMS1(iCnt - 1).Enabled = False
					chkINSMS2(iCnt - 1).Enabled = False
					chkINSMS3(iCnt - 1).Enabled = False
					chkINSMS4(iCnt - 1).Enabled = False
					chkINSMS5(iCnt - 1).Enabled = False
					chkINSMS6(iCnt - 1).Enabled = False
					chkINSMS7(iCnt - 1).Enabled = False
					chkINSMS8(iCnt - 1).Enabled = False
					chkTeikiSMS(iCnt - 1).Enabled = False
					chkTeihukuSMS(iCnt - 1).Enabled = False
				Else
					chkINSMS1(iCnt - 1).Enabled = True
					chkINSMS2(iCnt - 1).Enabled = True
					chkINSMS3(iCnt - 1).Enabled = True
					chkINSMS4(iCnt - 1).Enabled = True
					chkINSMS5(iCnt - 1).Enabled = True
					chkINSMS6(iCnt - 1).Enabled = True
					chkINSMS7(iCnt - 1).Enabled = True
					chkINSMS8(iCnt - 1).Enabled = True
					chkTeikiSMS(iCnt - 1).Enabled = True
					chkTeihukuSMS(iCnt - 1).Enabled = True
				End If
				
				ToolTip1.SetToolTip(chkINSMS1(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkINSMS2(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkINSMS3(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkINSMS4(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkINSMS5(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkINSMS6(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkINSMS7(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkINSMS8(iCnt - 1), TTP_INCHK)
				ToolTip1.SetToolTip(chkTeikiSMS(iCnt - 1), TTP_TEIKICHK)
				ToolTip1.SetToolTip(chkTeihukuSMS(iCnt - 1), TTP_TEIHUKUCHK)
				
			Next iCnt
		End If
		
		'==========================================================
		'SMS配信設定
		'==========================================================
		If TabControl1.SelectedIndex = 0 Then
			
			' Tab 0 starts with these three controls disabled. Each is enabled only if some row
			' that has an SMS number meets its condition.
			shkSMSKobetu.Enabled = False
			cmbTeikiDay.Enabled = False
			cmbTeikiTime.Enabled = False
			
			' The first row with a number and any one of its ten flags set enables shkSMSKobetu,
			' and Exit For stops the search there. For example, if only row 3 has a number and
			' only blnTeikiSMS(3) is True, the control is enabled on row 3.
			For iCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
				If udtWL21MMNowCfg.strTelNumbSMS(iCnt) <> "" Then
					If udtWL21MMNowCfg.blnINSMS1(iCnt) = True Then
						shkSMSKobetu.Enabled = True
						Exit For
					ElseIf udtWL21MMNowCfg.blnINSMS2(iCnt) = True Then 
						shkSMSKobetu.Enabled = True
						Exit For
					ElseIf udtWL21MMNowCfg.blnINSMS3(iCnt) = True Then 
						shkSMSKobetu.Enabled = True
						Exit For
					ElseIf udtWL21MMNowCfg.blnINSMS4(iCnt) = True Then 
						shkSMSKobetu.Enabled = True
						Exit For
					ElseIf udtWL21MMNowCfg.blnINSMS5(iCnt) = True Then 
						shkSMSKobetu.Enabled = True
						Exit For
					ElseIf udtWL21MMNowCfg.blnINSMS6(iCnt) = True Then 
						shkSMSKobetu.Enabled = True
						Exit For
					ElseIf udtWL21MMNowCfg.blnINSMS7(iCnt) = True Then 
						shkSMSKobetu.Enabled = True
						Exit For
					ElseIf udtWL21MMNowCfg.blnINSMS8(iCnt) = True Then 
						shkSMSKobetu.Enabled = True
						Exit For
					ElseIf udtWL21MMNowCfg.blnTeikiSMS(iCnt) = True Then 
						shkSMSKobetu.Enabled = True
						Exit For
					ElseIf udtWL21MMNowCfg.blnTeihukuSMS(iCnt) = True Then 
						shkSMSKobetu.Enabled = True
						Exit For
					End If
				End If
			Next iCnt
			
			' The day and time combos depend only on blnTeikiSMS, and again only on rows that have
			' an SMS number.
			For iCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
				If udtWL21MMNowCfg.strTelNumbSMS(iCnt) <> "" Then
					If udtWL21MMNowCfg.blnTeikiSMS(iCnt) = True Then
						cmbTeikiDay.Enabled = True
						cmbTeikiTime.Enabled = True
						Exit For
					End If
				End If
			Next iCnt
			
			' Both radio buttons follow the Boolean result of ChkOnseiTelNo2 together.
			If ChkOnseiTelNo2() = False Then
				rdbTuujouKobetu.Enabled = False
				rdbTuuhouAll.Enabled = False
			Else
				rdbTuujouKobetu.Enabled = True
				rdbTuuhouAll.Enabled = True
			End If
		End If
		
		'==========================================================
		'要件文字
		'==========================================================
		If TabControl1.SelectedIndex = 3 Then
			' Tab 3 shows the length of the text MakeMessage builds for each message, which is not
			' always the raw text box. The entry whose number equals M_intNowMessage is drawn
			' bold. Numbers 13, 14 and 15 are used below for the three header fields, and 0 leaves
			' every entry regular.
			For iCnt = 1 To UBound(udtWL21MMNowCfg.strSettenInputMsg)
				sMsg = MakeMessage(iCnt)
				If M_intNowMessage = iCnt Then
					lblMes(iCnt).Font = New System.Drawing.Font((lblMes(iCnt).Font), System.Drawing.FontStyle.Bold)
				Else
					lblMes(iCnt).Font = New System.Drawing.Font((lblMes(iCnt).Font), System.Drawing.FontStyle.Regular)
				End If
				iLen = CountMojiSuu(sMsg)
				lblMojiSuu(iCnt).Text = CStr(iLen)
				
			Next iCnt
			
			sMsg = udtWL21MMNowCfg.strSyozaiti
			If M_intNowMessage = 13 Then
				lblSyozaiti.Font = New System.Drawing.Font((lblSyozaiti.Font), System.Drawing.FontStyle.Bold)
			Else
				lblSyozaiti.Font = New System.Drawing.Font((lblSyozaiti.Font), System.Drawing.FontStyle.Regular)
			End If
			iLen = CountMojiSuu(sMsg)
			lblNoSyozaiti.Text = CStr(iLen)
			' The count turns red only when it is above the limit; a length equal to
			' SYOZAITI_INFO_MAX still shows in the normal color. The two header fields below
			' follow the same rule with their own limits.
			If iLen <= SYOZAITI_INFO_MAX Then
				lblNoSyozaiti.ForeColor = System.Drawing.SystemColors.ControlText
			Else
				lblNoSyozaiti.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
			End If
			
			sMsg = udtWL21MMNowCfg.strKeihouOnHd
			If M_intNowMessage = 14 Then
				lblHassei.Font = New System.Drawing.Font((lblHassei.Font), System.Drawing.FontStyle.Bold)
			Else
				lblHassei.Font = New System.Drawing.Font((lblHassei.Font), System.Drawing.FontStyle.Regular)
			End If
			iLen = CountMojiSuu(sMsg)
			lblNoHassei.Text = CStr(iLen)
			If iLen <= HASSEI_HD_MAX Then
				lblNoHassei.ForeColor = System.Drawing.SystemColors.ControlText
			Else
				lblNoHassei.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
			End If
			
			sMsg = udtWL21MMNowCfg.strKeihouOffHd
			If M_intNowMessage = 15 Then
				lblKaijo.Font = New System.Drawing.Font((lblKaijo.Font), System.Drawing.FontStyle.Bold)
			Else
				lblKaijo.Font = New System.Drawing.Font((lblKaijo.Font), System.Drawing.FontStyle.Regular)
			End If
			iLen = CountMojiSuu(sMsg)
			lblNoKaijo.Text = CStr(iLen)
			If iLen <= KAJO_HD_MAX Then
				lblNoKaijo.ForeColor = System.Drawing.SystemColors.ControlText
			Else
				lblNoKaijo.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
			End If
		End If
		
		'==========================================================
		'通報装置のバージョン
		'==========================================================
		If TabControl1.SelectedIndex = 4 Then
			' Any '?' in the device strings is shown as a space. After ResetConfigData empties
			' these strings, the labels show only their captions.
			lblSimTel.Text = "SIMｶｰﾄﾞの電話番号：" & simTel.Replace("?"c, " "c)
			lblUM01Ser.Text = "無線モジュールの製造番号：" & um01Ser.Replace("?"c, " "c)
			lblUM01Ver.Text = "無線モジュールのファームウェアバージョン：" & um01Ver.Replace("?"c, " "c)
			lblWL21Ver.Text = "通報装置のソフトウェアバージョン：" & wl21Ver.Replace("?"c, " "c)
		End If
		
		' An empty G_strTipVersion shows the ??? text instead of a version.
		If G_strTipVersion <> "" Then
			lblVersion.Text = "本体バージョン " & G_strTipVersion
		Else
			lblVersion.Text = "本体バージョン ???"
		End If
		
		
		' The flag is put back to True, so the next edit event can refresh the controls again.
		IsUpdateControls = blnold_UpdateControls
		
	End Sub
	
	''' <summary>
	''' Returns Len(S), the number of UTF-16 characters, not bytes. The function is declared without
	''' a return type, so it returns Object, and the callers convert that to Short.
	''' </summary>
	Private Function CountMojiSuu(ByRef S As String)
		'=========================================================
		' 処理概要 : 文字数をカウントする
		'
		' 引　　数 : 数えたい文字列
		'
		' 戻 り 値 : 文字数
		'
		' 機能説明 : 文字列の文字数を返す
		'
		' 備　　考 :
		'=========================================================
		
		CountMojiSuu = Len(S)
	End Function
	
	''' <summary>
	''' Closing is cancelled when UpdateConfigFile returns -1. Otherwise FrmDontShow is closed as
	''' well, if the app is ending or the user closed this form.
	''' </summary>
	Private Sub FrmWL21MM_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim iRet As Short
		iRet = UpdateConfigFile
		If iRet = -1 Then
			eventArgs.Cancel = True
		Else
			If G_blnEndOfApp = True Or eventArgs.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
				FrmDontShow.Close()
			End If
		End If
	End Sub
	
	''' <summary>
	''' Me.Close raises FormClosing, so after this check UpdateConfigFile runs a second time from
	''' the closing handler. G_blnEndOfApp is set before closing so that the closing handler also
	''' closes FrmDontShow.
	''' </summary>
	Public Sub MnuEndOfApp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEndOfApp.Click
		Dim iRet As Short
		iRet = UpdateConfigFile
		If iRet <> -1 Then
			G_blnEndOfApp = True
			Me.Close()
		End If
	End Sub
	
	Public Sub MnuFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFile.Click
	End Sub

    ''' <summary>
    ''' Returns True only when ReadConfigFile does not return -1 and no error is raised. On success
    ''' it records the file name and device type, refreshes the title, snapshots the data and
    ''' refreshes the view. On an error it resets the cursor, logs the error and returns False.
    ''' </summary>
    Private Function DoFileOpen(ByRef sFile As String) As Boolean
        On Error GoTo proc_err

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        DoFileOpen = False

        If Not ReadConfigFile(sFile, Me.Handle.ToInt32()) = -1 Then
            G_strEditFileName = sFile
            G_intEditWlType = udtWL21MMNowCfg.intWlType
            SetTitleBar()

            ' The snapshot is taken right after the read, so udtWL21MMOldCfg matches the file that
            ' was just loaded.
            WL21MMCfgCopy(udtWL21MMNowCfg, udtWL21MMOldCfg)
            ViewSetData()
            DoFileOpen = True
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Exit Function
proc_err:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
        FrmDontShow.G_showLogMsg()
    End Function
	Public Sub MnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
	End Sub
	
	Public Sub MnuViewVersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuViewVersion.Click
		FrmAbout.ShowDialog()
	End Sub
	
	''' <summary>
	''' MakeZenkaiTeidenTeiki runs before the error handler is installed. Both dialogs are set up
	''' alike, but only the save dialog is shown, and its chosen name is copied into the open
	''' dialog. The file name, title and snapshot change only when SaveConfigFile returns 0.
	''' </summary>
	Public Sub MnuMakeConfigFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMakeConfigFile.Click
		Dim sFile As String
		MakeZenkaiTeidenTeiki()
		
		On Error GoTo proc_err
		dlgFileActionOpen.DefaultExt = "*.INI"
		dlgFileActionSave.DefaultExt = "*.INI"
		
		dlgFileActionOpen.Filter = "設定ファイル (*.INI)|*.INI"
		dlgFileActionSave.Filter = "設定ファイル (*.INI)|*.INI"
		
		dlgFileActionOpen.Title = "名前をつけて保存"
		dlgFileActionSave.Title = "名前をつけて保存"
		
		' The current file name is offered in the dialog only when it is not blank after trimming.
		If "" <> VB.Trim(G_strEditFileName) Then
			dlgFileActionOpen.FileName = G_strEditFileName
			dlgFileActionSave.FileName = G_strEditFileName
		End If
		
		dlgFileActionOpen.CheckFileExists = True
		dlgFileActionOpen.CheckPathExists = True
		dlgFileActionSave.CheckPathExists = True
		
		dlgFileActionOpen.ShowReadOnly = False
		
		Dim result As System.Windows.Forms.DialogResult = dlgFileActionSave.ShowDialog()
		
		' On cancel, proc_exit resets the cursor, which has not yet been changed at this point.
		If result = System.Windows.Forms.DialogResult.Cancel Then
			'処理初期化
			GoTo proc_exit
		End If
		
		dlgFileActionOpen.FileName = dlgFileActionSave.FileName
		
		sFile = dlgFileActionOpen.FileName
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		If SaveConfigFile(sFile, False, Me.Handle.ToInt32()) = 0 Then
			G_strEditFileName = dlgFileActionOpen.FileName
			SetTitleBar()
			
			WL21MMCfgCopy(udtWL21MMNowCfg, udtWL21MMOldCfg)
		End If
proc_exit: 
        Me.Cursor = System.Windows.Forms.Cursors.Default
		Exit Sub 
proc_err: 
        ' Error 2 is dropped without a message or log entry. Every other error is logged, and the
        ' cursor is reset at proc_exit.
        If Err.Number <> 2 Then
            ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
            FrmDontShow.G_showLogMsg()
        End If
        Resume proc_exit
	End Sub
	
	''' <summary>
	''' M_intNowMessage is set to 0 even when UpdateConfigFile cancels, so no message label stays
	''' bold at the next refresh. The reset, view refresh and control refresh run only when the
	''' result is not -1.
	''' </summary>
	Public Sub MnuNewConfigFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewConfigFile.Click
		
		Dim iRet As Short
		iRet = UpdateConfigFile
		M_intNowMessage = 0
		
		If iRet <> -1 Then
			ResetConfigData()
			ViewSetData()
			UpdateControls()
		End If
	End Sub
	
	''' <summary>
	''' Uses the same dialog setup as Save As, but shows the open dialog and copies its name into
	''' the save dialog. DoFileOpen handles the cursor and load errors, and this handler reports
	''' only that the file could not be opened. Error 2 is ignored here as in the other handlers.
	''' </summary>
	Public Sub MnuOpenConfigFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpenConfigFile.Click
		Dim sFile As String
		Dim iRet As Short
        Dim result As System.Windows.Forms.DialogResult
		
		On Error GoTo proc_err
		iRet = UpdateConfigFile
		If iRet <> -1 Then
			
			dlgFileActionOpen.DefaultExt = "*.INI"
			dlgFileActionSave.DefaultExt = "*.INI"
			
			dlgFileActionOpen.Filter = "設定ファイル (*.INI)|*.INI"
			dlgFileActionSave.Filter = "設定ファイル (*.INI)|*.INI"
			
			dlgFileActionOpen.Title = "ﾌｧｲﾙを開く"
			dlgFileActionSave.Title = "ﾌｧｲﾙを開く"
			
			If "" <> VB.Trim(G_strEditFileName) Then
				dlgFileActionOpen.FileName = G_strEditFileName
				dlgFileActionSave.FileName = G_strEditFileName
			End If
			
			dlgFileActionOpen.CheckFileExists = True
			dlgFileActionOpen.CheckPathExists = True
			dlgFileActionSave.CheckPathExists = True
			
			dlgFileActionOpen.ShowReadOnly = False
			
			result = dlgFileActionOpen.ShowDialog()
			If result = System.Windows.Forms.DialogResult.Cancel Then
				GoTo proc_exit
			End If
			
			dlgFileActionSave.FileName = dlgFileActionOpen.FileName

            sFile = dlgFileActionOpen.FileName

            If DoFileOpen(sFile) Then
                UpdateControls()
            Else
                MsgBox(dlgFileActionOpen.FileName & "は開けませんでした", MsgBoxStyle.Exclamation, "WL21N設定")
            End If
        End If
proc_exit: 
		Exit Sub 
proc_err: 
        If Err.Number <> 2 Then
            ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
            FrmDontShow.G_showLogMsg()
        End If

        Resume proc_exit
	End Sub
	
	Public Sub MnuOverwriteFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOverwriteFile.Click
		
		MakeZenkaiTeidenTeiki()

        On Error GoTo proc_err
        ' And binds tighter than Or, so the test reads: the name is empty, or Dir found nothing.
        ' When sDir is "", the dot checks are always true. In either case the save goes through
        ' Save As, which calls MakeZenkaiTeidenTeiki a second time.
        Dim sDir As String = Dir(G_strEditFileName, FileAttribute.Normal)
        If G_strEditFileName = "" Or sDir = "" And sDir <> "." And sDir <> ".." Then
            MnuMakeConfigFile_Click(mnuMakeConfigFile, New System.EventArgs())
            GoTo proc_exit
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The snapshot is refreshed only when SaveConfigFile returns 0. The cursor is reset at
        ' proc_exit whether or not the save succeeded.
        If SaveConfigFile(G_strEditFileName, True, Me.Handle.ToInt32()) = 0 Then
            '■上書き保存正常終了
            WL21MMCfgCopy(udtWL21MMNowCfg, udtWL21MMOldCfg)
        End If


proc_exit:
        Me.Cursor = System.Windows.Forms.Cursors.Default
Exit Sub
proc_err:
        If Err.Number <> 2 Then
            ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
            FrmDontShow.G_showLogMsg()
        End If

        Resume proc_exit

	End Sub
	
	Public Sub MnuSelPort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSelPort.Click
		FrmSelCommPort.ShowDialog()
	End Sub
	
	''' <summary>
	''' Clearing IsUpdateControls first stops the text assignments below from writing back through
	''' TxtJidouNo_TextChanged. The method resets the config, copies it into the text boxes,
	''' snapshots it, clears the device info and the file name, and then sets the flag to True.
	''' </summary>
	Private Sub ResetConfigData()
		Dim i As Short
		'-----------------------------------------------
		IsUpdateControls = False
		'-----------------------------------------------
		ResetWL21MMCfg(udtWL21MMNowCfg)
		'==========================================================
		'電話番号設定
		'==========================================================
		txtTelHead.Text = Trim(udtWL21MMNowCfg.strTelHead)
		' txtTelNum is indexed by the row number itself, while the SMS and automatic-number text
		' boxes below are 0-based and take i - 1.
		For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
			txtTelNum(i).Text = Trim(udtWL21MMNowCfg.strTelNumb(i))
		Next 
		
		For i = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
			txtTelNumSMS(i - 1).Text = Trim(udtWL21MMNowCfg.strTelNumbSMS(i))
		Next 
		
		For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb)
			txtJidouNo(i - 1).Text = Trim(udtWL21MMNowCfg.strAuthNumb(i))
		Next 
		'==========================================================
		'要件文字
		'==========================================================
		txtSyozaiti.Text = udtWL21MMNowCfg.strSyozaiti
		txtHassei.Text = udtWL21MMNowCfg.strKeihouOnHd
		txtKaijo.Text = udtWL21MMNowCfg.strKeihouOffHd
		
		For i = 1 To UBound(udtWL21MMNowCfg.strSettenInputMsg)
			txtMessage(i).Text = udtWL21MMNowCfg.strSettenInputMsg(i)
		Next 
		'==========================================================
		'ファイルのバックアップ取得
		'==========================================================
		WL21MMCfgCopy(udtWL21MMNowCfg, udtWL21MMOldCfg)
		'==========================================================
		'通報装置イベント
		'==========================================================
		wl21Ver = ""
		um01Ver = ""
		um01Ser = ""
		simTel = ""
		
		G_strTipVersion = ""
		
		IsUpdateControls = True
		
		
		' With the name empty, the next overwrite falls through to Save As.
		G_strEditFileName = ""
		SetTitleBar()
	End Sub
End Class
