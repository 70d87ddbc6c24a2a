' Event handlers for the main settings form keep the in-memory configuration udtWL21MMNowCfg in
' step with the screen. Each text box, combo box, numeric box, check box and radio button handler
' copies its control's value into a field of that structure, and most then call UpdateControls so
' that dependent controls are enabled or disabled. DataReaded reloads the lists and settings after
' a read and pushes them back to the screen through ViewSetData. A second set of handlers shows
' hint tooltips over disabled controls by hit-testing the cursor inside the parent group box.
' These share ToolTip2 to ToolTip11 across groups and use per-control flags so that each hint is
' shown once per hover.
Option Explicit On

Partial Friend Class frmWL21MM
    Inherits System.Windows.Forms.Form
    '========================================================================================
    '   Module      : Form1.frm
    '   Description : WhiteLock21 MM設定プログラムメインフォーム
    '========================================================================================
    '------------------------------------
    'フォームモジュール変数
    '------------------------------------

    'ツールチップ(GroupBox4)

    'ツールチップ(GroupBox2)

    'ツールチップ(GroupBox7)

    'ツールチップ(GpbSMSTel1,gpbSMSTel2)

    'ツールチップ表示時間（ミリ秒）

    '=========================== 画面関連 ===================================

    'WhiteLock21基本設定関連

    'メール通報設定関連
    'SMS電話番号

    Private Sub TxtSyozaiti_Enter(sender As Object, _
                                   e As EventArgs) Handles txtSyozaiti.Enter ' 2.0.0.2
        ' Entering the location box stores the fixed code 13, and the two boxes below store 14 and
        ' 15. The txtMessage boxes store their own array index in the same M_intNowMessage, so
        ' this one shared value records which input last took focus before UpdateControls runs.
        M_intNowMessage = 13
        UpdateControls()
    End Sub
    Private Sub TxtHassei_Enter(sender As Object, _
                                e As EventArgs) Handles txtHassei.Enter
        M_intNowMessage = 14
        UpdateControls()
    End Sub

    Private Sub TxtKaijo_Enter(sender As Object, _
                               e As EventArgs) Handles txtKaijo.Enter
        M_intNowMessage = 15
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Runs on every change of Text, whether typed or set from code. The check is called before the
    ''' copy, so whatever text FTextBoxNumberCheckZ leaves in the box is what lands in strSyozaiti.
    ''' UpdateControls comes last so that it sees the stored value.
    ''' </summary>
    Private Sub TxtSyozaiti_textChanged(sender As Object, _
                             e As EventArgs) Handles txtSyozaiti.TextChanged
        'テキストボックス(txtSyozaiti)の値が正しいかチェック
        Call FTextBoxNumberCheckZ(txtSyozaiti)

        'グローバル変数に格納 2007/08/05

        udtWL21MMNowCfg.strSyozaiti = txtSyozaiti.Text

        '各種コントロール制御
        UpdateControls()
    End Sub
    ''' <summary>
    ''' Same check-then-store pattern as the location box, but the text goes to strKeihouOnHd. The
    ''' field names do not follow the control names, so this pairing must be kept by hand when
    ''' fields are renamed.
    ''' </summary>
    Private Sub TxtHassei_textChanged(sender As Object, _
                  e As EventArgs) Handles txtHassei.TextChanged
        'テキストボックス(txtHassei)の値が正しいかチェック
        Call FTextBoxNumberCheckZ(txtHassei)

        'グローバル変数に格納 2007/08/05
        udtWL21MMNowCfg.strKeihouOnHd = txtHassei.Text

        '各種コントロール制御
        UpdateControls()

    End Sub
    ''' <summary>
    ''' Same pattern again, storing into strKeihouOffHd. The order is check, copy, then
    ''' UpdateControls, matching the other header boxes.
    ''' </summary>
    Private Sub TxtKaijo_textChanged(sender As Object, _
     e As EventArgs) Handles txtKaijo.TextChanged
        'テキストボックス(txtKaijo)の値が正しいかチェック
        Call FTextBoxNumberCheckZ(txtKaijo)

        'グローバル変数に格納 2007/08/05
        udtWL21MMNowCfg.strKeihouOffHd = txtKaijo.Text

        '各種コントロール制御
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Shared handler for the txtMessage array. It has no Handles clause, so it runs only for boxes
    ''' attached with AddHandler. Array.IndexOf finds which box raised the event, and that one index
    ''' selects both the box to check and the slot in strSettenInputMsg; box 3, for example, always
    ''' writes strSettenInputMsg(3). The sender must be an element of txtMessage, because IndexOf
    ''' returns -1 otherwise and txtMessage(-1) throws.
    ''' </summary>
    Private Sub TxtMessage_textChanged(sender As Object, _
                                       e As EventArgs)
        Dim lngIndex As Short

        lngIndex = System.Array.IndexOf(txtMessage, sender)

        'テキストボックスの値が正しいかチェック
        Call FTextBoxNumberCheckZ(txtMessage(lngIndex))

        'グローバル変数に格納 2007/08/05
        udtWL21MMNowCfg.strSettenInputMsg(lngIndex) = txtMessage(lngIndex).Text

        '各種コントロール制御
        UpdateControls()
    End Sub
    ''' <summary>
    ''' Shared Enter handler for the txtMessage array, also attached only through AddHandler. The
    ''' array index of the box becomes M_intNowMessage, so box 0 records 0, unlike the fixed 13 to
    ''' 15 used by the three header boxes.
    ''' </summary>
    Private Sub TxtMessage_Enter(eventSender As Object, _
                                 eventArgs As EventArgs)
        Dim lngIndex As Short

        ' Uses the same IndexOf lookup as the TextChanged handler. A sender outside the array
        ' would store -1 as the current message.
        lngIndex = System.Array.IndexOf(txtMessage, eventSender)

        M_intNowMessage = lngIndex


        UpdateControls()
    End Sub



    ''' <summary>
    ''' Opens the send/receive dialog for reading. This form is hidden first, and ShowDialog blocks
    ''' until FrmSendData21 closes. Nothing in this handler makes this form visible again.
    ''' </summary>
    Public Sub MnuReadTransFile_Click(eventSender As Object, _
                                      eventArgs As EventArgs) Handles mnuReadTransFile.Click
        '送受信画面へ
        Me.Visible = False
        ' The flag is set before ShowDialog so that it is already in place when the dialog starts.
        FrmSendData21.M_IsReadMode = True
        FrmSendData21.ShowDialog()

    End Sub


    ''' <summary>
    ''' Public refresh run after data has been read, with steps in a fixed order. The edit file name
    ''' is cleared first so that SetTitleBar shows no file. udtWL21MMNowCfg and udtWL21MMOldCfg go
    ''' to WL21MMCfgCopy before anything is re-read. The center and answer lists load before
    ''' ReadSettings, and only then are values shown and controls updated. Calling ViewSetData or
    ''' UpdateControls earlier would display the values from before the read.
    ''' </summary>
    Public Sub DataReaded()
        'ファイル名クリア(フォーマット用) 2007/07/27
        G_strEditFileName = ""

        'タイトル表示(フォーマット用) 2007/07/27
        SetTitleBar()

        '旧データ領域
        WL21MMCfgCopy(udtWL21MMNowCfg, udtWL21MMOldCfg)

        '各パラメータの読み込み
        '------------------変更この間 2006/11/14 id3.2 
        '通報センタ一覧読込み
        Call ReadMailCenterList()

        '回答者一覧の読込み
        Call ReadAnswerList()
        '------------------変更この間 2006/11/14 

        '設定値のロード
        Call ReadSettings()


        '設定データをコントロールに表示
        ViewSetData()
        '各種コントロール制御
        UpdateControls()

    End Sub

    ''' <summary>
    ''' Counterpart of DataReaded after a write. Only the enabled state of the controls is
    ''' refreshed; no values are reloaded or redisplayed.
    ''' </summary>
    Public Sub DataWrited()
        UpdateControls()

    End Sub

    '-------------------------------------------------------------------------------
    '   Method Name : NudIteiFuku_ValueChanged
    '   Description : 停復電時間の数値が変わった時に発生するイベント
    '-------------------------------------------------------------------------------

    Private Sub NudITeiFuku_ValueChanged(sender As Object, e As EventArgs) Handles nudITeiFuku.ValueChanged
        ' Convert.ToInt32 on the Decimal Value rounds to the nearest integer with ties going to
        ' the even number, so 2.5 stores 2 and 3.5 stores 4. Unlike most handlers here, this one
        ' does not call UpdateControls.
        udtWL21MMNowCfg.lngPowerCutTime = Convert.ToInt32(nudITeiFuku.Value)
    End Sub


    '-------------------------------------------------------------------------------
    '   Method Name : cmbTeikiDay_SelectedIndexChanged
    '   Description : 定期通報日数値が選択された時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub CmbTeikiDay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTeikiDay.SelectedIndexChanged
        ' Item 0 means no chosen day and is stored as 0. Any other item is stored as its own value
        ' through an implicit conversion of SelectedItem, so picking 15 stores 15. A cleared
        ' selection gives SelectedIndex -1, which takes the Else branch, where Nothing converts to
        ' 0.
        If cmbTeikiDay.SelectedIndex = 0 Then
            udtWL21MMNowCfg.intSiteibi = 0
        Else
            udtWL21MMNowCfg.intSiteibi = cmbTeikiDay.SelectedItem
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '   Method Name : cmbTeikiTime_SelectedIndexChanged
    '   Description : 定期通報時間値が選択された時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub CmbTeikiTime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTeikiTime.SelectedIndexChanged
        ' Item 0 stores -1 rather than 0, which keeps "no time" apart from a chosen hour 0. Any
        ' other item is stored as its own value through implicit conversion.
        If cmbTeikiTime.SelectedIndex = 0 Then
            udtWL21MMNowCfg.intSiteiji = -1
        Else
            udtWL21MMNowCfg.intSiteiji = cmbTeikiTime.SelectedItem
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   Method Name : shkSMSKobetu_CheckStateChanged
    '   Description : SMS個別通報チェックボックスに状態に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub ShkSMSKobetu_CheckStateChanged(sender As Object, e As EventArgs) Handles shkSMSKobetu.CheckStateChanged
        ' Only Checked sets blnOneOffCall, so Unchecked and Indeterminate both store False.
        ' UpdateControls then refreshes the other controls against the new flag.
        If shkSMSKobetu.CheckState = CheckState.Checked Then
            udtWL21MMNowCfg.blnOneOffCall = True
        Else
            udtWL21MMNowCfg.blnOneOffCall = False
        End If
        UpdateControls()
    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : rdbTuujouKobetu_CheckedChanged
    '   Description : メール個別通報ラジオボタンがチェックされた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub RdbTuujouKobetu_CheckedChanged(sender As Object, e As EventArgs) Handles rdbTuujouKobetu.CheckedChanged
        ' Stores 1 when checked and 0 otherwise. CheckedChanged also fires when the button loses
        ' its check, so the 0 is written at that moment.
        If rdbTuujouKobetu.Checked = True Then
            udtWL21MMNowCfg.intOnseiEnd = 1
        Else
            udtWL21MMNowCfg.intOnseiEnd = 0
        End If
        UpdateControls()
    End Sub


    '-------------------------------------------------------------------------------
    '   Method Name : rdbJidouSitei_CheckedChanged
    '   Description : 許可された電話番号のみニチャクラジオボタンがチェックされた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub RdbJidouSitei_CheckedChanged(sender As Object, e As EventArgs) Handles rdbJidouSitei.CheckedChanged
        ' The four auto-answer radio handlers each write one code to intJidouTyakusin: 0 here,
        ' then 1, 2 and 3 in the handlers that follow. None of them tests Checked, so each writes
        ' its code whenever its button changes state, whether it gains or loses the check. Only
        ' this handler enables the allowed-number boxes.
        Dim i As Integer
        udtWL21MMNowCfg.intJidouTyakusin = 0

        '許可された電話番号のみ
        For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb) Step 1
            ' Slots 1 to UBound(strAuthNumb) map onto txtJidouNo(0) onward, so a UBound of 6
            ' enables boxes 0 through 5. txtJidouNo must hold at least UBound elements, or the
            ' index throws.
            txtJidouNo(i - 1).Enabled = True
        Next i
        UpdateControls()
    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : rdbJidou1min_CheckedChanged
    '   Description : 1分毎に発信ラジオボタンがチェックされた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub RdbJidou1min_CheckedChanged(sender As Object, e As EventArgs) Handles rdbJidou1min.CheckedChanged
        Dim i As Integer
        udtWL21MMNowCfg.intJidouTyakusin = 1
        ' Uses the same slot-to-box mapping as the allowed-numbers handler, but disables the
        ' boxes. Their hover hints say numbers are entered only for the allowed-numbers choice.
        For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb) Step 1
            txtJidouNo(i - 1).Enabled = False
        Next i
        UpdateControls()
    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : rdbJidouAny_CheckedChanged
    '   Description : いずれかの電話番号に着信ラジオボタンがチェックされた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub RdbJidouAny_CheckedChanged(sender As Object, e As EventArgs) Handles rdbJidouAny.CheckedChanged
        Dim i As Integer
        udtWL21MMNowCfg.intJidouTyakusin = 2

        ' Same disabling loop with code 2. The boxes stay greyed, and their hints become reachable
        ' through GroupBox7_MouseMove.
        For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb) Step 1
            txtJidouNo(i - 1).Enabled = False
        Next i
        UpdateControls()
    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : rdbNoJidou_CheckedChanged
    '   Description : なしラジオボタンがチェックされた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub RdbNoJidou_CheckedChanged(sender As Object, e As EventArgs) Handles rdbNoJidou.CheckedChanged
        Dim i As Integer
        udtWL21MMNowCfg.intJidouTyakusin = 3

        ' Same disabling loop with code 3.
        For i = 1 To UBound(udtWL21MMNowCfg.strAuthNumb) Step 1
            txtJidouNo(i - 1).Enabled = False
        Next i
        UpdateControls()
    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : GroupBox4_MouseLeave
    '   Description : 通報先の設定(SMS)からマウスが離れた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub GroupBox4_MouseLeave(sender As Object, e As EventArgs) Handles GroupBox4.MouseLeave
        ' Clears the hint and resets shkSMSKobetuIn so that the next hover over the disabled check
        ' box shows the hint again. MouseMove cannot reset the flag when the cursor leaves the
        ' group box straight from inside the check box's rectangle, because no further move inside
        ' the group arrives.
        ToolTip2.RemoveAll()
        ToolTip2.Active() = False
        Me.shkSMSKobetuIn = False

    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : GroupBox4_MouseMove
    '   Description : 通報先の設定(SMS)にマウスが入った時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub GroupBox4_MouseMove(sender As Object, e As MouseEventArgs) Handles GroupBox4.MouseMove
        Dim x1 As Integer
        Dim y1 As Integer
        Dim x2 As Integer
        Dim y2 As Integer

        ' Location is relative to each control's parent, so the sum of the group box, pnlZentai
        ' and check box offsets is the check box's top-left corner in form client coordinates.
        ' This holds only while the group box sits directly in pnlZentai and pnlZentai sits
        ' directly on the form. Example: a group box at (10,200), a panel at (0,30) and a check
        ' box at (15,20) give x1 = 25 and y1 = 250.
        x1 = GroupBox4.Location.X + Me.pnlZentai.Location.X + Me.shkSMSKobetu.Location.X
        y1 = GroupBox4.Location.Y + Me.pnlZentai.Location.Y + Me.shkSMSKobetu.Location.Y
        ' The cursor is converted to the same form client coordinates instead of using e.Location,
        ' which is relative to the group box.
        x2 = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
        y2 = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y

        '通報先の設定(Sms)
        If Me.shkSMSKobetu.Enabled = False Then
            ' The comparisons are strict, so the border is excluded. With the example origin and a
            ' 100 by 20 check box, a cursor at (60,260) is inside, while x = 25 or x = 125 is not.
            ' The hint is offered only while the check box is disabled.
            If x2 > x1 And x2 < x1 + Me.shkSMSKobetu.Size.Width And y2 > y1 And y2 < y1 + Me.shkSMSKobetu.Size.Height Then
                ' The flag limits the hint to one showing per entry into the rectangle; without
                ' it, Show would run again on every mouse move.
                If Me.shkSMSKobetuIn = False Then
                    ' The hint is placed relative to the form, 50 pixels below the check box's top
                    ' edge.
                    ToolTip2.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip2.Show("SMS通報先の設定が無いときはチェックできません。", _
                                    Me, x1, y1 + 50, intTtpTime)
                    Me.shkSMSKobetuIn = True
                End If
            Else
                ' Outside the rectangle the hint is removed and the flag cleared, ready for the
                ' next entry.
                ToolTip2.RemoveAll()
                ToolTip2.Active() = False
                Me.shkSMSKobetuIn = False
            End If
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   Method Name : GroupBox2_MouseLeave
    '   Description : 通報媒体設定からマウスが離れた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub GroupBox2_MouseLeave(sender As Object, e As EventArgs) Handles GroupBox2.MouseLeave
        ' Both ToolTip2 and ToolTip3 are cleared because the day combo and the time combo each use
        ' one of them. ToolTip2 is also shown by other groups' handlers, so this clears any hint
        ' of theirs as well.
        ToolTip2.RemoveAll()
        ToolTip2.Active = False

        ToolTip3.RemoveAll()
        ToolTip3.Active = False
        Me.cmbTeikiDayIn = False
        Me.cmbTeikiTimeIn = False

    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : GroupBox2_MouseMove
    '   Description : 通報媒体設定にマウスが入った時に発生するイベント　
    '-------------------------------------------------------------------------------
    Private Sub GroupBox2_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GroupBox2.MouseMove
        Dim x1 As Integer
        Dim y1 As Integer
        Dim x2 As Integer
        Dim y2 As Integer
        Dim x3 As Integer
        Dim y3 As Integer


        ' Origins of the day and time combos in form client coordinates, built the same way as in
        ' GroupBox4_MouseMove.
        x1 = GroupBox2.Location.X + Me.pnlZentai.Location.X + Me.cmbTeikiDay.Location.X
        y1 = GroupBox2.Location.Y + Me.pnlZentai.Location.Y + Me.cmbTeikiDay.Location.Y
        x2 = GroupBox2.Location.X + Me.pnlZentai.Location.X + Me.cmbTeikiTime.Location.X
        y2 = GroupBox2.Location.Y + Me.pnlZentai.Location.Y + Me.cmbTeikiTime.Location.Y

        x3 = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
        y3 = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y

        '定期通報日数
        If Me.cmbTeikiDay.Enabled = False Then
            ' The day and time combos are tested independently, each with its own ToolTip and
            ' flag, so each hint opens and closes on its own.
            If x3 > x1 And x3 < x1 + Me.cmbTeikiDay.Size.Width _
                And y3 > y1 And y3 < y1 + Me.cmbTeikiDay.Size.Height Then
                If Me.cmbTeikiDayIn = False Then
                    ToolTip2.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip2.Show("通報先の設定(SMS)で、定期通報にチェックがあるときに有効です。" + _
                                vbNewLine + "1日～28日または日付を指定しないときは空白を選択します。", _
                                Me, x1, y1 + 50, intTtpTime)
                    Me.cmbTeikiDayIn = True
                End If
            Else
                ToolTip2.RemoveAll()
                ToolTip2.Active = False
                Me.cmbTeikiDayIn = False
            End If
        End If

        '定期通報時刻
        If Me.cmbTeikiTime.Enabled = False Then
            ' Same test for the time combo, using ToolTip3 and its own origin (x2, y2).
            If x3 > x2 And x3 < x2 + Me.cmbTeikiTime.Size.Width _
                And y3 > y2 And y3 < y2 + Me.cmbTeikiTime.Size.Height Then
                If Me.cmbTeikiTimeIn = False Then
                    ToolTip3.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip3.Show("通報先の設定(SMS)で、定期通報にチェックがあるときに有効です。" + _
                                vbNewLine + "0時～23時から選択します。", _
                                Me, x2, y2 + 50, intTtpTime)
                    Me.cmbTeikiTimeIn = True
                End If
            Else
                ToolTip3.RemoveAll()
                ToolTip3.Active = False
                Me.cmbTeikiTimeIn = False
            End If
        End If

    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : GroupBox7_MouseLeave
    '   Description : 自動着信からマウスが離れた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub GroupBox7_MouseLeave(sender As Object, e As EventArgs) Handles GroupBox7.MouseLeave
        ' Clears all six tooltips GroupBox7_MouseMove can show and resets every txtJidouNoIn flag.
        ' This covers the cursor leaving the group box while still inside one box's rectangle.
        Dim i As Integer
        ToolTip2.RemoveAll()
        ToolTip2.Active = False
        ToolTip3.RemoveAll()
        ToolTip3.Active = False
        ToolTip4.RemoveAll()
        ToolTip4.Active = False
        ToolTip5.RemoveAll()
        ToolTip5.Active = False
        ToolTip6.RemoveAll()
        ToolTip6.Active = False
        ToolTip7.RemoveAll()
        ToolTip7.Active = False
        For i = 0 To UBound(txtJidouNoIn)
            Me.txtJidouNoIn(i) = False
        Next i
    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : GroupBox7_MouseMove
    '   Description : 自動着信にマウスが入った時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub GroupBox7_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GroupBox7.MouseMove
        ' Allowed-number box i uses ToolTip(i + 2), from ToolTip2 for box 0 up to ToolTip7 for box
        ' 5. txtJidouNoIn(i) is its once-per-hover flag. Indexes past 5 match no branch, so no
        ' hint is shown for them, although their flag is still set.
        Dim i As Integer
        Dim x1 As Integer
        Dim y1 As Integer
        Dim x2 As Integer
        Dim y2 As Integer

        ' The cursor position is read once, outside the loop, because it is the same for every
        ' box.
        x2 = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
        y2 = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y

        '自動着信１～６
        For i = 0 To UBound(txtJidouNo)
            '動的配列打ち間違い修正
            x1 = GroupBox7.Location.X + Me.pnlZentai.Location.X + Me.txtJidouNo(i).Location.X
            ' Each box's origin is recomputed per index because every box has its own Location
            ' within GroupBox7.
            y1 = GroupBox7.Location.Y + Me.pnlZentai.Location.Y + Me.txtJidouNo(i).Location.Y
            ' Enabled boxes are skipped entirely, so their flags and tooltips are left untouched.
            If Me.txtJidouNo(i).Enabled = False Then
                If x2 > x1 And x2 < x1 + Me.txtJidouNo(i).Size.Width _
                    And y2 > y1 And y2 < y1 + Me.txtJidouNo(i).Size.Height Then
                    If Me.txtJidouNoIn(i) = False Then
                        If i = 0 Then
                            ToolTip2.Active = True
                            '変更1
                            'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                            ToolTip2.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" + vbNewLine + _
                                                    "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", _
                                                    Me, x1, y1 + 50, intTtpTime)
                        ElseIf i = 1 Then
                            ToolTip3.Active = True
                            '変更1
                            'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                            ToolTip3.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" + vbNewLine + _
                                                    "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", _
                                                    Me, x1, y1 + 50, intTtpTime)
                        ElseIf i = 2 Then
                            ToolTip4.Active = True
                            '変更1
                            'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                            ToolTip4.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" + vbNewLine + _
                                                    "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", _
                                                    Me, x1, y1 + 50, intTtpTime)
                        ElseIf i = 3 Then
                            ToolTip5.Active = True
                            '変更1
                            'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                            ToolTip5.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" + vbNewLine + _
                                                    "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", _
                                                    Me, x1, y1 + 50, intTtpTime)
                        ElseIf i = 4 Then
                            ToolTip6.Active = True
                            '変更1
                            'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                            ToolTip6.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" + vbNewLine + _
                                                    "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", _
                                                    Me, x1, y1 + 50, intTtpTime)
                        ElseIf i = 5 Then
                            ToolTip7.Active = True
                            '変更1
                            'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                            ToolTip7.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" + vbNewLine + _
                                                    "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", _
                                                    Me, x1, y1 + 50, intTtpTime)

                        End If
                        Me.txtJidouNoIn(i) = True
                    End If
                Else
                    ' Every disabled box whose rectangle does not hold the cursor takes this
                    ' branch on each move. Its hint is removed and its flag cleared as soon as the
                    ' cursor is elsewhere.
                    If i = 0 Then
                        ToolTip2.RemoveAll()
                        ToolTip2.Active = False
                    ElseIf i = 1 Then
                        ToolTip3.RemoveAll()
                        ToolTip3.Active = False
                    ElseIf i = 2 Then
                        ToolTip4.RemoveAll()
                        ToolTip4.Active = False
                    ElseIf i = 3 Then
                        ToolTip5.RemoveAll()
                        ToolTip5.Active = False
                    ElseIf i = 4 Then
                        ToolTip6.RemoveAll()
                        ToolTip6.Active = False
                    ElseIf i = 5 Then
                        ToolTip7.RemoveAll()
                        ToolTip7.Active = False
                    End If
                    Me.txtJidouNoIn(i) = False
                End If
            End If
        Next i
    End Sub

    '-------------------------------------------------------------------------------
    '   Method Name : GpbSMSTel_MouseLeave
    '   Description : 通報先からマウスが離れた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub GpbSMSTel1_MouseLeave(sender As Object, e As EventArgs) Handles gpbSMSTel1.MouseLeave
        ' Clears all ten tooltips, ToolTip2 to ToolTip11, and resets the index 0 entry of each
        ' hover flag array. Index 0 belongs to gpbSMSTel1 and index 1 to gpbSMSTel2.
        ToolTip2.RemoveAll()
        ToolTip2.Active = False
        ToolTip3.RemoveAll()
        ToolTip3.Active = False
        ToolTip4.RemoveAll()
        ToolTip4.Active = False
        ToolTip5.RemoveAll()
        ToolTip5.Active = False
        ToolTip6.RemoveAll()
        ToolTip6.Active = False
        ToolTip7.RemoveAll()
        ToolTip7.Active = False
        ToolTip8.RemoveAll()
        ToolTip8.Active = False
        ToolTip9.RemoveAll()
        ToolTip9.Active = False
        ToolTip10.RemoveAll()
        ToolTip10.Active = False
        ToolTip11.RemoveAll()
        ToolTip11.Active = False
        chkINSMS1In(0) = False
        chkINSMS2In(0) = False
        chkINSMS3In(0) = False
        chkINSMS4In(0) = False
        chkINSMS5In(0) = False
        chkINSMS6In(0) = False
        chkINSMS7In(0) = False
        chkINSMS8In(0) = False
        chkTeikiSMSIn(0) = False
        chkTeihukuSMSIN(0) = False
    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : GpbSMSTel1_MouseMove
    '   Description : 通報先にマウスが入った時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub GpbSMSTel1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel1.MouseMove
        ' Ten controls in gpbSMSTel1 are each hit-tested with their own ToolTip and flag: eight
        ' input check boxes plus the periodic and power-cut boxes. They use ToolTip2 to ToolTip11
        ' in that order, with flags at index 0 of the matching In arrays. The same ToolTip
        ' components are shared with the other groups' handlers.
        Dim x, y As Integer
        Dim x1, y1 As Integer
        Dim x2, y2 As Integer
        Dim x3, y3 As Integer
        Dim x4, y4 As Integer
        Dim x5, y5 As Integer
        Dim x6, y6 As Integer
        Dim x7, y7 As Integer
        Dim x8, y8 As Integer
        Dim x9, y9 As Integer
        Dim x10, y10 As Integer

        ' These origins use pnlSMS as the parent panel instead of pnlZentai. Each uses element 0
        ' of its control array, the one measured against gpbSMSTel1.
        x1 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkINSMS1(0).Location.X
        y1 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkINSMS1(0).Location.Y
        x2 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkINSMS2(0).Location.X
        y2 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkINSMS2(0).Location.Y
        x3 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkINSMS3(0).Location.X
        y3 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkINSMS3(0).Location.Y
        x4 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkINSMS4(0).Location.X
        y4 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkINSMS4(0).Location.Y
        x5 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkINSMS5(0).Location.X
        y5 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkINSMS5(0).Location.Y
        x6 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkINSMS6(0).Location.X
        y6 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkINSMS6(0).Location.Y
        x7 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkINSMS7(0).Location.X
        y7 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkINSMS7(0).Location.Y
        x8 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkINSMS8(0).Location.X
        y8 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkINSMS8(0).Location.Y
        x9 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkTeikiSMS(0).Location.X
        y9 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkTeikiSMS(0).Location.Y
        x10 = gpbSMSTel1.Location.X + Me.pnlSMS.Location.X + Me.chkTeihukuSMS(0).Location.X
        y10 = gpbSMSTel1.Location.Y + Me.pnlSMS.Location.Y + Me.chkTeihukuSMS(0).Location.Y

        ' The cursor is converted once into form client coordinates and tested against all ten
        ' rectangles.
        x = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
        y = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y

        'SMS通報先1
        If Me.chkINSMS1(0).Enabled = False Then
            ' Same strict rectangle test as the other groups. Each block below repeats it for one
            ' control, so adding a control means adding a block with an unused ToolTip and flag.
            If x > x1 And x < x1 + Me.chkINSMS1(0).Size.Width And y > y1 And y < y1 + Me.chkINSMS1(0).Size.Height Then
                If Me.chkINSMS1In(0) = False Then
                    ToolTip2.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip2.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "チェックされた入力を監視し通報します。", _
                                    Me, x1, y1 + 50, intTtpTime)
                    Me.chkINSMS1In(0) = True
                End If
            Else
                ToolTip2.RemoveAll()
                ToolTip2.Active = False
                Me.chkINSMS1In(0) = False
            End If
        End If
        'SMS通報先2
        If Me.chkINSMS2(0).Enabled = False Then
            If x > x2 And x < x2 + Me.chkINSMS2(0).Size.Width And y > y2 And y < y2 + Me.chkINSMS2(0).Size.Height Then
                If Me.chkINSMS2In(0) = False Then
                    ToolTip3.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip3.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "チェックされた入力を監視し通報します。", _
                                    Me, x2, y2 + 50, intTtpTime)
                    Me.chkINSMS2In(0) = True
                End If
            Else
                ToolTip3.RemoveAll()
                ToolTip3.Active = False
                Me.chkINSMS2In(0) = False
            End If
        End If
        'SMS通報先3
        If Me.chkINSMS3(0).Enabled = False Then
            If x > x3 And x < x3 + Me.chkINSMS3(0).Size.Width And y > y3 And y < y3 + Me.chkINSMS3(0).Size.Height Then
                If Me.chkINSMS3In(0) = False Then
                    ToolTip4.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip4.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "チェックされた入力を監視し通報します。", _
                                    Me, x3, y3 + 50, intTtpTime)
                    Me.chkINSMS3In(0) = True
                End If
            Else
                ToolTip4.RemoveAll()
                ToolTip4.Active = False
                Me.chkINSMS3In(0) = False
            End If
        End If
        'SMS通報先4
        If Me.chkINSMS4(0).Enabled = False Then
            If x > x4 And x < x4 + Me.chkINSMS4(0).Size.Width And y > y4 And y < y4 + Me.chkINSMS4(0).Size.Height Then
                If Me.chkINSMS4In(0) = False Then
                    ToolTip5.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip5.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "チェックされた入力を監視し通報します。", _
                                    Me, x4, y4 + 50, intTtpTime)
                    Me.chkINSMS4In(0) = True
                End If
            Else
                ToolTip5.RemoveAll()
                ToolTip5.Active = False
                Me.chkINSMS4In(0) = False
            End If
        End If
        'SMS通報先5
        If Me.chkINSMS5(0).Enabled = False Then
            If x > x5 And x < x5 + Me.chkINSMS5(0).Size.Width And y > y5 And y < y5 + Me.chkINSMS5(0).Size.Height Then
                If Me.chkINSMS5In(0) = False Then
                    ToolTip6.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip6.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "チェックされた入力を監視し通報します。", _
                                    Me, x5, y5 + 50, intTtpTime)
                    Me.chkINSMS5In(0) = True
                End If
            Else
                ToolTip6.RemoveAll()
                ToolTip6.Active = False
                Me.chkINSMS5In(0) = False
            End If
        End If
        'SMS通報先6
        If Me.chkINSMS6(0).Enabled = False Then
            If x > x6 And x < x6 + Me.chkINSMS6(0).Size.Width And y > y6 And y < y6 + Me.chkINSMS6(0).Size.Height Then
                If Me.chkINSMS6In(0) = False Then
                    ToolTip7.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip7.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "チェックされた入力を監視し通報します。", _
                                    Me, x6, y6 + 50, intTtpTime)
                    Me.chkINSMS6In(0) = True
                End If
            Else
                ToolTip7.RemoveAll()
                ToolTip7.Active = False
                Me.chkINSMS6In(0) = False
            End If
        End If
        'SMS通報先7
        If Me.chkINSMS7(0).Enabled = False Then
            If x > x7 And x < x7 + Me.chkINSMS7(0).Size.Width And y > y7 And y < y7 + Me.chkINSMS7(0).Size.Height Then
                If Me.chkINSMS7In(0) = False Then
                    ToolTip8.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip8.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "チェックされた入力を監視し通報します。", _
                                    Me, x7, y7 + 50, intTtpTime)
                    Me.chkINSMS7In(0) = True
                End If
            Else
                ToolTip8.RemoveAll()
                ToolTip8.Active = False
                Me.chkINSMS7In(0) = False
            End If
        End If
        'SMS通報先8
        If Me.chkINSMS8(0).Enabled = False Then
            If x > x8 And x < x8 + Me.chkINSMS8(0).Size.Width And y > y8 And y < y8 + Me.chkINSMS8(0).Size.Height Then
                If Me.chkINSMS8In(0) = False Then
                    ToolTip9.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip9.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "チェックされた入力を監視し通報します。", _
                                    Me, x8, y8 + 50, intTtpTime)
                    Me.chkINSMS8In(0) = True
                End If
            Else
                ToolTip9.RemoveAll()
                ToolTip9.Active = False
                Me.chkINSMS8In(0) = False
            End If
        End If
        '定期通報
        If Me.chkTeikiSMS(0).Enabled = False Then
            ' The periodic-report box uses ToolTip10 with flag chkTeikiSMSIn(0); its hint differs
            ' from the input boxes' hints only in its second line.
            If x > x9 And x < x9 + Me.chkTeikiSMS(0).Size.Width And y > y9 And y < y9 + Me.chkTeikiSMS(0).Size.Height Then
                If Me.chkTeikiSMSIn(0) = False Then
                    ToolTip10.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip10.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "定期通報する場合はチェックしてください。", _
                                    Me, x9, y9 + 50, intTtpTime)
                    Me.chkTeikiSMSIn(0) = True
                End If
            Else
                ToolTip10.RemoveAll()
                ToolTip10.Active = False
                Me.chkTeikiSMSIn(0) = False
            End If
        End If
        '停電復電通報
        If Me.chkTeihukuSMS(0).Enabled = False Then
            If x > x10 And x < x10 + Me.chkTeihukuSMS(0).Size.Width And y > y10 And y < y10 + Me.chkTeihukuSMS(0).Size.Height Then
                ' This flag array is spelled chkTeihukuSMSIN, unlike the In suffix used elsewhere,
                ' and both MouseLeave handlers use the same spelling.
                If Me.chkTeihukuSMSIN(0) = False Then
                    ToolTip11.Active = True
                    '変更1
                    'ShowメソッドのTimeOut引数にintTtpTimeを利用している。
                    ToolTip11.Show("通報先１のSMS電話番号が設定されているときに有効です。" + vbNewLine + _
                                    "停電復電時に通報する場合はチェックしてください。", _
                                    Me, x10, y10 + 50, intTtpTime)
                    Me.chkTeihukuSMSIN(0) = True
                End If
            Else
                ToolTip11.RemoveAll()
                ToolTip11.Active = False
                Me.chkTeihukuSMSIN(0) = False
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------
    '   Method Name : GpbSMSTel2_MouseLeave
    '   Description : 通報先からマウスが離れた時に発生するイベント
    '-------------------------------------------------------------------------------
    Private Sub GpbSMSTel2_MouseLeave(sender As Object, e As EventArgs) Handles gpbSMSTel2.MouseLeave
        ' Mirror of GpbSMSTel1_MouseLeave for the second group. It clears the same ten tooltips
        ' but resets flag index 1, leaving index 0 to gpbSMSTel1.
        ToolTip2.RemoveAll()
        ToolTip2.Active = False
        ToolTip3.RemoveAll()
        ToolTip3.Active = False
        ToolTip4.RemoveAll()
        ToolTip4.Active = False
        ToolTip5.RemoveAll()
        ToolTip5.Active = False
        ToolTip6.RemoveAll()
        ToolTip6.Active = False
        ToolTip7.RemoveAll()
        ToolTip7.Active = False
        ToolTip8.RemoveAll()
        ToolTip8.Active = False
        ToolTip9.RemoveAll()
        ToolTip9.Active = False
        ToolTip10.RemoveAll()
        ToolTip10.Active = False
        ToolTip11.RemoveAll()
        ToolTip11.Active = False
        chkINSMS1In(1) = False
        chkINSMS2In(1) = False
        chkINSMS3In(1) = False
        chkINSMS4In(1) = False
        chkINSMS5In(1) = False
        chkINSMS6In(1) = False
        chkINSMS7In(1) = False
        chkINSMS8In(1) = False
        chkTeikiSMSIn(1) = False
        chkTeihukuSMSIN(1) = False

    End Sub


#Region " Windows フォーム デザイナで生成されたコード "

#End Region

End Class
