' Loads the shared settings record udtWL21MMNowCfg into the form's controls, writes edits back
' into it, and checks it before it is sent to the device. ViewSetData fills every control through
' ViewOtherSet and ViewQcastMsg while IsUpdateControls is False; the TextChanged handlers test
' that flag, so they copy control text into the record only for user edits and not while the form
' is being loaded. The send menu runs a fixed series of checks and stops at the first failure;
' only then does it hide this form and open FrmSendData21 in write mode. UpdateConfigFile asks
' whether to save when UpdateWlCfg reports a change, and the tab handler brings the matching panel
' to the front.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmWL21MM
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Copies the record into the controls. The phone text boxes txtTelNum and the record's arrays
    ''' are indexed from 1, while the checkbox arrays and txtTelNumSMS are indexed from 0, hence i
    ''' against i - 1.
    ''' </summary>
    Private Sub ViewSetData()
        Dim i As Short
        ' Stops the TextChanged handlers from writing back into the record while it is being
        ' loaded. Setting txtTelNum text here raises TxtTelNum_TextChanged, which calls this
        ' method again, and only this flag ends that loop.
        IsUpdateControls = False
        txtTelHead.Text = udtWL21MMNowCfg.strTelHead
        For i = 1 To WL21MM_TEL_MAXNUM
            txtTelNum(i).Text = udtWL21MMNowCfg.strTelNumb(i)
            chkIN1(i - 1).Checked = udtWL21MMNowCfg.blnIN1(i)
            chkIN2(i - 1).Checked = udtWL21MMNowCfg.blnIN2(i)
            chkIN3(i - 1).Checked = udtWL21MMNowCfg.blnIN3(i)
            chkIN4(i - 1).Checked = udtWL21MMNowCfg.blnIN4(i)
            chkIN5(i - 1).Checked = udtWL21MMNowCfg.blnIN5(i)
            chkIN6(i - 1).Checked = udtWL21MMNowCfg.blnIN6(i)
            chkIN7(i - 1).Checked = udtWL21MMNowCfg.blnIN7(i)
            chkIN8(i - 1).Checked = udtWL21MMNowCfg.blnIN8(i)
            chkZenOrTei(i - 1).Checked = udtWL21MMNowCfg.blnZenkaijo(i)
            chkTeihuku(i - 1).Checked = udtWL21MMNowCfg.blnTeihuku(i)

            chkINSMS1(i - 1).Checked = udtWL21MMNowCfg.blnINSMS1(i)
            chkINSMS2(i - 1).Checked = udtWL21MMNowCfg.blnINSMS2(i)
            chkINSMS3(i - 1).Checked = udtWL21MMNowCfg.blnINSMS3(i)
            chkINSMS4(i - 1).Checked = udtWL21MMNowCfg.blnINSMS4(i)
            chkINSMS5(i - 1).Checked = udtWL21MMNowCfg.blnINSMS5(i)
            chkINSMS6(i - 1).Checked = udtWL21MMNowCfg.blnINSMS6(i)
            chkINSMS7(i - 1).Checked = udtWL21MMNowCfg.blnINSMS7(i)
            chkINSMS8(i - 1).Checked = udtWL21MMNowCfg.blnINSMS8(i)
            chkTeikiSMS(i - 1).Checked = udtWL21MMNowCfg.blnTeikiSMS(i)
            chkTeihukuSMS(i - 1).Checked = udtWL21MMNowCfg.blnTeihukuSMS(i)
            txtTelNumSMS(i - 1).Text = udtWL21MMNowCfg.strTelNumbSMS(i)
        Next i
        ' Trims the stored numbers for display only; the record keeps its own copies until the
        ' user edits a box.
        For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb)
            txtJidouNo(i - 1).Text = Trim(udtWL21MMNowCfg.strAuthNumb(i))
        Next i

        ViewOtherSet()
        Call ViewQcastMsg()
        ' Set again only after every part of the view is filled, so later edits reach the record.
        IsUpdateControls = True
    End Sub

    ''' <summary>
    ''' Loads the option-button, spin-box and combo-box settings. The calling number boxes
    ''' txtJidouNo can be typed into only in mode 0, where numbers are given.
    ''' </summary>
    Private Sub ViewOtherSet()
        Dim i As Short
        ' Any true value checks the box (1) and false clears it (0).
        shkSMSKobetu.CheckState = IIf(udtWL21MMNowCfg.blnOneOffCall, 1, 0)
        ' Only the value 1 selects the per-target option; every other value selects the
        ' all-targets option.
        If udtWL21MMNowCfg.intOnseiEnd = 1 Then
            rdbTuujouKobetu.Checked = True
        Else
            rdbTuuhouAll.Checked = True
        End If
        ' Values 0 to 3 each select one option button. Any other value changes neither the buttons
        ' nor whether txtJidouNo can be edited.
        If udtWL21MMNowCfg.intJidouTyakusin = 0 Then
            rdbJidouSitei.Checked = True
            For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb)
                txtJidouNo(i - 1).Enabled = True
            Next i
        ElseIf udtWL21MMNowCfg.intJidouTyakusin = 1 Then
            rdbJidou1min.Checked = True
            For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb)
                txtJidouNo(i - 1).Enabled = False
            Next i
        ElseIf udtWL21MMNowCfg.intJidouTyakusin = 2 Then
            rdbJidouAny.Checked = True
            For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb)
                txtJidouNo(i - 1).Enabled = False
            Next i
        ElseIf udtWL21MMNowCfg.intJidouTyakusin = 3 Then
            rdbNoJidou.Checked = True
            For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb)
                txtJidouNo(i - 1).Enabled = False
            Next i
        End If
        For i = 1 To UBound(udtWL21MMNowCfg.intSettenType)
            ' A type of 0 leaves the box clear; any other value checks it, so 2 shows the same as
            ' 1.
            chkInAB(i - 1).CheckState = IIf(udtWL21MMNowCfg.intSettenType(i) = 0, 0, 1)
        Next i
        '警報継続時間
        For i = 1 To UBound(udtWL21MMNowCfg.lngChatTime)
            nudIN(i - 1).Value = udtWL21MMNowCfg.lngChatTime(i)
        Next i
        '警報継続時間
        For i = 1 To UBound(udtWL21MMNowCfg.lngChatTime)
            udtWL21MMNowCfg.lngChatTime(i) = nudIN(i - 1).Value
        Next
        nudITeiFuku.Value = udtWL21MMNowCfg.lngPowerCutTime

        ' Day 0 and hour -1 mean nothing is set, and the combo boxes show an empty entry for them;
        ' any other number is matched against the combo items.
        If udtWL21MMNowCfg.intSiteibi = 0 Then
            cmbTeikiDay.SelectedItem = ""
        Else
            cmbTeikiDay.SelectedItem = udtWL21MMNowCfg.intSiteibi
        End If
        If udtWL21MMNowCfg.intSiteiji = -1 Then
            cmbTeikiTime.SelectedItem = ""
        Else
            cmbTeikiTime.SelectedItem = udtWL21MMNowCfg.intSiteiji
        End If
    End Sub
    ''' <summary>
    ''' Fills the message text boxes from fixed-length string fields. Each value is cut at its first
    ''' null character, and then trailing spaces are removed. Example: "ABC  " &amp; vbNullChar
    ''' &amp; "xyz" becomes "ABC  " and then "ABC".
    ''' </summary>
    Private Sub ViewQcastMsg()
        Dim i As Short
        Dim strTmp As String
        strTmp = udtWL21MMNowCfg.strSyozaiti
        If InStr(1, strTmp, vbNullChar, CompareMethod.Binary) > 0 Then
            strTmp = Mid(strTmp, 1, InStr(1, strTmp, vbNullChar, CompareMethod.Binary) - 1)
        End If
        txtSyozaiti.Text = RTrim(strTmp)

        strTmp = udtWL21MMNowCfg.strKeihouOnHd
        If InStr(1, strTmp, vbNullChar, CompareMethod.Binary) > 0 Then
            strTmp = Mid(strTmp, 1, InStr(1, strTmp, vbNullChar, CompareMethod.Binary) - 1)
        End If
        txtHassei.Text = RTrim(strTmp)

        strTmp = udtWL21MMNowCfg.strKeihouOffHd
        If InStr(1, strTmp, vbNullChar, CompareMethod.Binary) > 0 Then
            strTmp = Mid(strTmp, 1, InStr(1, strTmp, vbNullChar, CompareMethod.Binary) - 1)
        End If
        txtKaijo.Text = RTrim(strTmp)

        ' txtMessage is indexed from 1, the same as strSettenInputMsg, so index i is used in both.
        For i = 1 To UBound(udtWL21MMNowCfg.strSettenInputMsg)
            strTmp = udtWL21MMNowCfg.strSettenInputMsg(i)
            If InStr(1, strTmp, vbNullChar, CompareMethod.Binary) > 0 Then
                strTmp = Mid(strTmp, 1, InStr(1, strTmp, vbNullChar, CompareMethod.Binary) - 1)
            End If
            txtMessage(i).Text = RTrim(strTmp)
        Next i
    End Sub
    ''' <summary>
    ''' Checks run in this order: phone target set, per-target notification choice (result 1 or 2
    ''' picks the message), SMS message text, scheduled report time. The first failure shows its
    ''' message and the send is cancelled.
    ''' </summary>
    Public Sub MnuSendData_Click(ByVal eventSender As System.Object, _
                                 ByVal eventArgs As System.EventArgs) Handles mnuSendData.Click
        'V1.50追加 ↓
        If ChkTelSetting() = -1 Then
            MsgBox(G_NOTELNO_MESS)
            Exit Sub
        End If
        If ChkSettingNew() = 1 Then
            MsgBox(G_NOTUUHOCHK_MESS)
            Exit Sub
        ElseIf ChkSettingNew() = 2 Then
            MsgBox(G_NOTUUHOCHKSMS_MESS)
            Exit Sub
        End If
        If ChkSMSMess() <> "" Then
            ' ChkSMSMess returns text that names the problem, and it goes in front of the fixed
            ' message.
            MsgBox(ChkSMSMess() & G_NOTSMSMESS_MESS)
            Exit Sub
        End If
        If ChkTeikiTimeSetting() = -1 Then
            MsgBox(G_NOTEIKITIME_MESS)
            Exit Sub
        End If
        ' When errors are to be ignored, the detailed ChkSetting pass is skipped. In both paths
        ' this form is hidden before the send dialog opens modally.
        If GetIgnoreErrors() Then
            Me.Visible = False
            FrmSendData21.M_IsReadMode = False
            FrmSendData21.ShowDialog()
        Else
            'V1.50改造 ↓
            If ChkSetting() = 0 Then
                Me.Visible = False
                FrmSendData21.M_IsReadMode = False
                FrmSendData21.ShowDialog()
            End If
        End If
    End Sub
    'V1.50追加 ↓
    Private Sub SelectTab1()
        ' Tab indexes start at 0, so SelectTab1 opens the first tab.
        TabControl1.SelectTab(0)
    End Sub
    Private Sub SelectTab2()
        TabControl1.SelectTab(1)
    End Sub
    Private Sub SelectTab3()
        TabControl1.SelectTab(2)
    End Sub
    Private Sub SelectTab4()
        TabControl1.SelectTab(3)
    End Sub
    Private Sub SelectTab5()
        TabControl1.SelectTab(4)
    End Sub

    'V1.50改造 ↑
    Private Function ChkSetting() As Short
        ' Returns -1 after showing every problem found in one message box, or 0 if none was found.
        ' Only the first problem moves to its tab and focuses its control, because blnErr is still
        ' False at that point.
        Dim intMojiSuu As Short
        Dim intCount As Short
        Dim blnErr As Boolean
        Dim strTelNum As String
        Dim strMessage As String
        Dim intMessID As Short
        Dim blnForceChM As Boolean
        blnErr = False
        blnForceChM = False
        strMessage = "以下の内容に誤りがあります" & vbNewLine & vbNewLine

        strTelNum = udtWL21MMNowCfg.strTelHead
        ' An empty prefix is accepted, and so is an empty phone number below; only length is
        ' checked.
        If Len(strTelNum) = 0 Then
        ElseIf Len(strTelNum) > HEAD110_FIO_MAXLEN Then
            strMessage = strMessage & "電話番号の先頭に付加する番号は" & HEAD110_FIO_MAXLEN & "桁まで設定できます。" & vbNewLine
            If blnErr = False Then
                SelectTab1()
                txtTelHead.Focus()
            End If
            blnErr = True
        End If

        For intCount = 1 To WL21MM_TEL_MAXNUM
            strTelNum = udtWL21MMNowCfg.strTelNumb(intCount)
            If Len(strTelNum) = 0 Then
            ElseIf Len(strTelNum) > TEL110_FIO_MAXLEN Then
                strMessage = strMessage & "通報先" & intCount & "：電話番号は" & TEL110_FIO_MAXLEN & "桁まで設定できます。" & vbNewLine
                If blnErr = False Then
                    SelectTab1()
                    txtTelNum(intCount).Focus()
                End If
                blnErr = True
            Else
                ' The number is compared with the block list by its last 8 characters. Example:
                ' "0312345678" is looked up as "12345678". Shorter numbers are compared whole.
                If G_slstIgnoreList.IndexOf(VB.Right(strTelNum, 8)) <> -1 Then
                    strMessage = strMessage & "通報先" & intCount & "：この電話番号は登録できません。" & vbNewLine
                    If blnErr = False Then
                        SelectTab1()
                        txtTelNum(intCount).Focus()
                    End If
                    blnErr = True
                End If
            End If
        Next intCount

        For intCount = 1 To WL21MM_TEL_MAXNUM
            strTelNum = udtWL21MMNowCfg.strTelNumbSMS(intCount)
            If Len(strTelNum) = 0 Then
            ElseIf Len(strTelNum) > TEL110_FIO_MAXLEN Then
                strMessage = strMessage & "通報先" & intCount & "：電話番号は" & TEL110_FIO_MAXLEN & "桁まで設定できます。" & vbNewLine
                If blnErr = False Then
                    SelectTab3()
                    ' The SMS number boxes are indexed from 0, unlike txtTelNum(intCount) in the
                    ' loop above.
                    txtTelNumSMS(intCount - 1).Focus()
                End If
                blnErr = True
            Else
                If G_slstIgnoreList.IndexOf(VB.Right(strTelNum, 8)) <> -1 Then
                    strMessage = strMessage & "通報先" & intCount & "：この電話番号は登録できません。" & vbNewLine
                    If blnErr = False Then
                        SelectTab3()
                        txtTelNumSMS(intCount - 1).Focus()
                    End If
                    blnErr = True
                End If
            End If
        Next intCount
        'V1.50削除 ↑↓
        If blnForceChM = True Then
            If CanConvMessageCode(udtWL21MMNowCfg.strSyozaiti, False, False, True) = False Then
                strMessage = strMessage & "所在地情報：使用できない文字があります。" & vbNewLine
                If blnErr = False Then
                    SelectTab4()
                    txtSyozaiti.Focus()
                End If
                blnErr = True
            End If
            If CanConvMessageCode(udtWL21MMNowCfg.strKeihouOnHd, False, False, True) = False Then
                strMessage = strMessage & "警報発生ヘッダ：使用できない文字があります。" & vbNewLine
                If blnErr = False Then
                    SelectTab4()
                    txtHassei.Focus()
                End If
                blnErr = True
            End If

            If CanConvMessageCode(udtWL21MMNowCfg.strKeihouOffHd, False, False, True) = False Then
                strMessage = strMessage & "警報解除ヘッダ：使用できない文字があります。" & vbNewLine
                If blnErr = False Then
                    SelectTab4()
                    txtKaijo.Focus()
                End If
                blnErr = True
            End If

            For intMessID = 1 To UBound(udtWL21MMNowCfg.strSettenInputMsg)
                If CanConvMessageCode(udtWL21MMNowCfg.strSettenInputMsg(intMessID), False, False, True) = False Then
                    strMessage = strMessage & lblMes(intMessID).Text & "：使用できない文字があります。" & vbNewLine
                    If blnErr = False Then
                        SelectTab4()
                        txtMessage(intMessID).Focus()
                    End If
                    blnErr = True
                End If
            Next intMessID

            intMojiSuu = CountMojiSuu(udtWL21MMNowCfg.strSyozaiti)
            lblNoSyozaiti.Text = intMojiSuu
            If intMojiSuu > SYOZAITI_INFO_MAX Then
                strMessage = strMessage & lblSyozaiti.Text & "：文字数が設定数を超えています。" & vbNewLine
                If blnErr = False Then
                    SelectTab4()
                    txtSyozaiti.Focus()
                End If
                blnErr = True
            End If

            intMojiSuu = CountMojiSuu(udtWL21MMNowCfg.strKeihouOnHd)
            lblNoHassei.Text = intMojiSuu
            If intMojiSuu > HASSEI_HD_MAX Then
                strMessage = strMessage & lblHassei.Text & "：文字数が設定数を超えています。" & vbNewLine
                If blnErr = False Then
                    SelectTab4()
                    txtHassei.Focus()
                End If
                blnErr = True
            End If

            intMojiSuu = CountMojiSuu(udtWL21MMNowCfg.strKeihouOffHd)
            lblNoKaijo.Text = intMojiSuu
            If intMojiSuu > KAJO_HD_MAX Then
                strMessage = strMessage & lblKaijo.Text & "：文字数が設定数を超えています。" & vbNewLine
                If blnErr = False Then
                    SelectTab4()
                    txtKaijo.Focus()
                End If
                blnErr = True
            End If

            For intMessID = 1 To UBound(udtWL21MMNowCfg.strSettenInputMsg)
                intMojiSuu = CountMojiSuu(udtWL21MMNowCfg.strSettenInputMsg(intMessID))
                lblMojiSuu(intMessID).Text = intMojiSuu
            Next intMessID
        End If

        ' The closing instruction is added even when nothing failed, but the message is shown only
        ' if blnErr was set.
        strMessage = strMessage & vbNewLine
        strMessage = strMessage & "[OK]ボタンを選択して、設定内容を修正して下さい。"
        If blnErr = True Then
            MsgBox(strMessage, MsgBoxStyle.Exclamation, "設定エラー")
            ChkSetting = -1
        Else
            ChkSetting = 0
        End If
    End Function
    ''' <summary>
    ''' Returns 1 if the user chose to save, 0 if there was no change or the user declined, and -1
    ''' if the user cancelled. If an error happens before a result is assigned, the function returns
    ''' the Short default, 0.
    ''' </summary>
    Private Function UpdateConfigFile() As Short
        On Error GoTo UpdateConfigFileError
        Dim wAns As Short
        Dim strMsg As String
        wAns = 0
        If UpdateWlCfg() = True Then
            strMsg = "設定内容の変更があります。" & vbNewLine
            strMsg = strMsg & "現在の設定を保存しますか？"
            ' The button flags are added together: AbortRetryIgnore (2) Or OkCancel (1) gives 3,
            ' which is YesNoCancel. Adding Question (32) makes the style value 35, so the answers
            ' are Yes, No or Cancel.
            wAns = MsgBox(strMsg, MsgBoxStyle.Question Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel, "設定内容の保存")
            If wAns = MsgBoxResult.Yes Then
                ' Saves through the same handler as the overwrite menu item before reporting 1.
                MnuOverwriteFile_Click(mnuOverwriteFile, New System.EventArgs())
                UpdateConfigFile = 1
            ElseIf wAns = MsgBoxResult.No Then
                UpdateConfigFile = 0
            Else
                UpdateConfigFile = -1
            End If
        Else
            UpdateConfigFile = 0
        End If
UpdateConfigFileExit:
        Exit Function
UpdateConfigFileError:
        ' Error number 2 ends the function without a log entry; every other error is reported
        ' through ErrMsg and shown in the log.
        If Err.Number <> 2 Then
            ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl)
            FrmDontShow.G_showLogMsg()
        End If
        Resume UpdateConfigFileExit
    End Function

    Private Sub SetToolTipText()
        Dim i As Short
        Dim strSetText As String
        ToolTip1.SetToolTip(lblVersion, "設定を読み書きした時に得られる本体のチップバージョンを表示します")
        ToolTip1.SetToolTip(txtTelHead, "電話番号の先頭に付加する番号を入力します。")
        strSetText = "市外局番から電話番号を入力します。"
        strSetText = strSetText & "'-'(ﾊｲﾌﾝ)は入力不要です"
        ' txtTelNum is indexed from 1 and chkInAB from 0, so the two loops cover their controls
        ' from different starting indexes.
        For i = 1 To WL21MM_TEL_MAXNUM
            ToolTip1.SetToolTip(txtTelNum(i), strSetText)
        Next i
        strSetText = "外部信号入力に接続する信号を選択します。"
        strSetText = strSetText & "a接点はチェック無し、b接点はチェックを入れます。"
        strSetText = strSetText & vbNewLine & "チェックを入れた信号は警報無しのとき、短絡状態でなければなりません"
        For i = 1 To SETTEN_MAX_NUM
            ToolTip1.SetToolTip(chkInAB(i - 1), strSetText)
        Next i

        strSetText = "入力信号が警報時に送信する内容、全角30文字以内で設定して下さい"
        ToolTip1.SetToolTip(txtMessage(1), strSetText)
        ToolTip1.SetToolTip(txtMessage(3), strSetText)
        ToolTip1.SetToolTip(txtMessage(5), strSetText)
        ToolTip1.SetToolTip(txtMessage(7), strSetText)
        ToolTip1.SetToolTip(txtMessage(2), strSetText)
        ToolTip1.SetToolTip(txtMessage(4), strSetText)
        ToolTip1.SetToolTip(txtMessage(6), strSetText)
        ToolTip1.SetToolTip(txtMessage(8), strSetText)
        ToolTip1.SetToolTip(txtMessage(9), "停電及び復電(電源復帰)時に送信する内容、全角30文字以内で設定して下さい")
        ToolTip1.SetToolTip(txtMessage(10), "定期通報で送信する内容、全角30文字以内で設定して下さい")
        ToolTip1.SetToolTip(txtMessage(11), "復電の時、送信するﾒｯｾｰｼﾞ")
        ToolTip1.SetToolTip(txtMessage(12), "定期通報の時、送信するﾒｯｾｰｼﾞ")
        ToolTip1.SetToolTip(txtHassei, "警報発生時に文頭に付く文字、全角8文字以内で設定して下さい")
        ToolTip1.SetToolTip(txtKaijo, "警報解除時に文頭に付く文字、全角8文字以内で設定して下さい")
        ToolTip1.SetToolTip(txtSyozaiti, "警報発生の所在地情報、全角25文字以内で設定して下さい")
    End Sub

    ''' <summary>
    ''' Returns the stored message for Index. The value is not cut at a null character, unlike the
    ''' text shown by ViewQcastMsg.
    ''' </summary>
    Private Function MakeMessage(ByRef Index As Short) As String
        Dim strMsg As String
        strMsg = ""
        strMsg = strMsg & udtWL21MMNowCfg.strSettenInputMsg(Index)
        MakeMessage = strMsg
    End Function

    Private Sub TabControl1_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles TabControl1.Click
        Dim index As Short
        Dim OK As Boolean
        ' Each text field is set to Off and then to Hiragana, so its IME mode really changes and
        ' Hiragana input is turned on again every time a tab is clicked. Only txtMessage 1 to 10
        ' are reset this way.
        txtHassei.ImeMode = System.Windows.Forms.ImeMode.Off
        txtHassei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        txtKaijo.ImeMode = System.Windows.Forms.ImeMode.Off
        txtKaijo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        txtSyozaiti.ImeMode = System.Windows.Forms.ImeMode.Off
        txtSyozaiti.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        For index = 1 To 10
            txtMessage(index).ImeMode = System.Windows.Forms.ImeMode.Off
            txtMessage(index).ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Next index

        OK = True
        If OK = False And TabControl1.SelectedIndex = 3 Then
            MsgBox("SMSの通報先が設定されていないためメッセージの設定はできません")
            TabControl1.SelectTab(M_intPrevTab)
            Exit Sub
        End If

        ' Tab 0 shows the general panel, 1 the first Picture1 panel, 2 the SMS panel, 3 the
        ' message panel, and 4 the confirmation panel. Opening tab 3 also sets the current message
        ' number back to 0.
        index = TabControl1.SelectedIndex
        If index = 0 Then
            pnlZentai.Enabled = True
            pnlZentai.BringToFront()
        ElseIf index = 1 Then
            Picture1(0).Enabled = True
            Picture1(0).BringToFront()
        ElseIf index = 2 Then
            pnlSMS.Enabled = True
            pnlSMS.BringToFront()
        ElseIf index = 3 Then
            M_intNowMessage = 0
            Picture1(2).Enabled = True
            Picture1(2).BringToFront()
        ElseIf index = 4 Then
            pnlKakuninn.Enabled = True
            pnlKakuninn.BringToFront()
        End If
        ' Stores the current tab, which is the tab to return to when a tab change has to be
        ' undone.
        M_intPrevTab = TabControl1.SelectedIndex
        UpdateControls()
    End Sub

    Private Sub TxtTelHead_TextChanged(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) Handles txtTelHead.TextChanged
        ' The number check runs even while the form is being loaded; only user edits are written
        ' to the record.
        Call FTextBoxNumberCheck(txtTelHead)
        If IsUpdateControls = False Then Exit Sub
        udtWL21MMNowCfg.strTelHead = txtTelHead.Text
        UpdateControls()
    End Sub

    Private Sub TxtTelNum_Leave(ByVal eventSender As System.Object, _
                                ByVal e As System.EventArgs)
        Dim Index As Short
        ' Array.IndexOf finds which box raised the event. The same Index is then used to reach the
        ' record, which is valid because both are indexed from 1.
        Index = Array.IndexOf(Me.txtTelNum, eventSender)
        '「追加仕様」
        '電話番号２～６の電話番号を削除した場合。だけ
        '関連する入力チェックと全開・定周を全てクリアする
        If udtWL21MMNowCfg.strTelNumb(Index) = "" Then
            udtWL21MMNowCfg.blnIN1(Index) = False
            udtWL21MMNowCfg.blnIN2(Index) = False
            udtWL21MMNowCfg.blnIN3(Index) = False
            udtWL21MMNowCfg.blnIN4(Index) = False
            udtWL21MMNowCfg.blnIN5(Index) = False
            udtWL21MMNowCfg.blnIN6(Index) = False
            udtWL21MMNowCfg.blnIN7(Index) = False
            udtWL21MMNowCfg.blnIN8(Index) = False
            udtWL21MMNowCfg.blnZenkaijo(Index) = False
            udtWL21MMNowCfg.blnTeihuku(Index) = False
        End If
        ' Reloads the whole view so the cleared checkboxes appear unchecked.
        Call ViewSetData()
        UpdateControls()
    End Sub

    Private Sub TxtTelNum_TextChanged(ByVal eventSender As System.Object, _
                                      ByVal eventArgs As System.EventArgs)
        Dim Index As Short
        Index = Array.IndexOf(Me.txtTelNum, eventSender)
        ' Checks the text before the flag test, the same as for the prefix box.
        Call FTextBoxNumberCheck(txtTelNum(Index))
        If IsUpdateControls = False Then Exit Sub
        udtWL21MMNowCfg.strTelNumb(Index) = txtTelNum(Index).Text

        '「追加仕様」
        '電話番号２～６の電話番号を削除した場合。だけ
        '関連する入力チェックと全開・定周を全てクリアする
        If udtWL21MMNowCfg.strTelNumb(Index) = "" Then
            udtWL21MMNowCfg.blnIN1(Index) = False
            udtWL21MMNowCfg.blnIN2(Index) = False
            udtWL21MMNowCfg.blnIN3(Index) = False
            udtWL21MMNowCfg.blnIN4(Index) = False
            udtWL21MMNowCfg.blnIN5(Index) = False
            udtWL21MMNowCfg.blnIN6(Index) = False
            udtWL21MMNowCfg.blnIN7(Index) = False
            udtWL21MMNowCfg.blnIN8(Index) = False
            udtWL21MMNowCfg.blnZenkaijo(Index) = False
            udtWL21MMNowCfg.blnTeihuku(Index) = False
        End If
        ' This call sets txtTelNum text again, which raises this handler again. The second call
        ' leaves at the IsUpdateControls test, because ViewSetData has set the flag to False.
        Call ViewSetData()
        UpdateControls()
    End Sub

End Class
