' Sets up the main configuration form when it loads, and keeps an in-memory configuration record
' in step with its check boxes and SMS phone-number boxes. The Load handler reads settings and
' reference lists, fills the combo boxes, and groups the designer's individual controls into
' arrays. It then attaches shared event handlers to those arrays, resets the configuration, shows
' it on the controls, and copies it with WL21MMCfgCopy. The IsUpdateControls flag is False during
' setup and True afterwards; the SMS phone handler checks it so that it does not write to the
' configuration while the form is still being filled. Each check-box handler finds its slot from
' the sender's TabIndex, so the 1-based configuration arrays and the 0-based control arrays must
' stay aligned.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmWL21MM
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters. Settings and lists are read first, then the control arrays are
    ''' built and their handlers attached. ResetConfigData and ViewSetData come next, then the
    ''' configuration copy. Only after that is IsUpdateControls set to True and the first tab
    ''' processed, so the form starts from a reset configuration rather than from leftover values.
    ''' </summary>
    Private Sub FrmWL21MM_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strEtcMess As String

        ' The input groups are initialised before any handler is attached, so these calls cannot
        ' trigger the CheckedChanged or TextChanged handlers set up later in this method.
        txtJidouNoIn.Initialize()

        chkINSMS1In.Initialize()
        chkINSMS2In.Initialize()
        chkINSMS3In.Initialize()
        chkINSMS4In.Initialize()
        chkINSMS5In.Initialize()
        chkINSMS6In.Initialize()
        chkINSMS7In.Initialize()
        chkINSMS8In.Initialize()
        chkTeikiSMSIn.Initialize()
        chkTeihukuSMSIN.Initialize()

        chkIN1In.Initialize()
        chkIN2In.Initialize()
        chkIN3In.Initialize()
        chkIN4In.Initialize()
        chkIN5In.Initialize()
        chkIN6In.Initialize()
        chkIN7In.Initialize()
        chkIN8In.Initialize()
        chkZenOrTeiIn.Initialize()
        chkTeihukuIN.Initialize()

        ' Any edit type other than the two known values falls back to WL21MMA, so the rest of the
        ' form always runs with one of these two types.
        If (Not (G_intEditWlType = WL21MMA)) And (Not (G_intEditWlType = WL21MMD)) Then
            G_intEditWlType = WL21MMA
        End If

        ' Stays False until setup is finished. TxtTelNumSMS_TextChanged exits on this flag, so
        ' text set while the form loads is not written back to udtWL21MMNowCfg.
        IsUpdateControls = False
        M_intPrevTab = 0

        'コンフィグファイル読み込み
        Call ReadSettings()
        'タイトル表示（増設数表示）
        Call SetTitleBar()

        '保守センタデータ読込み
        Call ReadMailCenterList()
        Call ReadAnswerList()

        Call ReadProviderList()
        Call ReadIngoreList()

        ' Cleared before ReadMojiLimit runs further down, so ReadMojiLimit and any later
        ' message-length logic start with this option off.
        blnUseCmbMsgMaxLen = False

        'ProsessMsg
        strEtcMess = Chr(13) & Chr(10) & "本ソフトウェアは、非常通報装置 ( WhiteLock21MM ) の"
        strEtcMess = strEtcMess & "動作設定を行います。"
        strEtcMess = strEtcMess & "設定の前に、WhiteLock21MM 本体、"
        strEtcMess = strEtcMess & "ＡＣアダプター、通信ケーブルを準備して下さい。" & Chr(13) & Chr(10)
        strEtcMess = strEtcMess & "設定の手順：１．この画面の設定項目を入力、選択します。" & Chr(13) & Chr(10)
        strEtcMess = strEtcMess & "　　　　　　　　２．画面上部のメニューから[通信ポート設定"
        strEtcMess = strEtcMess & "(O)]を選択して通信ポートを決定します。" & Chr(13) & Chr(10)
        strEtcMess = strEtcMess & "　　　　　　　　３．メニューから[設定データ転送(R)]を選択"
        strEtcMess = strEtcMess & "します。" & Chr(13) & Chr(10)
        ' The guidance texts are built by joining pieces with Chr(13) & Chr(10) for line breaks.
        ' Because labels wrap long text, only these explicit pairs force new lines.
        lblProsessMsg.Text = strEtcMess
        'Messinfo
        strEtcMess = "メッセージを受信したとき、「ヘッダー」+「。」+「所在地情報」+「。」+「警報メッセージ」+「。」のように表示されます。" & Chr(13) & Chr(10)
        strEtcMess = strEtcMess & "メッセージはすべて全角文字で入力してください。"
        lblMessInfo.Text = strEtcMess
        '情報表示.Caption
        strEtcMess = "下記の情報は動作設定の転送が終わった状態で、"
        strEtcMess = strEtcMess & "通報装置を運転状態にした後で本ソフトウェアを起動し本体から設定を読み込んだときに表示されます。"
        lblInfoInfo.Text = strEtcMess

        ' Called after the help labels are filled and before the message boxes are grouped into
        ' arrays.
        Call ReadMojiLimit()

        Dim intI As Short         ' I ｽﾃｯﾌﾟ用

        ' A blank entry goes in at index 0, so item index k holds day k. For example, index 5 is
        ' the value 5, and index 0 means no day is set.
        Me.cmbTeikiDay.Items.Clear()
        Me.cmbTeikiDay.Items.Add("")
        For intI = 1 To TEIKI_DAY_MAX
            Me.cmbTeikiDay.Items.Add(intI)
        Next intI
        ' This list starts at 0, not 1, so after the blank entry item index k holds the value k-1.
        ' For example, index 3 is 2, and TEIKI_TIME_MAX sits at index TEIKI_TIME_MAX+1.
        Me.cmbTeikiTime.Items.Clear()
        Me.cmbTeikiTime.Items.Add("")
        For intI = 0 To TEIKI_TIME_MAX
            Me.cmbTeikiTime.Items.Add(intI)
        Next intI

        '内部チェック項目に、コントロール設定---------------------------------
        ReDim Me.chkIN1(5)      ' ﾉｰﾏﾙｵｰﾌﾟﾝ
        ' Each input group is a six-slot, 0-based array in which slot k holds the designer control
        ' with suffix k+1. The CheckedChanged handlers below reach a control as position
        ' TabIndex-1, so this order must match each box's TabIndex.
        Me.chkIN1(0) = Me.chkIN1_1
        Me.chkIN1(1) = Me.chkIN1_2
        Me.chkIN1(2) = Me.chkIN1_3
        Me.chkIN1(3) = Me.chkIN1_4
        Me.chkIN1(4) = Me.chkIN1_5
        Me.chkIN1(5) = Me.chkIN1_6
        ReDim Me.chkIN2(5)      ' ﾉｰﾏﾙｸﾛｰｽﾞ
        Me.chkIN2(0) = Me.chkIN2_1
        Me.chkIN2(1) = Me.chkIN2_2
        Me.chkIN2(2) = Me.chkIN2_3
        Me.chkIN2(3) = Me.chkIN2_4
        Me.chkIN2(4) = Me.chkIN2_5
        Me.chkIN2(5) = Me.chkIN2_6
        ReDim Me.chkIN3(5)      ' ﾉｰﾏﾙｵｰﾌﾟﾝ
        Me.chkIN3(0) = Me.chkIN3_1
        Me.chkIN3(1) = Me.chkIN3_2
        Me.chkIN3(2) = Me.chkIN3_3
        Me.chkIN3(3) = Me.chkIN3_4
        Me.chkIN3(4) = Me.chkIN3_5
        Me.chkIN3(5) = Me.chkIN3_6
        ReDim Me.chkIN4(5)      ' ﾉｰﾏﾙｸﾛｰｽﾞ
        Me.chkIN4(0) = Me.chkIN4_1
        Me.chkIN4(1) = Me.chkIN4_2
        Me.chkIN4(2) = Me.chkIN4_3
        Me.chkIN4(3) = Me.chkIN4_4
        Me.chkIN4(4) = Me.chkIN4_5
        Me.chkIN4(5) = Me.chkIN4_6
        ReDim Me.chkIN5(5)      ' ﾉｰﾏﾙｵｰﾌﾟﾝ
        Me.chkIN5(0) = Me.chkIN5_1
        Me.chkIN5(1) = Me.chkIN5_2
        Me.chkIN5(2) = Me.chkIN5_3
        Me.chkIN5(3) = Me.chkIN5_4
        Me.chkIN5(4) = Me.chkIN5_5
        Me.chkIN5(5) = Me.chkIN5_6
        ReDim Me.chkIN6(5)      ' ﾉｰﾏﾙｸﾛｰｽﾞ
        Me.chkIN6(0) = Me.chkIN6_1
        Me.chkIN6(1) = Me.chkIN6_2
        Me.chkIN6(2) = Me.chkIN6_3
        Me.chkIN6(3) = Me.chkIN6_4
        Me.chkIN6(4) = Me.chkIN6_5
        Me.chkIN6(5) = Me.chkIN6_6
        ReDim Me.chkIN7(5)      ' ﾉｰﾏﾙｵｰﾌﾟﾝ
        Me.chkIN7(0) = Me.chkIN7_1
        Me.chkIN7(1) = Me.chkIN7_2
        Me.chkIN7(2) = Me.chkIN7_3
        Me.chkIN7(3) = Me.chkIN7_4
        Me.chkIN7(4) = Me.chkIN7_5
        Me.chkIN7(5) = Me.chkIN7_6
        ReDim Me.chkIN8(5)      ' ﾉｰﾏﾙｸﾛｰｽﾞ
        Me.chkIN8(0) = Me.chkIN8_1
        Me.chkIN8(1) = Me.chkIN8_2
        Me.chkIN8(2) = Me.chkIN8_3
        Me.chkIN8(3) = Me.chkIN8_4
        Me.chkIN8(4) = Me.chkIN8_5
        Me.chkIN8(5) = Me.chkIN8_6

        ' Filled with the same layout as the chkIN groups. Its handler writes to
        ' udtWL21MMNowCfg.blnZenkaijo, not to a field named after the control.
        ReDim Me.chkZenOrTei(5)  ' 全解除解除（通常対応）選択項目
        Me.chkZenOrTei(0) = Me.chkZenOrTei_1
        Me.chkZenOrTei(1) = Me.chkZenOrTei_2
        Me.chkZenOrTei(2) = Me.chkZenOrTei_3
        Me.chkZenOrTei(3) = Me.chkZenOrTei_4
        Me.chkZenOrTei(4) = Me.chkZenOrTei_5
        Me.chkZenOrTei(5) = Me.chkZenOrTei_6
        ReDim Me.chkTeihuku(5)  ' 定復の対象
        Me.chkTeihuku(0) = Me.chkTeihuku_1
        Me.chkTeihuku(1) = Me.chkTeihuku_2
        Me.chkTeihuku(2) = Me.chkTeihuku_3
        Me.chkTeihuku(3) = Me.chkTeihuku_4
        Me.chkTeihuku(4) = Me.chkTeihuku_5
        Me.chkTeihuku(5) = Me.chkTeihuku_6


        ' There are eight SMS input groups and two extra SMS groups (chkTeikiSMS, chkTeihukuSMS),
        ' each with one box per phone-number slot. Clearing a number in TxtTelNumSMS_TextChanged
        ' resets all ten flags for that slot.
        ReDim Me.chkINSMS1(5)
        Me.chkINSMS1(0) = Me.chkINSMS1_1
        Me.chkINSMS1(1) = Me.chkINSMS1_2
        Me.chkINSMS1(2) = Me.chkINSMS1_3
        Me.chkINSMS1(3) = Me.chkINSMS1_4
        Me.chkINSMS1(4) = Me.chkINSMS1_5
        Me.chkINSMS1(5) = Me.chkINSMS1_6
        ReDim Me.chkINSMS2(5)
        Me.chkINSMS2(0) = Me.chkINSMS2_1
        Me.chkINSMS2(1) = Me.chkINSMS2_2
        Me.chkINSMS2(2) = Me.chkINSMS2_3
        Me.chkINSMS2(3) = Me.chkINSMS2_4
        Me.chkINSMS2(4) = Me.chkINSMS2_5
        Me.chkINSMS2(5) = Me.chkINSMS2_6
        ReDim Me.chkINSMS3(5)
        Me.chkINSMS3(0) = Me.chkINSMS3_1
        Me.chkINSMS3(1) = Me.chkINSMS3_2
        Me.chkINSMS3(2) = Me.chkINSMS3_3
        Me.chkINSMS3(3) = Me.chkINSMS3_4
        Me.chkINSMS3(4) = Me.chkINSMS3_5
        Me.chkINSMS3(5) = Me.chkINSMS3_6
        ReDim Me.chkINSMS4(5)
        Me.chkINSMS4(0) = Me.chkINSMS4_1
        Me.chkINSMS4(1) = Me.chkINSMS4_2
        Me.chkINSMS4(2) = Me.chkINSMS4_3
        Me.chkINSMS4(3) = Me.chkINSMS4_4
        Me.chkINSMS4(4) = Me.chkINSMS4_5
        Me.chkINSMS4(5) = Me.chkINSMS4_6
        ReDim Me.chkINSMS5(5)
        Me.chkINSMS5(0) = Me.chkINSMS5_1
        Me.chkINSMS5(1) = Me.chkINSMS5_2
        Me.chkINSMS5(2) = Me.chkINSMS5_3
        Me.chkINSMS5(3) = Me.chkINSMS5_4
        Me.chkINSMS5(4) = Me.chkINSMS5_5
        Me.chkINSMS5(5) = Me.chkINSMS5_6
        ReDim Me.chkINSMS6(5)
        Me.chkINSMS6(0) = Me.chkINSMS6_1
        Me.chkINSMS6(1) = Me.chkINSMS6_2
        Me.chkINSMS6(2) = Me.chkINSMS6_3
        Me.chkINSMS6(3) = Me.chkINSMS6_4
        Me.chkINSMS6(4) = Me.chkINSMS6_5
        Me.chkINSMS6(5) = Me.chkINSMS6_6
        ReDim Me.chkINSMS7(5)
        Me.chkINSMS7(0) = Me.chkINSMS7_1
        Me.chkINSMS7(1) = Me.chkINSMS7_2
        Me.chkINSMS7(2) = Me.chkINSMS7_3
        Me.chkINSMS7(3) = Me.chkINSMS7_4
        Me.chkINSMS7(4) = Me.chkINSMS7_5
        Me.chkINSMS7(5) = Me.chkINSMS7_6
        ReDim Me.chkINSMS8(5)
        Me.chkINSMS8(0) = Me.chkINSMS8_1
        Me.chkINSMS8(1) = Me.chkINSMS8_2
        Me.chkINSMS8(2) = Me.chkINSMS8_3
        Me.chkINSMS8(3) = Me.chkINSMS8_4
        Me.chkINSMS8(4) = Me.chkINSMS8_5
        Me.chkINSMS8(5) = Me.chkINSMS8_6


        ReDim Me.chkTeikiSMS(5)
        Me.chkTeikiSMS(0) = Me.chkTeikiSMS_1
        Me.chkTeikiSMS(1) = Me.chkTeikiSMS_2
        Me.chkTeikiSMS(2) = Me.chkTeikiSMS_3
        Me.chkTeikiSMS(3) = Me.chkTeikiSMS_4
        Me.chkTeikiSMS(4) = Me.chkTeikiSMS_5
        Me.chkTeikiSMS(5) = Me.chkTeikiSMS_6
        ReDim Me.chkTeihukuSMS(5)
        Me.chkTeihukuSMS(0) = Me.chkTeihukuSMS_1
        Me.chkTeihukuSMS(1) = Me.chkTeihukuSMS_2
        Me.chkTeihukuSMS(2) = Me.chkTeihukuSMS_3
        Me.chkTeihukuSMS(3) = Me.chkTeihukuSMS_4
        Me.chkTeihukuSMS(4) = Me.chkTeihukuSMS_5
        Me.chkTeihukuSMS(5) = Me.chkTeihukuSMS_6

        ' The labels and text boxes for the six SMS phone numbers are kept 0-based and in the same
        ' order as the check-box columns, so slot k in each of these arrays refers to the same
        ' number.
        ReDim Me.lblTelNumSMS(5)
        Me.lblTelNumSMS(0) = Me.lblTelNumSMS1
        Me.lblTelNumSMS(1) = Me.lblTelNumSMS2
        Me.lblTelNumSMS(2) = Me.lblTelNumSMS3
        Me.lblTelNumSMS(3) = Me.lblTelNumSMS4
        Me.lblTelNumSMS(4) = Me.lblTelNumSMS5
        Me.lblTelNumSMS(5) = Me.lblTelNumSMS6

        ReDim Me.txtTelNumSMS(5)
        Me.txtTelNumSMS(0) = Me.txtTelNumSMS1
        Me.txtTelNumSMS(1) = Me.txtTelNumSMS2
        Me.txtTelNumSMS(2) = Me.txtTelNumSMS3
        Me.txtTelNumSMS(3) = Me.txtTelNumSMS4
        Me.txtTelNumSMS(4) = Me.txtTelNumSMS5
        Me.txtTelNumSMS(5) = Me.txtTelNumSMS6

        ' ReDim(6) gives seven slots, but only 1 to 6 are filled, so Frame2(0) stays Nothing. Code
        ' that uses this array must start at 1.
        ReDim Me.Frame2(6)
        Me.Frame2(1) = Me._Frame2_1
        Me.Frame2(2) = Me._Frame2_2
        Me.Frame2(3) = Me._Frame2_3
        Me.Frame2(4) = Me._Frame2_4
        Me.Frame2(5) = Me._Frame2_5
        Me.Frame2(6) = Me._Frame2_6

        ReDim Me.Picture1(2)
        Me.Picture1(0) = Me._Picture1_0
        Me.Picture1(1) = Me._Picture1_1
        Me.Picture1(2) = Me._Picture1_2

        ' These message arrays are 1-based. ReDim(12) makes 13 slots, and slot 0 is left as
        ' Nothing, so lblMes(n), lblMojiSuu(n) and txtMessage(n) all refer to message n.
        ReDim Me.lblMes(12)
        Me.lblMes(1) = Me._lblMes_1
        Me.lblMes(2) = Me._lblMes_2
        Me.lblMes(3) = Me._lblMes_3
        Me.lblMes(4) = Me._lblMes_4
        Me.lblMes(5) = Me._lblMes_5
        Me.lblMes(6) = Me._lblMes_6
        Me.lblMes(7) = Me._lblMes_7
        Me.lblMes(8) = Me._lblMes_8
        Me.lblMes(9) = Me._lblMes_9
        Me.lblMes(10) = Me._lblMes_10
        Me.lblMes(11) = Me._lblMes_11
        Me.lblMes(12) = Me._lblMes_12

        ReDim Me.lblMojiSuu(12)
        Me.lblMojiSuu(1) = Me._lblMojiSuu_1
        Me.lblMojiSuu(2) = Me._lblMojiSuu_2
        Me.lblMojiSuu(3) = Me._lblMojiSuu_3
        Me.lblMojiSuu(4) = Me._lblMojiSuu_4
        Me.lblMojiSuu(5) = Me._lblMojiSuu_5
        Me.lblMojiSuu(6) = Me._lblMojiSuu_6
        Me.lblMojiSuu(7) = Me._lblMojiSuu_7
        Me.lblMojiSuu(8) = Me._lblMojiSuu_8
        Me.lblMojiSuu(9) = Me._lblMojiSuu_9
        Me.lblMojiSuu(10) = Me._lblMojiSuu_10
        Me.lblMojiSuu(11) = Me._lblMojiSuu_11
        Me.lblMojiSuu(12) = Me._lblMojiSuu_12

        ReDim Me.txtMessage(12)
        Me.txtMessage(1) = Me._txtMessage_1
        Me.txtMessage(2) = Me._txtMessage_2
        Me.txtMessage(3) = Me._txtMessage_3
        Me.txtMessage(4) = Me._txtMessage_4
        Me.txtMessage(5) = Me._txtMessage_5
        Me.txtMessage(6) = Me._txtMessage_6
        Me.txtMessage(7) = Me._txtMessage_7
        Me.txtMessage(8) = Me._txtMessage_8
        Me.txtMessage(9) = Me._txtMessage_9
        Me.txtMessage(10) = Me._txtMessage_10
        Me.txtMessage(11) = Me._txtMessage_11
        Me.txtMessage(12) = Me._txtMessage_12
        ' The loop runs from 1 to 12 to match the 1-based filling and skip the empty slot 0. All
        ' twelve boxes share one TextChanged handler and one Enter handler.
        For intI = 1 To 12
            AddHandler Me.txtMessage(intI).TextChanged, AddressOf TxtMessage_textChanged
            AddHandler Me.txtMessage(intI).Enter, AddressOf TxtMessage_Enter
        Next intI


        ' Like txtMessage, this array is 1-based and is sized by WL21MM_TEL_MAXNUM. The handler
        ' loop below uses the same constant as its upper bound, and slot 0 is never filled.
        ReDim Me.txtTelNum(WL21MM_TEL_MAXNUM)
        Me.txtTelNum(1) = Me._txtTelNum_1
        Me.txtTelNum(2) = Me._txtTelNum_2
        Me.txtTelNum(3) = Me._txtTelNum_3
        Me.txtTelNum(4) = Me._txtTelNum_4
        Me.txtTelNum(5) = Me._txtTelNum_5
        Me.txtTelNum(6) = Me._txtTelNum_6
        For intI = 1 To WL21MM_TEL_MAXNUM
            AddHandler Me.txtTelNum(intI).Leave, AddressOf TxtTelNum_Leave
            AddHandler Me.txtTelNum(intI).TextChanged, AddressOf TxtTelNum_TextChanged
        Next intI

        Dim lngIndex As Integer

        ' These loops use Length - 1 because the check-box arrays are 0-based. With six slots,
        ' indexes 0 to 5 each get the group's shared CheckedChanged handler.
        For lngIndex = 0 To Me.chkIN1.Length - 1
            AddHandler Me.chkIN1(lngIndex).CheckedChanged, AddressOf Me.ChkIN1_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkIN2.Length - 1
            AddHandler Me.chkIN2(lngIndex).CheckedChanged, AddressOf Me.ChkIN2_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkIN3.Length - 1
            AddHandler Me.chkIN3(lngIndex).CheckedChanged, AddressOf Me.ChkIN3_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkIN4.Length - 1
            AddHandler Me.chkIN4(lngIndex).CheckedChanged, AddressOf Me.ChkIN4_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkIN5.Length - 1
            AddHandler Me.chkIN5(lngIndex).CheckedChanged, AddressOf Me.ChkIN5_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkIN6.Length - 1
            AddHandler Me.chkIN6(lngIndex).CheckedChanged, AddressOf Me.ChkIN6_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkIN7.Length - 1
            AddHandler Me.chkIN7(lngIndex).CheckedChanged, AddressOf Me.ChkIN7_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkIN8.Length - 1
            AddHandler Me.chkIN8(lngIndex).CheckedChanged, AddressOf Me.ChkIN8_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkZenOrTei.Length - 1
            AddHandler Me.chkZenOrTei(lngIndex).CheckedChanged, AddressOf Me.ChkZenOrTei_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkTeihuku.Length - 1
            AddHandler Me.chkTeihuku(lngIndex).CheckedChanged, AddressOf Me.ChkTeihuku_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkINSMS1.Length - 1
            AddHandler Me.chkINSMS1(lngIndex).CheckedChanged, AddressOf Me.ChkINSMS1_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkINSMS2.Length - 1
            AddHandler Me.chkINSMS2(lngIndex).CheckedChanged, AddressOf Me.ChkINSMS2_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkINSMS3.Length - 1
            AddHandler Me.chkINSMS3(lngIndex).CheckedChanged, AddressOf Me.ChkINSMS3_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkINSMS4.Length - 1
            AddHandler Me.chkINSMS4(lngIndex).CheckedChanged, AddressOf Me.ChkINSMS4_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkINSMS5.Length - 1
            AddHandler Me.chkINSMS5(lngIndex).CheckedChanged, AddressOf Me.ChkINSMS5_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkINSMS6.Length - 1
            AddHandler Me.chkINSMS6(lngIndex).CheckedChanged, AddressOf Me.ChkINSMS6_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkINSMS7.Length - 1
            AddHandler Me.chkINSMS7(lngIndex).CheckedChanged, AddressOf Me.ChkINSMS7_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkINSMS8.Length - 1
            AddHandler Me.chkINSMS8(lngIndex).CheckedChanged, AddressOf Me.ChkINSMS8_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkTeikiSMS.Length - 1
            AddHandler Me.chkTeikiSMS(lngIndex).CheckedChanged, AddressOf Me.ChkTeikiSMS_CheckedChanged
        Next

        For lngIndex = 0 To Me.chkTeihukuSMS.Length - 1
            AddHandler Me.chkTeihukuSMS(lngIndex).CheckedChanged, AddressOf Me.ChkTeihukuSMS_CheckedChanged
        Next

        ' Each SMS number box gets two handlers. TextChanged updates the configuration while
        ' typing; Leave is attached separately and fires when focus leaves the box.
        For lngIndex = 0 To Me.txtTelNumSMS.Length - 1
            AddHandler Me.txtTelNumSMS(lngIndex).TextChanged, AddressOf Me.TxtTelNumSMS_TextChanged
        Next

        For lngIndex = 0 To Me.txtTelNumSMS.Length - 1
            AddHandler Me.txtTelNumSMS(lngIndex).Leave, AddressOf Me.TxtTelNumSMS_Leave
        Next

        '数値アップダウンと動作設定のキャプションを連動する処理
        ReDim nudIN(7)
        ' The eight up-down controls share NudIN_ValueChanged. Slot k holds the control numbered
        ' k+1.
        nudIN(0) = Me.nudIN1
        nudIN(1) = Me.nudIN2
        nudIN(2) = Me.nudIN3
        nudIN(3) = Me.nudIN4
        nudIN(4) = Me.nudIN5
        nudIN(5) = Me.nudIN6
        nudIN(6) = Me.nudIN7
        nudIN(7) = Me.nudIN8
        For lngIndex = 0 To nudIN.Length - 1
            AddHandler Me.nudIN(lngIndex).ValueChanged, AddressOf Me.NudIN_ValueChanged
        Next

        '内線の設定の指定を切り替える処理
        ReDim Me.chkInAB(7)
        ' This group uses CheckStateChanged, not CheckedChanged as the other check-box groups do.
        ' All eight boxes share one handler.
        Me.chkInAB(0) = Me.chkInAB1
        Me.chkInAB(1) = Me.chkInAB2
        Me.chkInAB(2) = Me.chkInAB3
        Me.chkInAB(3) = Me.chkInAB4
        Me.chkInAB(4) = Me.chkInAB5
        Me.chkInAB(5) = Me.chkInAB6
        Me.chkInAB(6) = Me.chkInAB7
        Me.chkInAB(7) = Me.chkInAB8
        For lngIndex = 0 To Me.chkInAB.Length - 1
            AddHandler Me.chkInAB(lngIndex).CheckStateChanged, AddressOf Me.ChkInAB_CheckStateChanged
        Next

        '自動診断時間連動処理
        ReDim Me.txtJidouNo(5)
        ' The six automatic-diagnosis boxes share TxtJidouNo_TextChanged and are stored 0-based in
        ' designer order.
        Me.txtJidouNo(0) = Me.txtJidouNo1
        Me.txtJidouNo(1) = Me.txtJidouNo2
        Me.txtJidouNo(2) = Me.txtJidouNo3
        Me.txtJidouNo(3) = Me.txtJidouNo4
        Me.txtJidouNo(4) = Me.txtJidouNo5
        Me.txtJidouNo(5) = Me.txtJidouNo6
        For lngIndex = 0 To Me.txtJidouNo.Length - 1
            AddHandler Me.txtJidouNo(lngIndex).TextChanged, AddressOf Me.TxtJidouNo_TextChanged
        Next


        '各項目のカーソルがあたった時のヘルプメッセージを設定
        Call SetToolTipText()

        'コンフィグデータの初期化
        Call ResetConfigData()

        'コントロールにデータを設定
        Call ViewSetData()

        'テンポラリを更新する
        Call WL21MMCfgCopy(udtWL21MMNowCfg, udtWL21MMOldCfg)

        ' Turned on only after the reset configuration has been shown and copied, so from here on
        ' user edits in the SMS number boxes are written to udtWL21MMNowCfg.
        IsUpdateControls = True

        ' The tab click handler is called directly with an empty EventArgs, so the settings for
        ' the starting tab are applied without a real click. M_intPrevTab was set to 0 earlier.
        Call TabControl1_Click(TabControl1, New System.EventArgs())

        ' The COM port name and number are reset to an empty string and -1 as the last step of
        ' loading, after the tab handler has already run.
        useComName = ""                            '使用するＣＯＭの名前
        useComNo = -1                               '使用するＣＯＭ番号

    End Sub

    ''' <summary>
    ''' The slot comes from the sender's TabIndex. The configuration array is used with that index
    ''' as is, and the control array with index minus 1. For example, the box with TabIndex 3 is
    ''' chkIN1(2), and its state is saved in blnIN1(3). This handler does not check
    ''' IsUpdateControls, so any change to Checked, including one made by ViewSetData, is written to
    ''' the configuration and followed by UpdateControls.
    ''' </summary>
    Private Sub ChkIN1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnIN1(intindex) = Me.chkIN1(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    ''' <summary>
    ''' Uses the same TabIndex mapping as ChkIN1_CheckedChanged, writing to blnIN2. A box whose
    ''' TabIndex is outside 1 to 6 would index outside the six-slot control array.
    ''' </summary>
    Private Sub ChkIN2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnIN2(intindex) = Me.chkIN2(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkIN3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnIN3(intindex) = Me.chkIN3(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkIN4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnIN4(intindex) = Me.chkIN4(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkIN5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnIN5(intindex) = Me.chkIN5(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkIN6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnIN6(intindex) = Me.chkIN6(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkIN7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnIN7(intindex) = Me.chkIN7(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkIN8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnIN8(intindex) = Me.chkIN8(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    ''' <summary>
    ''' The zenkaijo flags are written here. The control array is chkZenOrTei and the field is
    ''' blnZenkaijo, but the TabIndex mapping is the same as for the input groups.
    ''' </summary>
    Private Sub ChkZenOrTei_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnZenkaijo(intindex) = Me.chkZenOrTei(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    ''' <summary>
    ''' Saves each chkTeihuku box to blnTeihuku at the slot given by TabIndex, then refreshes the
    ''' dependent controls through UpdateControls.
    ''' </summary>
    Private Sub ChkTeihuku_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnTeihuku(intindex) = Me.chkTeihuku(intindex - 1).Checked

        Call UpdateControls()
    End Sub


    ''' <summary>
    ''' Each SMS group has one box per phone-number slot. TabIndex n stores chkINSMS1(n-1) into
    ''' blnINSMS1(n), the same n that TxtTelNumSMS_TextChanged uses for strTelNumbSMS(n).
    ''' </summary>
    Private Sub ChkINSMS1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnINSMS1(intindex) = Me.chkINSMS1(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkINSMS2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnINSMS2(intindex) = Me.chkINSMS2(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkINSMS3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnINSMS3(intindex) = Me.chkINSMS3(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkINSMS4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnINSMS4(intindex) = Me.chkINSMS4(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkINSMS5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnINSMS5(intindex) = Me.chkINSMS5(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkINSMS6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnINSMS6(intindex) = Me.chkINSMS6(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkINSMS7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnINSMS7(intindex) = Me.chkINSMS7(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    Private Sub ChkINSMS8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnINSMS8(intindex) = Me.chkINSMS8(intindex - 1).Checked

        Call UpdateControls()
    End Sub


    ''' <summary>
    ''' Uses the same 1-based slot as the phone number, so blnTeikiSMS(n) goes with
    ''' strTelNumbSMS(n).
    ''' </summary>
    Private Sub ChkTeikiSMS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnTeikiSMS(intindex) = Me.chkTeikiSMS(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    ''' <summary>
    ''' Saves the chkTeihukuSMS box into blnTeihukuSMS at the TabIndex slot. This is one of the ten
    ''' flags cleared when that slot's number is emptied.
    ''' </summary>
    Private Sub ChkTeihukuSMS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intindex As Short
        intindex = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        udtWL21MMNowCfg.blnTeihukuSMS(intindex) = Me.chkTeihukuSMS(intindex - 1).Checked

        Call UpdateControls()
    End Sub

    ''' <summary>
    ''' This handler stores the edited SMS phone number. When the number becomes empty, it also
    ''' turns off every SMS flag for that slot, then redisplays the configuration and refreshes the
    ''' dependent controls.
    ''' </summary>
    Private Sub TxtTelNumSMS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intIndex As Short

        intIndex = CType(sender, System.Windows.Forms.TextBox).TabIndex
        ' The number check runs before the IsUpdateControls guard, so it also runs for text set
        ' while the form is loading. The box is found with the same TabIndex-1 rule as the check
        ' boxes.
        Call FTextBoxNumberCheck(Me.txtTelNumSMS(intIndex - 1))

        ' While the form is loading, the code stops here, after the check, and does not store the
        ' text. This keeps the configuration set by ResetConfigData unchanged during load.
        If Me.IsUpdateControls = False Then
            Exit Sub
        End If

        ' The stored index is 1-based. For example, the box with TabIndex 2 is txtTelNumSMS(1),
        ' and its text goes into strTelNumbSMS(2).
        udtWL21MMNowCfg.strTelNumbSMS(intIndex) = Me.txtTelNumSMS(intIndex - 1).Text

        ' Once a number is cleared, that slot has no destination, so all ten SMS flags for it are
        ' turned off: the eight input groups, Teiki and Teihuku. This stops a check from staying
        ' set for an empty number.
        If udtWL21MMNowCfg.strTelNumbSMS(intIndex) = "" Then
            udtWL21MMNowCfg.blnINSMS1(intIndex) = False
            udtWL21MMNowCfg.blnINSMS2(intIndex) = False
            udtWL21MMNowCfg.blnINSMS3(intIndex) = False
            udtWL21MMNowCfg.blnINSMS4(intIndex) = False
            udtWL21MMNowCfg.blnINSMS5(intIndex) = False
            udtWL21MMNowCfg.blnINSMS6(intIndex) = False
            udtWL21MMNowCfg.blnINSMS7(intIndex) = False
            udtWL21MMNowCfg.blnINSMS8(intIndex) = False
            udtWL21MMNowCfg.blnTeikiSMS(intIndex) = False
            udtWL21MMNowCfg.blnTeihukuSMS(intIndex) = False
        End If

        ' ViewSetData runs first so the check boxes show the flags that were just cleared.
        ' UpdateControls then works from those updated controls.
        Call ViewSetData()
        Call UpdateControls()

    End Sub

End Class
