' Holds the configuration model for the WL21MM models and moves it to and from disk. WL21MM_CFG
' carries every setting, and udtWL21MMNowCfg is the copy being edited. ReadConfigFile and
' SaveConfigFile map that copy to numbered keys in an INI-style file through Cls_Ini, using the
' key names declared here. ResetWL21MMCfg supplies the defaults that absent keys keep, and
' UpdateWlCfg compares udtWL21MMNowCfg with udtWL21MMOldCfg. The Chk functions derive flags and
' find incomplete entries in the number and target arrays. The remaining helpers convert dial
' text, packed nibbles and D-code command strings, validate text boxes, store COM choices and log
' errors.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module mdlWL100FileIO
	
    Private Const MODULE_NAME As String = "mdlWL100FileIO."
    '===============================================
	' 機種定数
	'===============================================
	Public Const WL21MMA As Short = 5
	''' <summary>
	''' WL21MMA (5) and WL21MMD (6) are the only model codes that allow ReadConfigFile and
	''' SaveConfigFile to do any file work. ReadConfigFile also rejects a file whose stored type is
	''' neither of them.
	''' </summary>
	Public Const WL21MMD As Short = 6
	Public Const A_SETTEN As Short = 0
	Public Const B_SETTEN As Short = 1
	'===============================================
	' メッセージタイプ
	'===============================================
	Public Const NONE_MSG As Short = 0
	Public Const VOICE_MSG As Short = 1
	Public Const STRING_MSG As Short = 2
	Public Const FREE_MSG As Short = 3
	Public Const WLKANSHI_MSG As Short = 4
	'===============================================
	' ダイヤルタイプ
	'===============================================
	Public Const AUTO_DETECT As Short = 0
	Public Const TONE_DIAL As Short = 1
	Public Const PULSE_DIAL As Short = 2
	'===============================================
	' サイズ
	'===============================================
	Public Const MSG_MAX_STRLEN As Short = 16
	Public Const TEL_FIO_MAXLEN As Short = 14
	Public Const SHIKIBETU_FIO_MAXLEN As Short = 6
	Public Const MSG_FIO_MAXLEN As Short = 24
	Public Const HEAD110_FIO_MAXLEN As Short = 8
	''' <summary>
	''' 24 is the longest number text IsTelNumber accepts, so any field validated through
	''' FTextBoxNumberCheck is held to this length.
	''' </summary>
	Public Const TEL110_FIO_MAXLEN As Short = 24
	Public Const MSG110_FIO_MAXLEN As Short = 50
	''' <summary>
	''' This is the upper bound for intSettenType and lngChatTime. ReDim with it gives indices 0 to
	''' 8, and every loop in this module uses slots 1 to 8 only.
	''' </summary>
	Public Const SETTEN_MAX_NUM As Short = 8
	Public Const WLA_TEL_MAXNUM As Short = 2
	Public Const WLD_TEL_MAXNUM As Short = 6
	Public Const SETTEN110_MAX_NUM As Short = 8
	''' <summary>
	''' This is the upper bound for strTelNumb, strTelNumbSMS and every target flag array. The
	''' arrays run 0 to 6, the loops use slots 1 to 6, and slot k of a flag array always refers to
	''' slot k of the matching number list.
	''' </summary>
	Public Const WL21MM_TEL_MAXNUM As Short = 6
	Public Const MSG110_MAX_NUM As Integer = 12
	Public Const TEL_TXD_MAXLEN As Short = 11
	Public Const SHIKIBETU_TXD_MAXLEN As Short = 6
	Public Const MSG_TXD_MAXLEN As Short = 24
	Public Const ALL_TXD_LEN As Short = 64
	''' <summary>
	''' This is the bound for strAuthNumb. Its arrays are allocated and looped like the phone
	''' arrays, with slot 0 untouched.
	''' </summary>
	Public Const WL21MM_AUTH_NUM As Short = 6
	'===============================================
	' 文字列サイズ
	'===============================================
	Public Const SYOZAITI_INFO_MAX As Short = 25
    Public Const HASSEI_HD_MAX As Short = 8
    Public Const KAJO_HD_MAX As Short = 8
    Public Const TEIKI_DAY_MAX As Short = 28
	Public Const TEIKI_TIME_MAX As Short = 23
	Public Const TX_EOF_CD As Short = &HFE
	Public Const RX_EOF_CD As Short = &HFE
	Public Const TERMINATE_CODE As Short = &HD
    ''' <summary>
    ''' This is the model currently being edited. ResetWL21MMCfg copies it into intWlType. File
    ''' reading, file writing and most of UpdateWlCfg act only when it equals WL21MMA or WL21MMD.
    ''' </summary>
    Public G_intEditWlType As Short
    Public G_strEditFileName As String
    ''' <summary>
    ''' This is the reference copy for UpdateWlCfg. It must be initialized with the same array
    ''' bounds as udtWL21MMNowCfg, because the comparisons index both structures with the Now bounds
    ''' and a shorter or unset Old array throws.
    ''' </summary>
    Public udtWL21MMOldCfg As WL21MM_CFG
    ''' <summary>
    ''' This is the configuration being edited. ReadConfigFile replaces it only after a complete,
    ''' valid load, and SaveConfigFile writes it out. The Chk functions read it, and
    ''' MakeZenkaiTeidenTeiki updates its three call switches in place.
    ''' </summary>
    Public udtWL21MMNowCfg As WL21MM_CFG
    Public udtWL21MMBackCfg As WL21MM_CFG

    '---------------
    ' システム定数
    '---------------
    Public Const GSTR_SECTION_NAME As String = "設定"                          ' SECTION名
    ''' <summary>
    ''' These are the key names in the configuration file. An array field is stored under its key
    ''' followed directly by the slot number, so slot 3 of strTelNumb is written as 電話番号3. Changing
    ''' any of these strings leaves the values already in saved files unreadable under the new name.
    ''' </summary>
    Public Const GSTR_WLTYPE As String = "White Lock の機種"
    Public Const GSTR_ALLOFFCALL As String = "全解除呼出"
    Public Const GSTR_ONEOFFCALL As String = "SMS個別解除呼出"
    Public Const GSTR_BLACKOUTCALL As String = "停電通報"
    Public Const GSTR_SETTENTYPE As String = "接点入力タイプ"
    Public Const GSTR_DIALTYPE As String = "ダイヤル種別"
    Public Const GSTR_TELHEAD As String = "電話番号先頭付加"
    Public Const GSTR_TELNUMB As String = "電話番号"
    ''' <summary>
    ''' 電話番号1 and 電話番号(SMS)1 remain distinct keys even though one name begins the other, because the
    ''' slot digit follows each full prefix.
    ''' </summary>
    Public Const GSTR_TELNUMB_SMS As String = "電話番号(SMS)"
    Public Const GSTR_SYOZAITI As String = "所在地情報"
    Public Const GSTR_KEIHOUONHD As String = "警報発生ヘッダ"
    Public Const GSTR_KEIHOUOFFHD As String = "警報解除ヘッダ"
    Public Const GSTR_SETTENINPUTMSG As String = "接点メッセージ"
    Public Const GSTR_CHATTIME As String = "警報入力の遅延"
    Public Const GSTR_POWERCUTTIME As String = "停電・復電判定時間"
    Public Const GSTR_REGULARMAIL As String = "定期通報"
    Public Const GSTR_AUTHNUMB As String = "認証用電話番号"
    Public Const GSTR_CENTER_INFO_A_SECTION As String = "センター情報Ａ"
    Public Const GSTR_CENTER_INFO_D_SECTION As String = "センター情報Ｄ"
    Public Const GSTR_CENTER_NOTES_SECTION As String = "センター説明"
    Public Const GSTR_ANSWER_INFO_A_SECTION As String = "留守番情報Ａ"
    Public Const GSTR_ANSWER_INFO_D_SECTION As String = "留守番情報Ｄ"
    Public Const GSTR_ANSWER_NOTES_A_SECTION As String = "留守番説明Ａ"
    Public Const GSTR_ANSWER_NOTES_D_SECTION As String = "留守番説明Ｄ"
    Public Const GSTR_CORP_INFO_SECTION As String = "会社情報"
    Public Const GSTR_TEL_NUMBER_SECTION As String = "電話番号情報"
    Public Const GSTR_MOJI_LIMIT_SECTION As String = "文字数制限"
    Public Const GSTR_FREE_MESSAGE_SECTION As String = "フリーメッセージコード"
    Public Const GSTR_EXFREE_MESSAGE_SECTION As String = "拡張フリーメッセージコード"
    Public Const GSTR_PROCESS_STRING_A_SECTION As String = "手順文字列Ａ"
    Public Const GSTR_PROCESS_STRING_D_SECTION As String = "手順文字列Ｄ"
    Public Const GSTR_FREETEL_COMMAND As String = "タダ電通報"
    Public Const GSTR_TONEMODEM_COMMAND As String = "トーンモデム"
    Public Const GSTR_IGNORE_NUMBER_SECTION As String = "登録不可番号"
    Public Const GSTR_SITEIBI As String = "定期通報指定日"
    Public Const GSTR_SITEIJI As String = "定期通報指定時間"
    Public Const GSTR_ONSEITUUHOU_END As String = "音声通報終了条件"
    Public Const GSTR_JIDOU_TYAKUSIN As String = "自動着信条件"
    ''' <summary>
    ''' Each of these names gets the number slot appended. For example, 入力1の音声通報先3 holds whether
    ''' voice number slot 3 is called for input 1.
    ''' </summary>
    Public Const GSTR_IN1 As String = "入力1の音声通報先"
    Public Const GSTR_IN2 As String = "入力2の音声通報先"
    Public Const GSTR_IN3 As String = "入力3の音声通報先"
    Public Const GSTR_IN4 As String = "入力4の音声通報先"
    Public Const GSTR_IN5 As String = "入力5の音声通報先"
    Public Const GSTR_IN6 As String = "入力6の音声通報先"
    Public Const GSTR_IN7 As String = "入力7の音声通報先"
    Public Const GSTR_IN8 As String = "入力8の音声通報先"
    Public Const GSTR_ZENKAIJO As String = "全解除の音声通報先"
    Public Const GSTR_TEIHUKU As String = "停電・復電の音声通報先"
    Public Const GSTR_INSMS1 As String = "入力1のSMS通報先"
    Public Const GSTR_INSMS2 As String = "入力2のSMS通報先"
    Public Const GSTR_INSMS3 As String = "入力3のSMS通報先"
    Public Const GSTR_INSMS4 As String = "入力4のSMS通報先"
    Public Const GSTR_INSMS5 As String = "入力5のSMS通報先"
    Public Const GSTR_INSMS6 As String = "入力6のSMS通報先"
    Public Const GSTR_INSMS7 As String = "入力7のSMS通報先"
    Public Const GSTR_INSMS8 As String = "入力8のSMS通報先"
    Public Const GSTR_TEIKI_SMS As String = "定期通報のSMS通報先"
    Public Const GSTR_TEIHUKU_SMS As String = "停電・復電のSMS通報先"
    ''' <summary>
    ''' This section belongs to the application settings file from GetIniFileName, not to the
    ''' configuration files handled by ReadConfigFile and SaveConfigFile. The COM settings live
    ''' here.
    ''' </summary>
    Public Const GSTR_APP_SECTION As String = "WL21MM設定"
    Public Const GSTR_COM_AUTO As String = "COM自動"
    Public Const GSTR_COM_PORT_NO As String = "COMポート"
    Public Const GSTR_IGNORE_ERRORS As String = "IgnoreErrors"

    Public G_slstCenterNotes As CStringList
    ''' <summary>
    ''' GetMailCenterIndex searches this list.
    ''' </summary>
    Public G_slstCenterList As CStringList
    Public G_slstAnswerNotes As CStringList
    ''' <summary>
    ''' GetAnswerIndex searches this list.
    ''' </summary>
    Public G_slstAnswerList As CStringList
    Public G_slstIgnoreList As CStringList

    ''' <summary>
    ''' This is the spacing between consecutive EEADR_DIALNO offsets (7, 19, 31, 43, 55, 67).
    ''' </summary>
    Public Const DIAL_BUFSIZE As Short = 12
    ''' <summary>
    ''' These offsets form one contiguous numbered layout. It starts with five SYSTEMDAT slots at 0
    ''' to 4, then single slots at 5 and 6, and six dial entries DIAL_BUFSIZE apart from 7 to 67.
    ''' Single slots follow at 79 to 81, then CHATTIME entries two apart from 82 to 88, POWERCUTTIME
    ''' at 90, and slots at 92 and 93. EEADR_END (94) is one past the last slot. An inserted field
    ''' shifts every later offset.
    ''' </summary>
    Public Const EEADR_SYSTEMDAT0 As Short = 0
    Public Const EEADR_SYSTEMDAT1 As Integer = 1
    Public Const EEADR_SYSTEMDAT2 As Integer = 2
    Public Const EEADR_SYSTEMDAT3 As Integer = 3
    Public Const EEADR_SYSTEMDAT4 As Integer = 4
    Public Const EEADR_SETTEN As Integer = 5
    Public Const EEADR_MUSTCALL As Integer = 6
    Public Const EEADR_DIALNO0 As Integer = 7
    Public Const EEADR_DIALNO1 As Integer = 19
    Public Const EEADR_DIALNO2 As Integer = 31
    Public Const EEADR_DIALNO3 As Integer = 43
    Public Const EEADR_DIALNO4 As Integer = 55
    Public Const EEADR_DIALNO5 As Integer = 67
    Public Const EEADR_MSGTRANSWAIT As Integer = 79
    Public Const EEADR_MAXABORTWAIT As Integer = 80
    Public Const EEADR_MAXCALLWAIT As Integer = 81
    Public Const EEADR_CHATTIME1 As Integer = 82
    Public Const EEADR_CHATTIME2 As Integer = 84
    Public Const EEADR_CHATTIME3 As Integer = 86
    Public Const EEADR_CHATTIME4 As Integer = 88
    Public Const EEADR_POWERCUTTIME As Integer = 90
    Public Const EEADR_REDIALCOUNT As Integer = 92
    Public Const EEADR_REGULARTIME As Integer = 93
    Public Const EEADR_END As Integer = 94

    ''' <summary>
    ''' These are shell operation codes for SHFileOperation. SaveConfigFile uses only FO_COPY and
    ''' sets fFlags to 0, so none of the FOF flags below take effect in this module.
    ''' </summary>
    Private Const FO_COPY As Short = 2
    Private Const FO_DELETE As Short = 3
    Private Const FO_MOVE As Short = 1
    Private Const FO_RENAME As Short = 4
    Private Const FOF_ALLOWUNDO As Short = 64
    Private Const FOF_CONFIRMMOUSE As Short = 2
    Private Const FOF_FILESONLY As Short = 128
    Private Const FOF_MULTIDESTFILES As Short = 1
    Private Const FOF_NOCONFIRMATION As Short = 16
    Private Const FOF_NOCONFIRMMKDIR As Short = 512
    Private Const FOF_RENAMEONCOLLISION As Short = 8
    Private Const FOF_SILENT As Short = 4
    Private Const FOF_SIMPLEPROGRESS As Short = 256
    Private Const FOF_WANTMAPPINGHANDLE As Short = 32

    ''' <summary>
    ''' SetTipVersion sets this to the first digit, a dot and the rest of the text; for example,
    ''' "123" becomes "1.23".
    ''' </summary>
    Public G_strTipVersion As String

    ''' <summary>
    ''' The Ansi declaration matches the ANSI strings that SaveConfigFile places in pFrom, pTo and
    ''' lpszProgressTitle with StringToCoTaskMemAnsi. The structure is passed ByRef so the shell can
    ''' set fAnyOperationsAborted in it.
    ''' </summary>
    Private Declare Ansi Function SHFileOperation Lib "shell32.dll" Alias "SHFileOperation" (ByRef lpFileOp As SHFILEOPSTRUCT) As Integer

    '----------------------------------------------------------------
    ' 上位 -- 下位 通信用構造体定義
    '----------------------------------------------------------------
    Public Structure WL21MM_CFG
        ''' <summary>
        ''' ReadConfigFile reads this model code from the file and accepts the file only when the
        ''' code is WL21MMA or WL21MMD.
        ''' </summary>
        Dim intWlType As Short                                              ' アプリケーションの機種
        Dim blnAllOffCall As Boolean                                        ' 全解除呼出
        Dim blnOneOffCall As Boolean                                        ' SMS個別解除呼出
        Dim blnBlackOutCall As Boolean                                      ' 停電通報
        Dim blnRegularMail As Boolean                                       ' 定期通報
        ''' <summary>
        ''' VBFixedArray only records a size for VB file I/O and allocates nothing. Every array
        ''' field here is Nothing until Initialize runs ReDim on it, and indexing or cloning before
        ''' that throws.
        ''' </summary>
        <VBFixedArray(SETTEN_MAX_NUM)> Dim intSettenType() As Short         ' 接点入力ごとのオン・オフ設定
        Dim strTelHead As String                                            ' 電話番号先頭に付加する文字列
        ''' <summary>
        ''' An empty string marks an unused slot. Every Chk function and MakeZenkaiTeidenTeiki skips
        ''' empty slots.
        ''' </summary>
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim strTelNumb() As String        ' 電話番号
        ''' <summary>
        ''' These SMS numbers are parallel to strTelNumb by slot. The blnINSMSn, blnTeikiSMS and
        ''' blnTeihukuSMS arrays index into this list rather than into strTelNumb.
        ''' </summary>
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim strTelNumbSMS() As String     ' 電話番号
        ''' <summary>
        ''' There is one value per input, slots 1 to 8. ResetWL21MMCfg sets each to 200, and the
        ''' file stores them under 警報入力の遅延1 to 8.
        ''' </summary>
        <VBFixedArray(SETTEN_MAX_NUM)> Dim lngChatTime() As Integer         ' 接点入力タイプ(オン・オフ)ごとのチャタリング吸収時間
        Dim lngPowerCutTime As Integer                                      ' 電源断検出時間
        <VBFixedArray(WL21MM_AUTH_NUM)> Dim strAuthNumb() As String         ' 認証用電話番号
        Dim strSyozaiti As String                                           ' 所在地情報
        Dim strKeihouOnHd As String                                         ' 警報発生ヘッダ
        Dim strKeihouOffHd As String                                        ' 警報解除ヘッダ
        ''' <summary>
        ''' Indices run 0 to 12. ResetWL21MMCfg fills slots 1 to 8 with input labels, slot 9 with
        ''' the power-cut label and slot 10 with the regular-report label. ChkSMSMess relies on the
        ''' same 9 and 10 positions.
        ''' </summary>
        <VBFixedArray(12)> Dim strSettenInputMsg() As String                ' 接点入力メッセージ
        Dim intSiteibi As Short                                             ' 指定日
        ''' <summary>
        ''' ResetWL21MMCfg sets this to -1, and ChkTeikiTimeSetting treats -1 as no time chosen.
        ''' </summary>
        Dim intSiteiji As Short                                             ' 指定時刻     
        Dim intOnseiEnd As Short                                            ' 音声通報終了条件
        Dim intJidouTyakusin As Short                                       ' 自動着信条件
        ''' <summary>
        ''' blnINn(k) True means voice number slot k is called when input n fires. For example,
        ''' blnIN3(2) True sends input 3 to strTelNumb(2).
        ''' </summary>
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnIN1() As Boolean           ' 入力1音声通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnIN2() As Boolean           ' 入力2音声通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnIN3() As Boolean           ' 入力3音声通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnIN4() As Boolean           ' 入力4音声通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnIN5() As Boolean           ' 入力5音声通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnIN6() As Boolean           ' 入力6音声通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnIN7() As Boolean           ' 入力7音声通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnIN8() As Boolean           ' 入力8音声通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnZenkaijo() As Boolean      ' 全解除音声通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnTeihuku() As Boolean       ' 停電復電音声通報先
        ''' <summary>
        ''' blnINSMSn(k) pairs with strTelNumbSMS(k), not with strTelNumb(k).
        ''' </summary>
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnINSMS1() As Boolean        ' 入力1SMS通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnINSMS2() As Boolean        ' 入力2SMS通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnINSMS3() As Boolean        ' 入力3SMS通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnINSMS4() As Boolean        ' 入力4SMS通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnINSMS5() As Boolean        ' 入力5SMS通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnINSMS6() As Boolean        ' 入力6SMS通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnINSMS7() As Boolean        ' 入力7SMS通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnINSMS8() As Boolean        ' 入力8SMS通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnTeikiSMS() As Boolean      ' 定期通報SMS通報先
        <VBFixedArray(WL21MM_TEL_MAXNUM)> Dim blnTeihukuSMS() As Boolean    ' 停電・復電SMS通報先
        ''' <summary>
        ''' Call this on every new WL21MM_CFG before any reset, read, copy or compare. ReDim x(n)
        ''' gives indices 0 to n, so strTelNumb gets seven elements, 0 to 6. Without Preserve,
        ''' calling it again discards everything already stored in the arrays.
        ''' </summary>
        Public Sub Initialize()
            ReDim intSettenType(SETTEN_MAX_NUM)                             ' 接点入力ごとのオン・オフ設定
            ReDim strTelNumb(WL21MM_TEL_MAXNUM)                             ' 電話番号
            ReDim strTelNumbSMS(WL21MM_TEL_MAXNUM)                             ' 電話番号
            ReDim lngChatTime(SETTEN_MAX_NUM)                               ' 接点入力タイプ(オン・オフ)ごとのチャタリング吸収時間
            ReDim strAuthNumb(WL21MM_AUTH_NUM)                              ' 認証用電話番号
            ReDim strSettenInputMsg(12)                                     ' 接点入力メッセージ
            ReDim blnIN1(WL21MM_TEL_MAXNUM)                                 ' 入力1音声通報先
            ReDim blnIN2(WL21MM_TEL_MAXNUM)                                 ' 入力2音声通報先
            ReDim blnIN3(WL21MM_TEL_MAXNUM)                                 ' 入力3音声通報先
            ReDim blnIN4(WL21MM_TEL_MAXNUM)                                 ' 入力4音声通報先
            ReDim blnIN5(WL21MM_TEL_MAXNUM)                                 ' 入力5音声通報先
            ReDim blnIN6(WL21MM_TEL_MAXNUM)                                 ' 入力6音声通報先
            ReDim blnIN7(WL21MM_TEL_MAXNUM)                                 ' 入力7音声通報先
            ReDim blnIN8(WL21MM_TEL_MAXNUM)                                 ' 入力8音声通報先
            ReDim blnZenkaijo(WL21MM_TEL_MAXNUM)                            ' 全解除音声通報先
            ReDim blnTeihuku(WL21MM_TEL_MAXNUM)                             ' 停電復電音声通報先
            ReDim blnINSMS1(WL21MM_TEL_MAXNUM)                              ' 入力1SMS通報先
            ReDim blnINSMS2(WL21MM_TEL_MAXNUM)                              ' 入力2SMS通報先
            ReDim blnINSMS3(WL21MM_TEL_MAXNUM)                              ' 入力3SMS通報先
            ReDim blnINSMS4(WL21MM_TEL_MAXNUM)                              ' 入力4SMS通報先
            ReDim blnINSMS5(WL21MM_TEL_MAXNUM)                              ' 入力5SMS通報先
            ReDim blnINSMS6(WL21MM_TEL_MAXNUM)                              ' 入力6SMS通報先
            ReDim blnINSMS7(WL21MM_TEL_MAXNUM)                              ' 入力7SMS通報先
            ReDim blnINSMS8(WL21MM_TEL_MAXNUM)                              ' 入力8SMS通報先
            ReDim blnTeikiSMS(WL21MM_TEL_MAXNUM)                            ' 定期通報SMS通報先
            ReDim blnTeihukuSMS(WL21MM_TEL_MAXNUM)                            ' 停電・復電SMS通報先

        End Sub
    End Structure

    ''' <summary>
    ''' This is the private layout passed to SHFileOperation. Its pointer fields carry unmanaged
    ''' string memory that the caller allocates and frees. fAnyOperationsAborted is marshalled as a
    ''' four-byte Win32 BOOL.
    ''' </summary>
    Private Structure SHFILEOPSTRUCT
        Dim hWnd As IntPtr
        Dim wFunc As Integer
        Dim pFrom As IntPtr
        Dim pTo As IntPtr
        Dim fFlags As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Bool)> Dim fAnyOperationsAborted As Boolean
        Dim hNameMappings As IntPtr
        Dim lpszProgressTitle As IntPtr
    End Structure

    ''' <summary>
    ''' Copies src into des field by field. Every array is cloned so that des owns separate arrays.
    ''' Plain structure assignment would leave both structures sharing the same arrays, and an edit
    ''' through one would show in the other. A shallow Clone is enough because the elements are
    ''' Short, Integer, Boolean or immutable String. Every src array must already exist, since Clone
    ''' on Nothing throws.
    ''' </summary>
    Public Function WL21MMCfgCopy(ByRef src As WL21MM_CFG, ByRef des As WL21MM_CFG) As Boolean
        des.intWlType = src.intWlType
        des.blnAllOffCall = src.blnAllOffCall
        des.blnOneOffCall = src.blnOneOffCall
        des.blnBlackOutCall = src.blnBlackOutCall
        des.blnRegularMail = src.blnRegularMail
        des.intSettenType = CType(src.intSettenType.Clone, Short())
        des.strTelHead = src.strTelHead
        des.strTelNumb = CType(src.strTelNumb.Clone, String())
        des.strTelNumbSMS = CType(src.strTelNumbSMS.Clone, String())
        des.lngChatTime = CType(src.lngChatTime.Clone, Integer())
        des.lngPowerCutTime = src.lngPowerCutTime
        des.strAuthNumb = CType(src.strAuthNumb.Clone, String())
        des.strSyozaiti = src.strSyozaiti
        des.strKeihouOnHd = src.strKeihouOnHd
        des.strKeihouOffHd = src.strKeihouOffHd
        des.strSettenInputMsg = CType(src.strSettenInputMsg.Clone, String())
        des.intSiteibi = src.intSiteibi
        des.intSiteiji = src.intSiteiji
        des.intOnseiEnd = src.intOnseiEnd
        des.intJidouTyakusin = src.intJidouTyakusin
        des.blnIN1 = CType(src.blnIN1.Clone, Boolean())
        des.blnIN2 = CType(src.blnIN2.Clone, Boolean())
        des.blnIN3 = CType(src.blnIN3.Clone, Boolean())
        des.blnIN4 = CType(src.blnIN4.Clone, Boolean())
        des.blnIN5 = CType(src.blnIN5.Clone, Boolean())
        des.blnIN6 = CType(src.blnIN6.Clone, Boolean())
        des.blnIN7 = CType(src.blnIN7.Clone, Boolean())
        des.blnIN8 = CType(src.blnIN8.Clone, Boolean())
        des.blnZenkaijo = CType(src.blnZenkaijo.Clone, Boolean())
        des.blnTeihuku = CType(src.blnTeihuku.Clone, Boolean())
        des.blnINSMS1 = CType(src.blnINSMS1.Clone, Boolean())
        des.blnINSMS2 = CType(src.blnINSMS2.Clone, Boolean())
        des.blnINSMS3 = CType(src.blnINSMS3.Clone, Boolean())
        des.blnINSMS4 = CType(src.blnINSMS4.Clone, Boolean())
        des.blnINSMS5 = CType(src.blnINSMS5.Clone, Boolean())
        des.blnINSMS6 = CType(src.blnINSMS6.Clone, Boolean())
        des.blnINSMS7 = CType(src.blnINSMS7.Clone, Boolean())
        des.blnINSMS8 = CType(src.blnINSMS8.Clone, Boolean())
        des.blnTeikiSMS = CType(src.blnTeikiSMS.Clone, Boolean())
        des.blnTeihukuSMS = CType(src.blnTeihukuSMS.Clone, Boolean())
    End Function

    ''' <summary>
    ''' True only for 100 to 199 inclusive: 150 gives True, 99 and 200 give False. The argument is
    ''' ByRef but is not changed.
    ''' </summary>
    Public Function CheckVersionNumber(ByRef lngVer As Integer) As Boolean
        CheckVersionNumber = lngVer >= 100 And lngVer < 200

    End Function

    ''' <summary>
    ''' The first three characters must all be digits. The version text then becomes the first
    ''' digit, a dot and everything after it, and the return value is the first three digits as a
    ''' number. "1234" sets "1.234" and returns 123. "12a" or a text shorter than three characters
    ''' returns 0 and leaves G_strTipVersion as it was.
    ''' </summary>
    Public Function SetTipVersion(ByRef S As String) As Integer
        SetTipVersion = 0
        If IsDigit(Mid(S, 1, 1)) And IsDigit(Mid(S, 2, 1)) And IsDigit(Mid(S, 3, 1)) Then
            G_strTipVersion = Mid(S, 1, 1) & "." & Mid(S, 2)
            Return CInt(Val(Mid(S, 1, 3)))
        End If

    End Function
    ''' <summary>
    ''' Returns True when any compared field of udtWL21MMNowCfg differs from udtWL21MMOldCfg, and
    ''' the default False otherwise. Each test can only assign True, so later checks after the first
    ''' difference cannot reset it; Exit For just ends the current array loop. Arrays are compared
    ''' from slot 1, so slot 0 never counts. Each Old array must be at least as long as its Now
    ''' counterpart.
    ''' </summary>
    Public Function UpdateWlCfg() As Boolean
        ' ハードウェア関連の変更 -- UpdateWlCfg
        Dim intLoopCnt As Short

        ' Only the voice-side fields and flags inside this test depend on the model type. The SMS
        ' target arrays after End If are compared whatever G_intEditWlType holds.
        If G_intEditWlType = WL21MMA Or G_intEditWlType = WL21MMD Then
            ' 全解除呼出
            If udtWL21MMNowCfg.blnAllOffCall <> udtWL21MMOldCfg.blnAllOffCall Then UpdateWlCfg = True
            ' SMS個別解除呼出
            If udtWL21MMNowCfg.blnOneOffCall <> udtWL21MMOldCfg.blnOneOffCall Then UpdateWlCfg = True
            ' 停電通報
            If udtWL21MMNowCfg.blnBlackOutCall <> udtWL21MMOldCfg.blnBlackOutCall Then UpdateWlCfg = True
            ' 定期通報
            If udtWL21MMNowCfg.blnRegularMail <> udtWL21MMOldCfg.blnRegularMail Then UpdateWlCfg = True
            ' タイプ
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.intSettenType)
                If udtWL21MMNowCfg.intSettenType(intLoopCnt) <> udtWL21MMOldCfg.intSettenType(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 電話番号先頭付加
            If udtWL21MMNowCfg.strTelHead <> udtWL21MMOldCfg.strTelHead Then UpdateWlCfg = True
            ' 電話番号
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                If udtWL21MMNowCfg.strTelNumb(intLoopCnt) <> udtWL21MMOldCfg.strTelNumb(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 電話番号
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
                If udtWL21MMNowCfg.strTelNumbSMS(intLoopCnt) <> udtWL21MMOldCfg.strTelNumbSMS(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 認証用電話番号
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strAuthNumb)
                If udtWL21MMNowCfg.strAuthNumb(intLoopCnt) <> udtWL21MMOldCfg.strAuthNumb(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' チャタリング吸収時間
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.lngChatTime)
                If udtWL21MMNowCfg.lngChatTime(intLoopCnt) <> udtWL21MMOldCfg.lngChatTime(intLoopCnt) Then UpdateWlCfg = True
            Next
            ' 停電・復電判定時間
            If udtWL21MMNowCfg.lngPowerCutTime <> udtWL21MMOldCfg.lngPowerCutTime Then UpdateWlCfg = True
            ' 所在地情報
            If udtWL21MMNowCfg.strSyozaiti <> udtWL21MMOldCfg.strSyozaiti Then UpdateWlCfg = True
            ' 警報発生ヘッダ
            If udtWL21MMNowCfg.strKeihouOnHd <> udtWL21MMOldCfg.strKeihouOnHd Then UpdateWlCfg = True
            ' 警報解除ヘッダ
            If udtWL21MMNowCfg.strKeihouOffHd <> udtWL21MMOldCfg.strKeihouOffHd Then UpdateWlCfg = True
            ' 接点入力メッセージ
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strSettenInputMsg)
                If udtWL21MMNowCfg.strSettenInputMsg(intLoopCnt) <> udtWL21MMOldCfg.strSettenInputMsg(intLoopCnt) Then UpdateWlCfg = True
            Next
            ' 指定日
            If udtWL21MMNowCfg.intSiteibi <> udtWL21MMOldCfg.intSiteibi Then UpdateWlCfg = True
            ' 指定時刻     
            If udtWL21MMNowCfg.intSiteiji <> udtWL21MMOldCfg.intSiteiji Then UpdateWlCfg = True
            ' 音声通報終了条件
            If udtWL21MMNowCfg.intOnseiEnd <> udtWL21MMOldCfg.intOnseiEnd Then UpdateWlCfg = True
            ' 自動着信条件
            If udtWL21MMNowCfg.intJidouTyakusin <> udtWL21MMOldCfg.intJidouTyakusin Then UpdateWlCfg = True
            ' 入力1音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN1)
                If udtWL21MMNowCfg.blnIN1(intLoopCnt) <> udtWL21MMOldCfg.blnIN1(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 入力2音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN2)
                If udtWL21MMNowCfg.blnIN2(intLoopCnt) <> udtWL21MMOldCfg.blnIN2(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 入力3音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN3)
                If udtWL21MMNowCfg.blnIN3(intLoopCnt) <> udtWL21MMOldCfg.blnIN3(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 入力4音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN4)
                If udtWL21MMNowCfg.blnIN4(intLoopCnt) <> udtWL21MMOldCfg.blnIN4(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 入力5音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN5)
                If udtWL21MMNowCfg.blnIN5(intLoopCnt) <> udtWL21MMOldCfg.blnIN5(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 入力6音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN6)
                If udtWL21MMNowCfg.blnIN6(intLoopCnt) <> udtWL21MMOldCfg.blnIN6(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 入力7音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN7)
                If udtWL21MMNowCfg.blnIN7(intLoopCnt) <> udtWL21MMOldCfg.blnIN7(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 入力8音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN8)
                If udtWL21MMNowCfg.blnIN8(intLoopCnt) <> udtWL21MMOldCfg.blnIN8(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 全解除音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnZenkaijo)
                If udtWL21MMNowCfg.blnZenkaijo(intLoopCnt) <> udtWL21MMOldCfg.blnZenkaijo(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
            ' 停電復電音声通報先
            For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnTeihuku)
                If udtWL21MMNowCfg.blnTeihuku(intLoopCnt) <> udtWL21MMOldCfg.blnTeihuku(intLoopCnt) Then
                    UpdateWlCfg = True
                    Exit For
                End If
            Next
        End If

        ' 入力1SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS1)
            If udtWL21MMNowCfg.blnINSMS1(intLoopCnt) <> udtWL21MMOldCfg.blnINSMS1(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
        ' 入力2SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS2)
            If udtWL21MMNowCfg.blnINSMS2(intLoopCnt) <> udtWL21MMOldCfg.blnINSMS2(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
        ' 入力3SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS3)
            If udtWL21MMNowCfg.blnINSMS3(intLoopCnt) <> udtWL21MMOldCfg.blnINSMS3(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
        ' 入力4SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS4)
            If udtWL21MMNowCfg.blnINSMS4(intLoopCnt) <> udtWL21MMOldCfg.blnINSMS4(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
        ' 入力5SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS5)
            If udtWL21MMNowCfg.blnINSMS5(intLoopCnt) <> udtWL21MMOldCfg.blnINSMS5(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
        ' 入力6SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS6)
            If udtWL21MMNowCfg.blnINSMS6(intLoopCnt) <> udtWL21MMOldCfg.blnINSMS6(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
        ' 入力7SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS7)
            If udtWL21MMNowCfg.blnINSMS7(intLoopCnt) <> udtWL21MMOldCfg.blnINSMS7(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
        ' 入力8SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS8)
            If udtWL21MMNowCfg.blnINSMS8(intLoopCnt) <> udtWL21MMOldCfg.blnINSMS8(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
        ' 定期通報SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnTeikiSMS)
            If udtWL21MMNowCfg.blnTeikiSMS(intLoopCnt) <> udtWL21MMOldCfg.blnTeikiSMS(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
        ' 停電・復電SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnTeihukuSMS)
            If udtWL21MMNowCfg.blnTeihukuSMS(intLoopCnt) <> udtWL21MMOldCfg.blnTeihukuSMS(intLoopCnt) Then
                UpdateWlCfg = True
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Loads a file into a fresh local WL21MM_CFG. The result is copied into udtWL21MMNowCfg only
    ''' after every key has been read and the stored model type has passed its check. Any earlier
    ''' exit leaves udtWL21MMNowCfg as it was. The function returns 0 on success. It returns -1 for
    ''' a file that does not exist, a non-WL21MM model being edited, a file of another model, or any
    ''' runtime error.
    ''' </summary>
    Public Function ReadConfigFile(ByRef strFileName As String, ByRef lngHwnd As Integer) As Short
        On Error GoTo proc_err
        Dim udtWL21MM As WL21MM_CFG
        Dim intLoopCnt As Short
        udtWL21MM = New WL21MM_CFG
        Dim strDir As String
        Dim sMsg As String

        ' A new Cls_Ini is created on each call, so nothing from an earlier load carries over into
        ' this one.
        Dim oIni As New Cls_Ini

        ' Initialize must run before ResetWL21MMCfg, which indexes the arrays it allocates.
        udtWL21MM.Initialize()
        ReadConfigFile = 0
        ' Dir returns the file name when a match exists and "" when none does. An empty result
        ' takes the final Else branch, which returns -1 without showing any message.
        strDir = FileSystem.Dir(strFileName)
        If strDir <> "" And strDir <> "." And strDir <> ".." Then
            ' ファイルが存在した場合。

            If G_intEditWlType = WL21MMA Or G_intEditWlType = WL21MMD Then
                ' 初期化
                ResetWL21MMCfg(udtWL21MM)

                ' This uses the same Path, Read, Section sequence as every other Cls_Ini use in
                ' this module.
                oIni.Path = strFileName
                oIni.Read()
                oIni.Section = GSTR_SECTION_NAME  ' SECTION名

                ' -- WL21MM
                ' アプリケーションの機種
                udtWL21MM.intWlType = oIni.GetInt(GSTR_WLTYPE, udtWL21MM.intWlType)
                ' 全解除呼出
                udtWL21MM.blnAllOffCall = oIni.GetBool(GSTR_ALLOFFCALL, udtWL21MM.blnAllOffCall)
                'SMS個別解除呼出
                udtWL21MM.blnOneOffCall = oIni.GetBool(GSTR_ONEOFFCALL, udtWL21MM.blnOneOffCall)
                ' 停電通報
                udtWL21MM.blnBlackOutCall = oIni.GetBool(GSTR_BLACKOUTCALL, udtWL21MM.blnBlackOutCall)
                ' 定期通報
                udtWL21MM.blnRegularMail = oIni.GetBool(GSTR_REGULARMAIL, udtWL21MM.blnRegularMail)
                ' 接点入力ごとのオン・オフ設定
                For intLoopCnt = 1 To UBound(udtWL21MM.intSettenType)
                    ' GSTR_SETTENTYPE & CStr(1) forms the key 接点入力タイプ1, and the loop covers slots
                    ' 1 to 8. SaveConfigFile writes the same keys.
                    udtWL21MM.intSettenType(intLoopCnt) = oIni.GetInt(GSTR_SETTENTYPE & CStr(intLoopCnt), udtWL21MM.intSettenType(intLoopCnt))
                Next
                ' 電話番号先頭に付加する文字列
                udtWL21MM.strTelHead = oIni.GetString(GSTR_TELHEAD, udtWL21MM.strTelHead)
                ' 電話番号
                For intLoopCnt = 1 To UBound(udtWL21MM.strTelNumb)
                    udtWL21MM.strTelNumb(intLoopCnt) = oIni.GetString(GSTR_TELNUMB & CStr(intLoopCnt), udtWL21MM.strTelNumb(intLoopCnt))
                Next
                ' 電話番号
                For intLoopCnt = 1 To UBound(udtWL21MM.strTelNumbSMS)
                    udtWL21MM.strTelNumbSMS(intLoopCnt) = oIni.GetString(GSTR_TELNUMB_SMS & CStr(intLoopCnt), udtWL21MM.strTelNumbSMS(intLoopCnt))
                Next
                 ' 認証用電話番号
                For intLoopCnt = 1 To UBound(udtWL21MM.strAuthNumb)
                    udtWL21MM.strAuthNumb(intLoopCnt) = oIni.GetString(GSTR_AUTHNUMB & CStr(intLoopCnt), udtWL21MM.strAuthNumb(intLoopCnt))
                Next
                ' 接点入力タイプごとのチャタリング吸収時間
                For intLoopCnt = 1 To UBound(udtWL21MM.lngChatTime)
                    ' The delays go through GetLong because the fields are Integer values;
                    ' SaveConfigFile writes them with SetLong under the same numbered keys.
                    udtWL21MM.lngChatTime(intLoopCnt) = oIni.GetLong(GSTR_CHATTIME & CStr(intLoopCnt), udtWL21MM.lngChatTime(intLoopCnt))
                Next
                ' 停電検出時間(分単位)
                udtWL21MM.lngPowerCutTime = oIni.GetLong(GSTR_POWERCUTTIME, udtWL21MM.lngPowerCutTime)
                ' 所在地情報
                udtWL21MM.strSyozaiti = oIni.GetString(GSTR_SYOZAITI, udtWL21MM.strSyozaiti)
                ' 警報発生ヘッダ
                udtWL21MM.strKeihouOnHd = oIni.GetString(GSTR_KEIHOUONHD, udtWL21MM.strKeihouOnHd)
                ' 警報解除ヘッダ
                udtWL21MM.strKeihouOffHd = oIni.GetString(GSTR_KEIHOUOFFHD, udtWL21MM.strKeihouOffHd)
                ' 接点入力メッセージ
                For intLoopCnt = 1 To UBound(udtWL21MM.strSettenInputMsg)
                    udtWL21MM.strSettenInputMsg(intLoopCnt) = oIni.GetString(GSTR_SETTENINPUTMSG & CStr(intLoopCnt), udtWL21MM.strSettenInputMsg(intLoopCnt))
                Next
                ' 指定日
                udtWL21MM.intSiteibi = CShort(oIni.GetString(GSTR_SITEIBI, CStr(udtWL21MM.intSiteibi)))
                ' 指定時刻     
                udtWL21MM.intSiteiji = CShort(oIni.GetString(GSTR_SITEIJI, CStr(udtWL21MM.intSiteiji)))
                ' 音声通報終了条件
                udtWL21MM.intOnseiEnd = CShort(oIni.GetString(GSTR_ONSEITUUHOU_END, CStr(udtWL21MM.intOnseiEnd)))
                ' 自動着信条件
                udtWL21MM.intJidouTyakusin = CShort(oIni.GetString(GSTR_JIDOU_TYAKUSIN, CStr(udtWL21MM.intJidouTyakusin)))
                ' 入力1音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnIN1)
                    ' Target flags are read as text and converted with CBool. SaveConfigFile
                    ' writes them through SetInt, where VB converts True to -1 and False to 0, so
                    ' CBool maps the stored "-1" to True and "0" to False. An absent key falls
                    ' back to CStr of the default, "False", which CBool also accepts. Any other
                    ' text makes CBool throw, and the function returns -1.
                    udtWL21MM.blnIN1(intLoopCnt) = CBool(oIni.GetString(GSTR_IN1 & CStr(intLoopCnt), CStr(udtWL21MM.blnIN1(intLoopCnt))))
                Next
                ' 入力2音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnIN2)
                    udtWL21MM.blnIN2(intLoopCnt) = CBool(oIni.GetString(GSTR_IN2 & CStr(intLoopCnt), CStr(udtWL21MM.blnIN2(intLoopCnt))))
                Next
                ' 入力3音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnIN3)
                    udtWL21MM.blnIN3(intLoopCnt) = CBool(oIni.GetString(GSTR_IN3 & CStr(intLoopCnt), CStr(udtWL21MM.blnIN3(intLoopCnt))))
                Next
                ' 入力4音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnIN4)
                    udtWL21MM.blnIN4(intLoopCnt) = CBool(oIni.GetString(GSTR_IN4 & CStr(intLoopCnt), CStr(udtWL21MM.blnIN4(intLoopCnt))))
                Next
                ' 入力5音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnIN5)
                    udtWL21MM.blnIN5(intLoopCnt) = CBool(oIni.GetString(GSTR_IN5 & CStr(intLoopCnt), CStr(udtWL21MM.blnIN5(intLoopCnt))))
                Next
                ' 入力6音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnIN6)
                    udtWL21MM.blnIN6(intLoopCnt) = CBool(oIni.GetString(GSTR_IN6 & CStr(intLoopCnt), CStr(udtWL21MM.blnIN6(intLoopCnt))))
                Next
                ' 入力7音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnIN7)
                    udtWL21MM.blnIN7(intLoopCnt) = CBool(oIni.GetString(GSTR_IN7 & CStr(intLoopCnt), CStr(udtWL21MM.blnIN7(intLoopCnt))))
                Next
                ' 入力8音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnIN8)
                    udtWL21MM.blnIN8(intLoopCnt) = CBool(oIni.GetString(GSTR_IN8 & CStr(intLoopCnt), CStr(udtWL21MM.blnIN8(intLoopCnt))))
                Next
                ' 全解除音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnZenkaijo)
                    udtWL21MM.blnZenkaijo(intLoopCnt) = CBool(oIni.GetString(GSTR_ZENKAIJO & CStr(intLoopCnt), CStr(udtWL21MM.blnZenkaijo(intLoopCnt))))
                Next
                ' 停電復電検出時音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnTeihuku)
                    udtWL21MM.blnTeihuku(intLoopCnt) = CBool(oIni.GetString(GSTR_TEIHUKU & CStr(intLoopCnt), CStr(udtWL21MM.blnTeihuku(intLoopCnt))))
                Next
                ' 入力1SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS1)
                    udtWL21MM.blnINSMS1(intLoopCnt) = CBool(oIni.GetString(GSTR_INSMS1 & CStr(intLoopCnt), CStr(udtWL21MM.blnINSMS1(intLoopCnt))))
                Next
                ' 入力2SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS2)
                    udtWL21MM.blnINSMS2(intLoopCnt) = CBool(oIni.GetString(GSTR_INSMS2 & CStr(intLoopCnt), CStr(udtWL21MM.blnINSMS2(intLoopCnt))))
                Next
                ' 入力3SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS3)
                    udtWL21MM.blnINSMS3(intLoopCnt) = CBool(oIni.GetString(GSTR_INSMS3 & CStr(intLoopCnt), CStr(udtWL21MM.blnINSMS3(intLoopCnt))))
                Next
                ' 入力4SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS4)
                    udtWL21MM.blnINSMS4(intLoopCnt) = CBool(oIni.GetString(GSTR_INSMS4 & CStr(intLoopCnt), CStr(udtWL21MM.blnINSMS4(intLoopCnt))))
                Next
                ' 入力5SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS5)
                    udtWL21MM.blnINSMS5(intLoopCnt) = CBool(oIni.GetString(GSTR_INSMS5 & CStr(intLoopCnt), CStr(udtWL21MM.blnINSMS5(intLoopCnt))))
                Next
                ' 入力6SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS6)
                    udtWL21MM.blnINSMS6(intLoopCnt) = CBool(oIni.GetString(GSTR_INSMS6 & CStr(intLoopCnt), CStr(udtWL21MM.blnINSMS6(intLoopCnt))))
                Next
                ' 入力7SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS7)
                    udtWL21MM.blnINSMS7(intLoopCnt) = CBool(oIni.GetString(GSTR_INSMS7 & CStr(intLoopCnt), CStr(udtWL21MM.blnINSMS7(intLoopCnt))))
                Next
                ' 入力8SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS8)
                    udtWL21MM.blnINSMS8(intLoopCnt) = CBool(oIni.GetString(GSTR_INSMS8 & CStr(intLoopCnt), CStr(udtWL21MM.blnINSMS8(intLoopCnt))))
                Next
                ' 定期通報SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnTeikiSMS)
                    udtWL21MM.blnTeikiSMS(intLoopCnt) = CBool(oIni.GetString(GSTR_TEIKI_SMS & CStr(intLoopCnt), CStr(udtWL21MM.blnTeikiSMS(intLoopCnt))))
                Next
                ' 停電・復電SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MM.blnTeihukuSMS)
                    udtWL21MM.blnTeihukuSMS(intLoopCnt) = CBool(oIni.GetString(GSTR_TEIHUKU_SMS & CStr(intLoopCnt), CStr(udtWL21MM.blnTeihukuSMS(intLoopCnt))))
                Next
                ' This check runs only after every key has been read, so a file of another model
                ' never reaches udtWL21MMNowCfg. The user sees a message and the function returns
                ' -1.
                If udtWL21MM.intWlType <> WL21MMA And udtWL21MM.intWlType <> WL21MMD Then
                    sMsg = "WL21MM の設定ファイルではありません。"
                    MsgBox(sMsg, MsgBoxStyle.Information, "設定ファイル読み込みエラー")
                    Return -1
                Else
                    ' Structure assignment copies the fields, but both variables then refer to the
                    ' same arrays. Here the local goes out of scope right away. Use WL21MMCfgCopy
                    ' wherever two live copies must stay independent.
                    udtWL21MMNowCfg = udtWL21MM
                End If
            Else
                ' 指定されたファイルが本ソフトウェアの設定ファイルでなかった場合
                sMsg = "指定されたファイルは、本ソフトウェアの設定"
                sMsg = sMsg & "ファイルではありません。"
                MsgBox(sMsg, MsgBoxStyle.Information, "設定ファイル読み込みエラー")
                Return -1
            End If
        Else
            ' 指定されたファイルが存在しない場合

            Return -1
        End If
proc_exit:
        Exit Function

' Any runtime error lands here. The result becomes -1, and Resume proc_exit leaves the function
' without showing a message.
proc_err:
        ReadConfigFile = -1
        Resume proc_exit
    End Function

    ''' <summary>
    ''' Writes udtWL21MMNowCfg to strFileName. If the file exists and blnOverWrite is False, the
    ''' user is asked. On "No" the function returns -1 and clears strFileName, which the caller sees
    ''' through ByRef. Before overwriting, the old file is copied to backup.ini in the application
    ''' folder and then deleted. When that copy fails or is aborted, the old file is kept and the
    ''' function returns -1. Returns 0 at the normal end and -1 on any runtime error.
    ''' </summary>
    Public Function SaveConfigFile(ByRef strFileName As String, ByRef blnOverWrite As Boolean, ByRef lngHwnd As Integer) As Short
        On Error GoTo proc_err
        Dim strDir As String
        Dim udtFileOp As SHFILEOPSTRUCT
        Dim ret As Integer
        Dim oIni As New Cls_Ini
        Dim intLoopCnt As Short

        ' 既に設定ファイルが存在するかを確認
        strDir = FileSystem.Dir(strFileName)
        If strDir <> "" Then
            ' With blnOverWrite True, the confirmation prompt is skipped. Both branches then run
            ' the same backup-and-delete sequence, and only the progress title differs. Neither
            ' branch runs for a model other than WL21MMA or WL21MMD.
            If blnOverWrite = True Then
                If (G_intEditWlType = WL21MMA Or G_intEditWlType = WL21MMD) Then
                    ' The previous backup.ini is removed before copying. fFlags is 0, so without
                    ' FOF_NOCONFIRMATION the shell can ask before replacing an existing target.
                    If "" <> FileSystem.Dir(My.Application.Info.DirectoryPath & "\backup.ini") Then
                        '先にバックアップ用ファイルを削除する
                        FileSystem.Kill((My.Application.Info.DirectoryPath & "\backup.ini"))
                    End If

                    ' 一旦既存のFILEを移動
                    udtFileOp.hWnd = New IntPtr(lngHwnd)
                    ' FO_COPY leaves the original in place; the explicit Kill after the result
                    ' check removes it. The hWnd set just before makes the caller's window the
                    ' owner of any shell dialog.
                    udtFileOp.wFunc = FO_COPY
                    ' pFrom is a list of null-terminated names that ends with an extra null.
                    ' StringToCoTaskMemAnsi supplies one terminator and the appended vbNullChar
                    ' the second, so the shell reads exactly one source path.
                    udtFileOp.pFrom = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi(strFileName & vbNullChar)
                    udtFileOp.pTo = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi((My.Application.Info.DirectoryPath & "\backup.ini"))
                    udtFileOp.fFlags = 0
                    udtFileOp.fAnyOperationsAborted = False
                    udtFileOp.hNameMappings = IntPtr.Zero
                    udtFileOp.lpszProgressTitle = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi("設定ファイルのバックアップ")
                    ' A return value of 0 means the copy succeeded. fAnyOperationsAborted is
                    ' checked separately after the call, because cancelling in the shell's
                    ' progress dialog sets that flag.
                    ret = SHFileOperation(udtFileOp)
                    ' The three CoTaskMem blocks are unmanaged and are not collected by the
                    ' garbage collector, so they are freed here straight after the call, before
                    ' the result is tested.
                    System.Runtime.InteropServices.Marshal.FreeCoTaskMem(udtFileOp.pFrom)
                    System.Runtime.InteropServices.Marshal.FreeCoTaskMem(udtFileOp.pTo)
                    System.Runtime.InteropServices.Marshal.FreeCoTaskMem(udtFileOp.lpszProgressTitle)
                    ' バックアップできなかった（失敗・中止）ときは元のファイルを残して終了する
                    If ret <> 0 Or udtFileOp.fAnyOperationsAborted Then Return -1
                    ' With the original gone, the strDir test below finds no file and the write goes
                    ' ahead. If the file were still there, nothing would be written.
                    FileSystem.Kill(strFileName)
                End If
            Else
                ' 既にFILEが存在し上書きしないの場合、FILENAMEをクリアして終了
                If MsgBoxResult.No = MsgBox("既に " & strFileName & " は存在します。" & vbCrLf & "上書きしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "設定ファイルの保存") Then
                    SaveConfigFile = -1
                    strFileName = ""
                    Exit Function
                Else
                    If (G_intEditWlType = WL21MMA Or G_intEditWlType = WL21MMD) Then
                        '先にバックアップ用ファイルを削除する
                        If "" <> FileSystem.Dir(My.Application.Info.DirectoryPath & "\backup.ini") Then
                            FileSystem.Kill((My.Application.Info.DirectoryPath & "\backup.ini"))
                        End If

                        ' 一旦既存のFILEを移動
                        udtFileOp.hWnd = New IntPtr(lngHwnd)
                        udtFileOp.wFunc = FO_COPY
                        udtFileOp.pFrom = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi(strFileName & vbNullChar)
                        udtFileOp.pTo = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi((My.Application.Info.DirectoryPath & "\backup.ini"))
                        udtFileOp.fFlags = 0
                        udtFileOp.fAnyOperationsAborted = False
                        udtFileOp.hNameMappings = IntPtr.Zero
                        udtFileOp.lpszProgressTitle = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi("設定ファイルの書き込み")
                        ret = SHFileOperation(udtFileOp)
                        System.Runtime.InteropServices.Marshal.FreeCoTaskMem(udtFileOp.pFrom)
                        System.Runtime.InteropServices.Marshal.FreeCoTaskMem(udtFileOp.pTo)
                        System.Runtime.InteropServices.Marshal.FreeCoTaskMem(udtFileOp.lpszProgressTitle)
                        If ret <> 0 Or udtFileOp.fAnyOperationsAborted Then Return -1
                        FileSystem.Kill(strFileName)
                    End If
                End If
            End If
        End If

        ' 設定ファイルの作成
        strDir = FileSystem.Dir(strFileName, FileAttribute.Normal)
        ' Writing happens only when no file exists at this point: either there was none, or the
        ' backup step deleted it. If the file existed and the model being edited is not WL21MM,
        ' nothing is deleted or written, and the function still returns 0.
        If strDir = "" And strDir <> "." And strDir <> ".." Then
            If (G_intEditWlType = WL21MMA Or G_intEditWlType = WL21MMD) Then

                oIni.Path = strFileName
                oIni.Read()
                oIni.Section = GSTR_SECTION_NAME  ' SECTION名

                ' -- WL21MM
                ' アプリケーションの機種
                oIni.SetInt(GSTR_WLTYPE, udtWL21MMNowCfg.intWlType)
                ' 全解除呼出
                oIni.SetBool(GSTR_ALLOFFCALL, udtWL21MMNowCfg.blnAllOffCall)
                ' SMS個別解除呼出
                oIni.SetBool(GSTR_ONEOFFCALL, udtWL21MMNowCfg.blnOneOffCall)
                ' 停電通報
                oIni.SetBool(GSTR_BLACKOUTCALL, udtWL21MMNowCfg.blnBlackOutCall)
                ' 定期通報
                oIni.SetBool(GSTR_REGULARMAIL, udtWL21MMNowCfg.blnRegularMail)
                ' 接点入力ごとのオン・オフ設定
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.intSettenType)
                    oIni.SetInt(GSTR_SETTENTYPE & CStr(intLoopCnt), udtWL21MMNowCfg.intSettenType(intLoopCnt))
                Next
                ' 電話番号先頭に付加する文字列
                oIni.SetString(GSTR_TELHEAD, udtWL21MMNowCfg.strTelHead)
                ' 電話番号
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    oIni.SetString(GSTR_TELNUMB & CStr(intLoopCnt), udtWL21MMNowCfg.strTelNumb(intLoopCnt))
                Next
                ' 電話番号
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
                    oIni.SetString(GSTR_TELNUMB_SMS & CStr(intLoopCnt), udtWL21MMNowCfg.strTelNumbSMS(intLoopCnt))
                Next
                 ' 認証用電話番号
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strAuthNumb)
                    oIni.SetString(GSTR_AUTHNUMB & CStr(intLoopCnt), udtWL21MMNowCfg.strAuthNumb(intLoopCnt))
                Next
                ' 接点入力タイプごとのチャタリング吸収時間
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.lngChatTime)
                    oIni.SetLong(GSTR_CHATTIME & CStr(intLoopCnt), udtWL21MMNowCfg.lngChatTime(intLoopCnt))
                Next
                ' 停電検出時間(分単位)
                oIni.SetLong(GSTR_POWERCUTTIME, udtWL21MMNowCfg.lngPowerCutTime)
                ' 所在地情報
                oIni.SetString(GSTR_SYOZAITI, udtWL21MMNowCfg.strSyozaiti)
                ' 警報発生ヘッダ
                oIni.SetString(GSTR_KEIHOUONHD, udtWL21MMNowCfg.strKeihouOnHd)
                ' 警報解除ヘッダ
                oIni.SetString(GSTR_KEIHOUOFFHD, udtWL21MMNowCfg.strKeihouOffHd)
                ' 接点入力メッセージ
                For intLoopCnt = 1 To 10
                    ' Message slots 1 to 10 are written. ReadConfigFile reads up to UBound 12, so
                    ' slots 11 and 12 come back as whatever default the reading structure holds.
                    oIni.SetString(GSTR_SETTENINPUTMSG & CStr(intLoopCnt), udtWL21MMNowCfg.strSettenInputMsg(intLoopCnt))
                Next
             
                ' 指定日
                oIni.SetInt(GSTR_SITEIBI, udtWL21MMNowCfg.intSiteibi)
                ' 指定時刻     
                oIni.SetInt(GSTR_SITEIJI, udtWL21MMNowCfg.intSiteiji)
                ' 音声通報終了条件
                oIni.SetInt(GSTR_ONSEITUUHOU_END, udtWL21MMNowCfg.intOnseiEnd)
                ' 自動着信条件
                oIni.SetInt(GSTR_JIDOU_TYAKUSIN, udtWL21MMNowCfg.intJidouTyakusin)
                ' 入力1音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN1)
                     ' Each Boolean goes to an integer setter, where VB stores True as -1 and
                     ' False as 0. Those are the values ReadConfigFile turns back into Booleans
                     ' with CBool.
                     oIni.SetInt(GSTR_IN1 & CStr(intLoopCnt), udtWL21MMNowCfg.blnIN1(intLoopCnt))
                Next
                ' 入力2音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN2)
                    oIni.SetInt(GSTR_IN2 & CStr(intLoopCnt), udtWL21MMNowCfg.blnIN2(intLoopCnt))
                Next
                ' 入力3音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN3)
                    oIni.SetInt(GSTR_IN3 & CStr(intLoopCnt), udtWL21MMNowCfg.blnIN3(intLoopCnt))
                Next
                ' 入力4音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN4)
                    oIni.SetInt(GSTR_IN4 & CStr(intLoopCnt), udtWL21MMNowCfg.blnIN4(intLoopCnt))
                Next
                ' 入力5音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN5)
                     oIni.SetInt(GSTR_IN5 & CStr(intLoopCnt), udtWL21MMNowCfg.blnIN5(intLoopCnt))
                Next
                ' 入力6音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN6)
                    oIni.SetInt(GSTR_IN6 & CStr(intLoopCnt), udtWL21MMNowCfg.blnIN6(intLoopCnt))
                Next
                ' 入力7音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN7)
                    oIni.SetInt(GSTR_IN7 & CStr(intLoopCnt), udtWL21MMNowCfg.blnIN7(intLoopCnt))
                Next
                ' 入力8音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnIN8)
                    oIni.SetInt(GSTR_IN8 & CStr(intLoopCnt), udtWL21MMNowCfg.blnIN8(intLoopCnt))
                Next
                ' 全解除音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnZenkaijo)
                    oIni.SetInt(GSTR_ZENKAIJO & CStr(intLoopCnt), udtWL21MMNowCfg.blnZenkaijo(intLoopCnt))
                Next
                ' 停電復電検出時音声通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnTeihuku)
                    oIni.SetInt(GSTR_TEIHUKU & CStr(intLoopCnt), udtWL21MMNowCfg.blnTeihuku(intLoopCnt))
                Next
                ' 入力1SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS1)
                    oIni.SetInt(GSTR_INSMS1 & CStr(intLoopCnt), udtWL21MMNowCfg.blnINSMS1(intLoopCnt))
                Next
                ' 入力2SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS2)
                    oIni.SetInt(GSTR_INSMS2 & CStr(intLoopCnt), udtWL21MMNowCfg.blnINSMS2(intLoopCnt))
                Next
                ' 入力3SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS3)
                    oIni.SetInt(GSTR_INSMS3 & CStr(intLoopCnt), udtWL21MMNowCfg.blnINSMS3(intLoopCnt))
                Next
                ' 入力4SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS4)
                    oIni.SetInt(GSTR_INSMS4 & CStr(intLoopCnt), udtWL21MMNowCfg.blnINSMS4(intLoopCnt))
                Next
                ' 入力5SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS5)
                    oIni.SetInt(GSTR_INSMS5 & CStr(intLoopCnt), udtWL21MMNowCfg.blnINSMS5(intLoopCnt))
                Next
                ' 入力6SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS6)
                    oIni.SetInt(GSTR_INSMS6 & CStr(intLoopCnt), udtWL21MMNowCfg.blnINSMS6(intLoopCnt))
                Next
                ' 入力7SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS7)
                    oIni.SetInt(GSTR_INSMS7 & CStr(intLoopCnt), udtWL21MMNowCfg.blnINSMS7(intLoopCnt))
                Next
                ' 入力8SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnINSMS8)
                    oIni.SetInt(GSTR_INSMS8 & CStr(intLoopCnt), udtWL21MMNowCfg.blnINSMS8(intLoopCnt))
                Next
                ' 定期通報SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnTeikiSMS)
                    oIni.SetInt(GSTR_TEIKI_SMS & CStr(intLoopCnt), udtWL21MMNowCfg.blnTeikiSMS(intLoopCnt))
                Next
                ' 停電・復電SMS通報先
                For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.blnTeihukuSMS)
                    oIni.SetInt(GSTR_TEIHUKU_SMS & CStr(intLoopCnt), udtWL21MMNowCfg.blnTeihukuSMS(intLoopCnt))
                Next

                ' Save is the only step in this function that writes the configuration. An error
                ' before it leaves the target unwritten and ends in proc_err with -1.
                oIni.Save()
            End If
        End If

        Return 0
proc_exit:
        Exit Function

proc_err:
        SaveConfigFile = -1
        Resume proc_exit
    End Function

    ''' <summary>
    ''' Packs a dial string two characters per byte, first character in the high nibble, using
    ''' ConvChar2Num codes. bytOut is first filled with &amp;HFF, so unused bytes and a trailing odd
    ''' nibble read as F. For "123" in a four-byte array, byte 0 is &amp;H12, byte 1 is &amp;H3F,
    ''' and bytes 2 and 3 are &amp;HFF. Characters that do not fit are dropped; a 12-byte array
    ''' holds 24 characters.
    ''' </summary>
    Public Sub TelNoToByteArray(ByRef bytOut() As Byte, ByRef strTel As String)
        Dim intStrLoopCnt As Short
        Dim intArrLoopCnt As Short
        ' 配列を&HFFで初期化
        For intArrLoopCnt = LBound(bytOut) To UBound(bytOut)
            bytOut(intArrLoopCnt) = &HFF
        Next
        ' 初期化
        intStrLoopCnt = 1
        intArrLoopCnt = LBound(bytOut)
        ' The loop ends when either the text or the array runs out, whichever happens first. It
        ' works from LBound, so arrays that do not start at 0 are handled too.
        Do
            If intStrLoopCnt > Len(strTel) Then Exit Do
            If intArrLoopCnt > UBound(bytOut) Then Exit Do
            ' The low nibble is set to F at the same time, so a string of odd length ends with an
            ' F pad in its last byte.
            bytOut(intArrLoopCnt) = (ConvChar2Num(Mid(strTel, intStrLoopCnt, 1)) * 16 Or &HF)
            intStrLoopCnt = intStrLoopCnt + 1
            If intStrLoopCnt > Len(strTel) Then Exit Do
            ' Clears the low nibble and puts the second code there. For "03", the byte goes from
            ' &H0F to &H03.
            bytOut(intArrLoopCnt) = (bytOut(intArrLoopCnt) And (Not &HFS)) Or (ConvChar2Num(Mid(strTel, intStrLoopCnt, 1)))
            intStrLoopCnt = intStrLoopCnt + 1
            ' The byte index advances only after both nibbles have been filled.
            intArrLoopCnt = intArrLoopCnt + 1
        Loop
    End Sub
    ''' <summary>
    ''' Maps one dial character to a nibble. "0" to "9" give 0 to 9, "*" gives 10 and "#" gives 11,
    ''' which DialNum2DialStr turns back from A and B. "D" gives 13, "E" gives 14, and anything else
    ''' gives 15, the same F value used as padding. Asc raises an error on an empty string, so C
    ''' must hold at least one character.
    ''' </summary>
    Public Function ConvChar2Num(ByRef C As String) As Byte
        If Asc(C) >= 48 And Asc(C) <= 57 Then
            ConvChar2Num = Asc(C) - 48
        ElseIf C = "*" Then
            ConvChar2Num = 10
        ElseIf C = "#" Then
            ConvChar2Num = 11
        ElseIf C = "," Then
            ' "," becomes nibble 12 (hex C), which DialNum2DialStr turns back into ",".
            ConvChar2Num = 12
        ElseIf C = "D" Then
            ConvChar2Num = 13
        ElseIf C = "E" Then
            ConvChar2Num = 14
        Else
            ConvChar2Num = &HF
        End If
    End Function
    ''' <summary>
    ''' The application settings file sits beside the executable and is named after the assembly
    ''' with a .CFG extension. Every COM setting function in this module reads or writes this file.
    ''' </summary>
    Public Function GetIniFileName() As String
        GetIniFileName = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".CFG"
    End Function
    ''' <summary>
    ''' The fixed DEFAULT.CFG path in the application folder.
    ''' </summary>
    Public Function GetCfgFileName() As String
        GetCfgFileName = My.Application.Info.DirectoryPath & "\DEFAULT.CFG"
    End Function
    ''' <summary>
    ''' Each call builds its own Cls_Ini and rereads the file. A value saved earlier in the same run
    ''' by SetComAuto is therefore returned.
    ''' </summary>
    Public Function GetComAuto() As Boolean
        Dim IniIO As Cls_Ini

        IniIO = New Cls_Ini
        IniIO.Path = GetIniFileName()                            ' ファイル名のセット
        IniIO.Read()
        IniIO.Section = GSTR_APP_SECTION
        'デフォルトはCOM自動
        GetComAuto = IniIO.GetBool(GSTR_COM_AUTO, True)
    End Function
    ''' <summary>
    ''' Read runs before SetBool and Save, so the file's current content is loaded before the one
    ''' key is changed and written back.
    ''' </summary>
    Public Sub SetComAuto(ByRef IsComAuto As Boolean)
        Dim IniIO As Cls_Ini

        IniIO = New Cls_Ini
        IniIO.Path = GetIniFileName()                            ' ファイル名のセット
        IniIO.Read()
        IniIO.Section = GSTR_APP_SECTION
        IniIO.SetBool(GSTR_COM_AUTO, IsComAuto)
        IniIO.Save()

    End Sub

    ''' <summary>
    ''' Rereads the settings file on each call, as GetComAuto does.
    ''' </summary>
    Public Function GetComPortNumber() As Short
        Dim IniIO As Cls_Ini

        IniIO = New Cls_Ini
        IniIO.Path = GetIniFileName()                            ' ファイル名のセット
        IniIO.Read()
        IniIO.Section = GSTR_APP_SECTION
        'デフォルトはComPort１
        GetComPortNumber = IniIO.GetInt(GSTR_COM_PORT_NO, 1)
    End Function
    Public Sub SetComPortNumber(ByRef PortNo As Short)
        Dim IniIO As Cls_Ini

        IniIO = New Cls_Ini
        ' Stores the port under COMポート in the WL21MM設定 section, the same key GetComPortNumber
        ' reads back.
        IniIO.Path = GetIniFileName()                            ' ファイル名のセット
        IniIO.Read()
        IniIO.Section = GSTR_APP_SECTION
        IniIO.SetInt(GSTR_COM_PORT_NO, PortNo)
        IniIO.Save()

    End Sub

    Public Function GetIgnoreErrors() As Boolean
        Dim IniIO As Cls_Ini

        IniIO = New Cls_Ini
        IniIO.Path = GetIniFileName()                            ' ファイル名のセット
        IniIO.Read()
        IniIO.Section = GSTR_APP_SECTION
        Return True
    End Function
    Public Sub DecToHex(ByVal Dec As Integer)
        Dim val As String

        val = Convert.ToString(Dec, 16)
    End Sub

    ''' <summary>
    ''' Fills every field with its default. The arrays must already be allocated by Initialize,
    ''' since this method indexes them, and slot 0 of each array is left as it was. intWlType is
    ''' taken from G_intEditWlType, so the result depends on the model being edited. intSiteiji
    ''' starts at -1, which ChkTeikiTimeSetting reads as no time chosen.
    ''' </summary>
    Public Sub ResetWL21MMCfg(ByRef udtWL21MM As WL21MM_CFG)

        Dim intLoopCnt As Short

        udtWL21MM.intWlType = G_intEditWlType                       ' アプリケーションの機種
        udtWL21MM.blnAllOffCall = False                             ' 全解除呼出
        udtWL21MM.blnOneOffCall = False                             ' SMS個別解除呼出
        udtWL21MM.blnBlackOutCall = False                           ' 停電通報
        udtWL21MM.blnRegularMail = False                            ' 定期通報
        ' 接点入力ごとのオン・オフ設定
        For intLoopCnt = 1 To UBound(udtWL21MM.intSettenType)
            udtWL21MM.intSettenType(intLoopCnt) = 0
        Next
        ' 電話番号先頭に付加する文字列
        udtWL21MM.strTelHead = ""
        ' 電話番号(音声)
        For intLoopCnt = 1 To UBound(udtWL21MM.strTelNumb)
            udtWL21MM.strTelNumb(intLoopCnt) = ""
        Next
        ' 電話番号(SMS)
        For intLoopCnt = 1 To UBound(udtWL21MM.strTelNumbSMS)
            udtWL21MM.strTelNumbSMS(intLoopCnt) = ""
        Next
         ' 認証用電話番号
        For intLoopCnt = 1 To UBound(udtWL21MM.strAuthNumb)
            udtWL21MM.strAuthNumb(intLoopCnt) = ""
        Next
        ' 接点入力タイプごとのチャタリング吸収時間
        For intLoopCnt = 1 To UBound(udtWL21MM.lngChatTime)
            ' Each input delay defaults to 200, and lngPowerCutTime below uses the same value.
            udtWL21MM.lngChatTime(intLoopCnt) = 200
        Next
        ' 停電検出時間(分単位)
        udtWL21MM.lngPowerCutTime = 200
        ' 所在地情報
        udtWL21MM.strSyozaiti = "ホワイトロック２１ＭＭ"
        ' 警報発生ヘッダ
        udtWL21MM.strKeihouOnHd = "★警報発生"
        ' 警報解除ヘッダ 
        udtWL21MM.strKeihouOffHd = "☆警報解除"
        ' 接点入力メッセージ
        udtWL21MM.strSettenInputMsg(1) = "入力１"
        udtWL21MM.strSettenInputMsg(2) = "入力２"
        udtWL21MM.strSettenInputMsg(3) = "入力３"
        udtWL21MM.strSettenInputMsg(4) = "入力４"
        udtWL21MM.strSettenInputMsg(5) = "入力５"
        udtWL21MM.strSettenInputMsg(6) = "入力６"
        udtWL21MM.strSettenInputMsg(7) = "入力７"
        udtWL21MM.strSettenInputMsg(8) = "入力８"
        ' Slot 9 is the power-cut label and slot 10 the regular-report label. ChkSMSMess tests
        ' slot 9 for power-cut SMS targets and slot 10 for regular-report targets. Slots 11 and 12
        ' are not set here.
        udtWL21MM.strSettenInputMsg(9) = "停電"
        udtWL21MM.strSettenInputMsg(10) = "定期通報"
        ' 指定日
        udtWL21MM.intSiteibi = 0
        ' 指定時刻     
        udtWL21MM.intSiteiji = -1
        ' 音声通報終了条件
        udtWL21MM.intOnseiEnd = 0
        ' 自動着信条件
        udtWL21MM.intJidouTyakusin = 3
        ' 入力1音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnIN1)
            udtWL21MM.blnIN1(intLoopCnt) = False
        Next
        ' 入力2音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnIN2)
            udtWL21MM.blnIN2(intLoopCnt) = False
        Next
        ' 入力3音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnIN3)
            udtWL21MM.blnIN3(intLoopCnt) = False
        Next
        ' 入力4音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnIN4)
            udtWL21MM.blnIN4(intLoopCnt) = False
        Next
        ' 入力5音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnIN5)
            udtWL21MM.blnIN5(intLoopCnt) = False
        Next
        ' 入力6音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnIN6)
            udtWL21MM.blnIN6(intLoopCnt) = False
        Next
        ' 入力7音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnIN7)
            udtWL21MM.blnIN7(intLoopCnt) = False
        Next
        ' 入力8音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnIN8)
            udtWL21MM.blnIN8(intLoopCnt) = False
        Next
        ' 全解除音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnZenkaijo)
            udtWL21MM.blnZenkaijo(intLoopCnt) = False
        Next
        ' 停電復電検出時音声通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnTeihuku)
            udtWL21MM.blnTeihuku(intLoopCnt) = False
        Next
        ' 入力1SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS1)
            udtWL21MM.blnINSMS1(intLoopCnt) = False
        Next
        ' 入力2SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS2)
            udtWL21MM.blnINSMS2(intLoopCnt) = False
        Next
        ' 入力3SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS3)
            udtWL21MM.blnINSMS3(intLoopCnt) = False
        Next
        ' 入力4SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS4)
            udtWL21MM.blnINSMS4(intLoopCnt) = False
        Next
        ' 入力5SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS5)
            udtWL21MM.blnINSMS5(intLoopCnt) = False
        Next
        ' 入力6SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS6)
            udtWL21MM.blnINSMS6(intLoopCnt) = False
        Next
        ' 入力7SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS7)
            udtWL21MM.blnINSMS7(intLoopCnt) = False
        Next
        ' 入力8SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnINSMS8)
            udtWL21MM.blnINSMS8(intLoopCnt) = False
        Next
        ' 定期通報SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnTeikiSMS)
            udtWL21MM.blnTeikiSMS(intLoopCnt) = False
        Next
        ' 停電・復電SMS通報先
        For intLoopCnt = 1 To UBound(udtWL21MM.blnTeihukuSMS)
            udtWL21MM.blnTeihukuSMS(intLoopCnt) = False
        Next

    End Sub

    ''' <summary>
    ''' Returns True only when S is non-empty and every character is a digit, "*", "#" or ",". The
    ''' first other character forces False and ends the loop. "03,12#" gives True, "03-12" gives
    ''' False at the "-", and "" gives False because the loop never runs. "D" and "E", which
    ''' ConvChar2Num can encode, are rejected here. The Boolean result is boxed in an Object.
    ''' </summary>
    Public Function IsDialNumber(ByRef S As String) As Object
        ' 電話番号として適正かチェックする

        Dim intLoopCnt As Short                                     ' ＬＯＯＰカウンタ
        Dim C As String

        IsDialNumber = False
        ' 文字列長さ分チェック
        For intLoopCnt = 1 To Len(S)
            ' １文字取出
            C = Mid(S, intLoopCnt, 1)
            ' ０～９のチェック
            If Asc(C) >= 48 And Asc(C) <= 57 Then
                IsDialNumber = True
                ' *のチェック
            ElseIf C = "*" Or C = "#" Or C = "," Then
                IsDialNumber = True
            Else
                IsDialNumber = False
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Keeps only "0" to "9", in order, so "03-1234#" becomes "031234". "*", "#" and "," are
    ''' dropped as well, and a string with no digits gives "".
    ''' </summary>
    Public Function GetDialNumber(ByRef S As String) As String
        Dim intLoopCnt As Short                                     ' ＬＯＯＰカウンタ
        Dim C As String

        GetDialNumber = ""
        ' 文字列長さ分チェック
        For intLoopCnt = 1 To Len(S)
            ' １文字取出
            C = Mid(S, intLoopCnt, 1)
            ' ０～９のチェック
            If Asc(C) >= 48 And Asc(C) <= 57 Then
                GetDialNumber = GetDialNumber & C
            End If
        Next
    End Function
    ''' <summary>
    ''' True only for a non-empty string made entirely of "0" to "9". "0123" gives True, "12a" gives
    ''' False, and "" gives False.
    ''' </summary>
    Public Function IsNumber(ByRef S As String) As Object

        Dim intLoopCnt As Short                                     ' ＬＯＯＰカウンタ
        Dim C As String

        IsNumber = False
        ' 文字列長さ分チェック
        For intLoopCnt = 1 To Len(S)
            ' １文字取出
            C = Mid(S, intLoopCnt, 1)
            ' ０～９のチェック
            If Asc(C) >= 48 And Asc(C) <= 57 Then
                IsNumber = True
            Else
                IsNumber = False
                Exit For
            End If
        Next

    End Function
    ''' <summary>
    ''' Like IsNumber, but a comma (Asc 44) is also accepted. "1,2" gives True, "" gives False.
    ''' </summary>
    Public Function IsCNumber(ByRef S As String) As Object
        Dim intLoopCnt As Short                                     ' ＬＯＯＰカウンタ
        Dim C As String

        IsCNumber = False
        ' 文字列長さ分チェック
        For intLoopCnt = 1 To Len(S)
            ' １文字取出
            C = Mid(S, intLoopCnt, 1)
            ' ０～９のチェック
            If Asc(C) >= 48 And Asc(C) <= 57 Then
                IsCNumber = True
            ElseIf Asc(C) = 44 Then
                IsCNumber = True
            Else
                IsCNumber = False
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' True only for exactly four digits. "0123" gives True, "12a4" gives False at the "a", "12345"
    ''' gives False through the final length test, and "" gives False. Exit Function on a bad
    ''' character returns the False just assigned.
    ''' </summary>
    Public Function IsPassword(ByRef S As String) As Object
        Dim intLoopCnt As Short                                     ' ＬＯＯＰカウンタ
        Dim C As String

        IsPassword = False
        ' 文字列長さ分チェック
        For intLoopCnt = 1 To Len(S)
            ' １文字取出
            C = Mid(S, intLoopCnt, 1)
            ' ０～９のチェック
            If Asc(C) >= 48 And Asc(C) <= 57 Then
                IsPassword = True
            Else
                IsPassword = False
                Exit Function
            End If
        Next
        IsPassword = IIf(Len(S) = 4, IsPassword, False)
    End Function

    ''' <summary>
    ''' Adds the TEL110_FIO_MAXLEN limit of 24 characters to IsDialNumber, whose Object result
    ''' converts to Boolean under Option Strict Off. Empty text gives False, so callers that allow
    ''' an empty field test for it first, as FTextBoxNumberCheck does.
    ''' </summary>
    Public Function IsTelNumber(ByRef S As String) As Boolean
        ' 電話番号として適正かチェックする

        IsTelNumber = IsDialNumber(S)
        If Len(S) > TEL110_FIO_MAXLEN Then IsTelNumber = False
    End Function


    ''' <summary>
    ''' Gives two uppercase hex digits: 5 gives "05", 171 gives "AB". Hex of a Byte has one or two
    ''' digits, so keeping the rightmost two always yields exactly two.
    ''' </summary>
    Public Function Hex2(ByRef Value As Byte) As String
        Hex2 = VB.Right("0" & Hex(Value), 2)
    End Function


    ''' <summary>
    ''' Turns a hex-digit string back into dial text, reversing the nibble codes of ConvChar2Num. A
    ''' becomes "*", B "#" and C ",", other characters are copied, and the first F ends the result
    ''' as padding. "0A12FF" gives "0*12". D and E are copied unchanged as letters.
    ''' </summary>
    Public Function DialNum2DialStr(ByRef S As String) As String
        Dim Cnt As Short

        DialNum2DialStr = ""

        For Cnt = 1 To Len(S)
            If Not Mid(S, Cnt, 1) = "A" Then
                If Not Mid(S, Cnt, 1) = "B" Then
                    If Not Mid(S, Cnt, 1) = "C" Then
                        If Mid(S, Cnt, 1) = "F" Then
                            Exit Function
                        Else
                            DialNum2DialStr = DialNum2DialStr & Mid(S, Cnt, 1)
                        End If
                    Else
                        DialNum2DialStr = DialNum2DialStr & ","
                    End If
                Else
                    DialNum2DialStr = DialNum2DialStr & "#"
                End If
            Else
                DialNum2DialStr = DialNum2DialStr & "*"
            End If
        Next Cnt

    End Function

    ''' <summary>
    ''' True when the command text begins with "D9", the code ConvAStrToCmd emits for an S step. The
    ''' match is case-sensitive, so "d9" gives False.
    ''' </summary>
    Public Function IsQCastThisCenterDial(ByRef strCenter As String) As Boolean
        IsQCastThisCenterDial = (VB.Left(strCenter, 2) = "D9")
    End Function

    ''' <summary>
    ''' Builds a command string from step entries, where the first letter of each entry selects the
    ''' step. A appends the rest of the entry unchanged, T converts a wait count, and N, O, R, F, M
    ''' and S become D4 to D9. Entries with any other first letter, or empty ones, add nothing. The
    ''' loop starts at index 0, matching the arrays ConvCmdToAStr builds.
    ''' </summary>
    Public Function ConvAStrToCmd(ByRef asCmd() As String) As String
        Dim i As Short
        Dim j As Short

        ConvAStrToCmd = ""

        For i = 0 To UBound(asCmd)
            If Mid(asCmd(i), 1, 1) = "A" Then
                ConvAStrToCmd = ConvAStrToCmd & Mid(asCmd(i), 2)
            ElseIf Mid(asCmd(i), 1, 1) = "T" Then
                ' The count is split greedily into units of 10 (D2), 5 (D1) and 1 (D0): T17 gives
                ' "D2D1D0D0". T0 or a negative count gives nothing. CShort raises an error if the
                ' text after T is not numeric.
                j = CShort(Mid(asCmd(i), 2))
                Do While j > 0
                    If j >= 10 Then
                        ConvAStrToCmd = ConvAStrToCmd & "D2"
                        j = j - 10
                    ElseIf j >= 5 Then
                        ConvAStrToCmd = ConvAStrToCmd & "D1"
                        j = j - 5
                    Else
                        ConvAStrToCmd = ConvAStrToCmd & "D0"
                        j = j - 1
                    End If
                Loop
            ElseIf Mid(asCmd(i), 1, 1) = "N" Then
                ConvAStrToCmd = ConvAStrToCmd & "D4"
            ElseIf Mid(asCmd(i), 1, 1) = "O" Then
                ConvAStrToCmd = ConvAStrToCmd & "D5"
            ElseIf Mid(asCmd(i), 1, 1) = "R" Then
                ConvAStrToCmd = ConvAStrToCmd & "D6"
            ElseIf Mid(asCmd(i), 1, 1) = "F" Then
                ConvAStrToCmd = ConvAStrToCmd & "D7"
            ElseIf Mid(asCmd(i), 1, 1) = "M" Then
                ConvAStrToCmd = ConvAStrToCmd & "D8"
            ElseIf Mid(asCmd(i), 1, 1) = "S" Then
                ConvAStrToCmd = ConvAStrToCmd & "D9"
            End If
        Next
    End Function

    ''' <summary>
    ''' Parses a command string back into step entries, the reverse of ConvAStrToCmd. Plain
    ''' characters collect into a pending A entry, and D0, D1 and D2 add 1, 5 and 10 to a pending
    ''' wait. D4 to D9 emit N, O, R, F, M or S, and E is skipped. F or the end of the text flushes
    ''' what is pending and stops. asCmd is reset to one element first, so an empty sCmd leaves one
    ''' unset entry.
    ''' </summary>
    Public Sub ConvCmdToAStr(ByRef asCmd() As String, ByRef sCmd As String)
        Dim lngPos As Short
        Dim sCh As String
        Dim sTmp As String
        Dim iWait As Short
        Dim lngIdx As Short

        ReDim asCmd(0)
        lngPos = 1
        sTmp = ""
        iWait = 0
        lngIdx = 0
        ' Only one of sTmp and iWait is pending at a time, because a wait code flushes pending
        ' text and a plain character flushes a pending wait. This keeps entries in input order:
        ' "0312D2D1D0D4" yields A0312, T16 and N.
        Do
            sCh = Mid(sCmd, lngPos, 1)
            If sCh = "D" Then
                ' D consumes the following character as well. A D followed by anything other than
                ' 0, 1, 2 or 4 to 9 is skipped together with that character.
                lngPos = lngPos + 1
                sCh = Mid(sCmd, lngPos, 1)
                If sCh = "0" Then
                    If Not sTmp = "" Then
                        ' ReDim Preserve grows the array by one slot per entry, and lngIdx always
                        ' points at the next free slot.
                        ReDim Preserve asCmd(lngIdx)
                        asCmd(lngIdx) = "A" & sTmp
                        lngIdx = lngIdx + 1
                        sTmp = ""
                    End If
                    iWait = iWait + 1
                ElseIf sCh = "1" Then
                    If Not sTmp = "" Then
                        ReDim Preserve asCmd(lngIdx)
                        asCmd(lngIdx) = "A" & sTmp
                        lngIdx = lngIdx + 1
                        sTmp = ""
                    End If
                    iWait = iWait + 5
                ElseIf sCh = "2" Then
                    If Not sTmp = "" Then
                        ReDim Preserve asCmd(lngIdx)
                        asCmd(lngIdx) = "A" & sTmp
                        lngIdx = lngIdx + 1
                        sTmp = ""
                    End If
                    iWait = iWait + 10
                ElseIf sCh = "4" Or sCh = "5" Or sCh = "6" Or sCh = "7" Or sCh = "8" Or sCh = "9" Then
                    ' Before a D4 to D9 step, any pending wait and any pending text are written
                    ' first, so the step letter follows them in the output.
                    If Not iWait = 0 Then
                        ReDim Preserve asCmd(lngIdx)
                        asCmd(lngIdx) = "T" & CStr(iWait)
                        lngIdx = lngIdx + 1
                        iWait = 0
                    End If
                    If Not sTmp = "" Then
                        ReDim Preserve asCmd(lngIdx)
                        asCmd(lngIdx) = "A" & sTmp
                        lngIdx = lngIdx + 1
                        sTmp = ""
                    End If
                    ReDim Preserve asCmd(lngIdx)
                    If sCh = "4" Then
                        asCmd(lngIdx) = "N"
                    ElseIf sCh = "5" Then
                        asCmd(lngIdx) = "O"
                    ElseIf sCh = "6" Then
                        asCmd(lngIdx) = "R"
                    ElseIf sCh = "7" Then
                        asCmd(lngIdx) = "F"
                    ElseIf sCh = "8" Then
                        asCmd(lngIdx) = "M"
                    ElseIf sCh = "9" Then
                        asCmd(lngIdx) = "S"
                    End If
                    lngIdx = lngIdx + 1
                End If
            ElseIf sCh = "E" Then
            ElseIf sCh = "F" Or sCh = "" Then
                ' Mid returns "" past the end of the text, so the end of sCmd is handled the same
                ' way as an F. Whatever is pending is flushed, and anything after an F is never
                ' read.
                If Not iWait = 0 Then
                    ReDim Preserve asCmd(lngIdx)
                    asCmd(lngIdx) = "T" & CStr(iWait)
                    lngIdx = lngIdx + 1
                End If
                If Not sTmp = "" Then
                    ReDim Preserve asCmd(lngIdx)
                    ' This last entry is written without advancing lngIdx, because the loop ends
                    ' immediately afterwards.
                    asCmd(lngIdx) = "A" & sTmp
                End If
                Exit Do
            Else
                ' A plain character first flushes any pending wait as a T entry, so "D1" followed
                ' by "5" gives T5 and then A5.
                If Not iWait = 0 Then
                    ReDim Preserve asCmd(lngIdx)
                    asCmd(lngIdx) = "T" & CStr(iWait)
                    lngIdx = lngIdx + 1
                    iWait = 0
                End If
                sTmp = sTmp & sCh
            End If
            lngPos = lngPos + 1
        Loop

    End Sub
    ''' <summary>
    ''' Performs the same parse as ConvCmdToAStr, but into SList after clearing it. A plain
    ''' character is dropped unless IsDialNumber accepts it, so stray letters never reach an A
    ''' entry. "12XD1" gives A12 and T5.
    ''' </summary>
    Public Sub ConvCmdToStringList(ByRef SList As CStringList, ByRef sCmd As String)
        Dim lngPos As Short
        Dim sCh As String
        Dim sTmp As String
        Dim iWait As Short
        SList.Clear()
        lngPos = 1
        sTmp = ""
        iWait = 0
        Do
            sCh = Mid(sCmd, lngPos, 1)
            If sCh = "D" Then
                lngPos = lngPos + 1
                sCh = Mid(sCmd, lngPos, 1)
                If sCh = "0" Then
                    If Not sTmp = "" Then
                        SList.Add("A" & sTmp)
                        sTmp = ""
                    End If
                    iWait = iWait + 1
                ElseIf sCh = "1" Then
                    If Not sTmp = "" Then
                        SList.Add("A" & sTmp)
                        sTmp = ""
                    End If
                    iWait = iWait + 5
                ElseIf sCh = "2" Then
                    If Not sTmp = "" Then
                        SList.Add("A" & sTmp)
                        sTmp = ""
                    End If
                    iWait = iWait + 10
                ElseIf sCh = "4" Or sCh = "5" Or sCh = "6" Or sCh = "7" Or sCh = "8" Or sCh = "9" Then
                    If Not iWait = 0 Then
                        SList.Add("T" & CStr(iWait))
                        iWait = 0
                    End If
                    If Not sTmp = "" Then
                        SList.Add("A" & sTmp)
                        sTmp = ""
                    End If
                    If sCh = "4" Then
                        SList.Add("N")
                    ElseIf sCh = "5" Then
                        SList.Add("O")
                    ElseIf sCh = "6" Then
                        SList.Add("R")
                    ElseIf sCh = "7" Then
                        SList.Add("F")
                    ElseIf sCh = "8" Then
                        SList.Add("M")
                    ElseIf sCh = "9" Then
                        SList.Add("S")
                    End If
                End If
            ElseIf sCh = "E" Then
            ElseIf sCh = "F" Or sCh = "" Then
                If Not iWait = 0 Then
                    SList.Add("T" & CStr(iWait))
                End If
                If Not sTmp = "" Then
                    SList.Add("A" & sTmp)
                End If
                Exit Do
            Else
                ' On a single character, IsDialNumber accepts only a digit, "*", "#" or ",".
                If IsDialNumber(sCh) Then
                    If Not iWait = 0 Then
                        SList.Add("T" & CStr(iWait))
                        iWait = 0
                    End If
                    sTmp = sTmp & sCh
                End If
            End If
            lngPos = lngPos + 1
        Loop
    End Sub
    ''' <summary>
    ''' Searches G_slstCenterList from index 1 to Count - 1 for an exact, case-sensitive match. The
    ''' entry at index 0 is never compared, so 0 doubles as the not-found result. The list must
    ''' exist before this is called.
    ''' </summary>
    Public Function GetMailCenterIndex(ByRef sCmd As String) As Short
        Dim i As Short
        For i = 1 To G_slstCenterList.Count - 1
            If G_slstCenterList.Item(i) = sCmd Then
                GetMailCenterIndex = i
                Exit Function
            End If
        Next
        GetMailCenterIndex = 0
    End Function
    ''' <summary>
    ''' Performs the same search on G_slstAnswerList, also skipping index 0 and returning 0 when
    ''' nothing matches.
    ''' </summary>
    Public Function GetAnswerIndex(ByRef sCmd As String) As Short
        Dim i As Short
        For i = 1 To G_slstAnswerList.Count - 1
            If G_slstAnswerList.Item(i) = sCmd Then
                GetAnswerIndex = i
                Exit Function
            End If
        Next
        GetAnswerIndex = 0
    End Function
    ''' <summary>
    ''' Recomputes three switches from the target arrays, overwriting whatever they held.
    ''' blnBlackOutCall becomes True when any entered voice or SMS number has its power-cut target
    ''' set. blnAllOffCall becomes True when any entered voice number has blnZenkaijo set, and
    ''' blnRegularMail when any entered SMS number has blnTeikiSMS set. A checked target on an empty
    ''' slot does not count. For example, strTelNumb(2) = "0312" with blnTeihuku(2) True makes
    ''' blnBlackOutCall True.
    ''' </summary>
    Public Sub MakeZenkaiTeidenTeiki()
        Dim intLoopCnt As Integer
        ' 停電結合スイッチを落とす
        udtWL21MMNowCfg.blnBlackOutCall = False
        ' One loop covers both number lists, because strTelNumb and strTelNumbSMS share the
        ' WL21MM_TEL_MAXNUM bound.
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
            ' 電話番号が登録されていてかつ停電・復電検出時に通報する先があれば
            If udtWL21MMNowCfg.strTelNumb(intLoopCnt) <> "" And udtWL21MMNowCfg.blnTeihuku(intLoopCnt) = True Then
                udtWL21MMNowCfg.blnBlackOutCall = True
            End If
            If udtWL21MMNowCfg.strTelNumbSMS(intLoopCnt) <> "" And udtWL21MMNowCfg.blnTeihukuSMS(intLoopCnt) = True Then
                udtWL21MMNowCfg.blnBlackOutCall = True
            End If
        Next
        udtWL21MMNowCfg.blnAllOffCall = False
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
            ' 電話番号が登録されていてかつ全解除検出時に通報する先があれば
            If udtWL21MMNowCfg.strTelNumb(intLoopCnt) <> "" And udtWL21MMNowCfg.blnZenkaijo(intLoopCnt) = True Then
                udtWL21MMNowCfg.blnAllOffCall = True
            End If
        Next
        udtWL21MMNowCfg.blnRegularMail = False
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
            ' 電話番号が登録されていてかつ定期通報する先があれば
            If udtWL21MMNowCfg.strTelNumbSMS(intLoopCnt) <> "" And udtWL21MMNowCfg.blnTeikiSMS(intLoopCnt) = True Then
                udtWL21MMNowCfg.blnRegularMail = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' True when voice slot intNo is assigned to none of the ten voice events (inputs 1 to 8,
    ''' all-off and power cut). It returns False as soon as one is found. intNo must lie within 0 to
    ''' WL21MM_TEL_MAXNUM or indexing throws. Whether the number itself is entered is not checked
    ''' here.
    ''' </summary>
    Public Function ChkTuuhoChk(ByVal intNo As Integer) As Boolean
        If True = udtWL21MMNowCfg.blnIN1(intNo) Then Return False    ' 入力1音声通報先
        If True = udtWL21MMNowCfg.blnIN2(intNo) Then Return False    ' 入力2音声通報先
        If True = udtWL21MMNowCfg.blnIN3(intNo) Then Return False    ' 入力3音声通報先
        If True = udtWL21MMNowCfg.blnIN4(intNo) Then Return False    ' 入力4音声通報先
        If True = udtWL21MMNowCfg.blnIN5(intNo) Then Return False    ' 入力5音声通報先
        If True = udtWL21MMNowCfg.blnIN6(intNo) Then Return False    ' 入力6音声通報先
        If True = udtWL21MMNowCfg.blnIN7(intNo) Then Return False    ' 入力7音声通報先
        If True = udtWL21MMNowCfg.blnIN8(intNo) Then Return False    ' 入力8音声通報先
        If True = udtWL21MMNowCfg.blnZenkaijo(intNo) Then Return False    ' 全解除音声通報先
        If True = udtWL21MMNowCfg.blnTeihuku(intNo) Then Return False    ' 停電復電音声通報先
        Return True
    End Function
        ' 新たな通報先成否欠陥か？
    Public Function ChkTuuhoChkSMS(ByVal intNo As Integer) As Boolean

        ' Checks the ten SMS events for slot intNo in the same way: eight inputs, regular report
        ' and power cut. The first checked event returns False.
        If True = udtWL21MMNowCfg.blnINSMS1(intNo) Then Return False        ' 入力1SMS通報先
        If True = udtWL21MMNowCfg.blnINSMS2(intNo) Then Return False        ' 入力2SMS通報先
        If True = udtWL21MMNowCfg.blnINSMS3(intNo) Then Return False        ' 入力3SMS通報先
        If True = udtWL21MMNowCfg.blnINSMS4(intNo) Then Return False        ' 入力4SMS通報先
        If True = udtWL21MMNowCfg.blnINSMS5(intNo) Then Return False        ' 入力5SMS通報先
        If True = udtWL21MMNowCfg.blnINSMS6(intNo) Then Return False        ' 入力6SMS通報先
        If True = udtWL21MMNowCfg.blnINSMS7(intNo) Then Return False        ' 入力7SMS通報先
        If True = udtWL21MMNowCfg.blnINSMS8(intNo) Then Return False        ' 入力8SMS通報先
        If True = udtWL21MMNowCfg.blnTeikiSMS(intNo) Then Return False      ' 定期通報SMS通報先
        If True = udtWL21MMNowCfg.blnTeihukuSMS(intNo) Then Return False    ' 停電・復電SMS通報先
        Return True
    End Function

    ''' <summary>
    ''' Looks for an entered number that has no event assigned. It returns 1 for such a voice
    ''' number, 2 for such an SMS number when every entered voice number is assigned, and 0 when
    ''' every entered number has at least one event. Voice slots are checked first, so 1 wins when
    ''' both lists have one.
    ''' </summary>
    Public Function ChkSettingNew() As Short
        Dim intLoopCnt As Integer
    ' 　　1:新たな通報先登録有り
    '     0:新たな通報先なし
    For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
        If udtWL21MMNowCfg.strTelNumb(intLoopCnt) <> "" Then
            If True = ChkTuuhoChk(intLoopCnt) Then
                Return 1
            End If
        End If
    Next
    For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
        If udtWL21MMNowCfg.strTelNumbSMS(intLoopCnt) <> "" Then
            If True = ChkTuuhoChkSMS(intLoopCnt) Then
                Return 2
            End If
        End If
    Next
    Return 0
    End Function
    ''' <summary>
    ''' For each entered SMS number, checks that every event it is assigned to has a message text.
    ''' It returns the display name of the first event whose text is empty, or "" when none is.
    ''' Power-cut targets test slot 9 and regular-report targets slot 10. An unset text also counts
    ''' as empty, since VB compares Nothing equal to "". Example: strTelNumbSMS(1) set, blnINSMS3(1)
    ''' True and strSettenInputMsg(3) = "" returns "入力３".
    ''' </summary>
    Public Function ChkSMSMess() As String
        Dim intLoopCnt As Integer
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
            If udtWL21MMNowCfg.strTelNumbSMS(intLoopCnt) <> "" Then
                If True = udtWL21MMNowCfg.blnINSMS1(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(1) Then Return "入力１"        ' 入力1SMS通報先
                End If
                If True = udtWL21MMNowCfg.blnINSMS2(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(2) Then Return "入力２"        ' 入力2SMS通報先
                End If
                If True = udtWL21MMNowCfg.blnINSMS3(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(3) Then Return "入力３"        ' 入力3SMS通報先
                End If
                If True = udtWL21MMNowCfg.blnINSMS4(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(4) Then Return "入力４"        ' 入力4SMS通報先
                End If
                If True = udtWL21MMNowCfg.blnINSMS5(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(5) Then Return "入力５"        ' 入力5SMS通報先
                End If
                If True = udtWL21MMNowCfg.blnINSMS6(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(6) Then Return "入力６"        ' 入力6SMS通報先
                End If
                If True = udtWL21MMNowCfg.blnINSMS7(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(7) Then Return "入力７"        ' 入力7SMS通報先
                End If
                If True = udtWL21MMNowCfg.blnINSMS8(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(8) Then Return "入力８"        ' 入力8SMS通報先
                End If
                If True = udtWL21MMNowCfg.blnTeikiSMS(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(10) Then Return "定期通報"      ' 定期通報SMS通報先
                End If
                If True = udtWL21MMNowCfg.blnTeihukuSMS(intLoopCnt) Then
                    If "" = udtWL21MMNowCfg.strSettenInputMsg(9) Then Return "停電・復電"    ' 停電・復電SMS通報先
                End If
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Returns 0 when at least one voice or SMS number is entered, and -1 when both lists are
    ''' empty.
    ''' </summary>
    Public Function ChkTelSetting() As Short
        Dim intLoopCnt As Integer
        ChkTelSetting = -1
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
            ' A hit in the voice list leaves the whole function, so the SMS list is searched only
            ' when no voice number is entered.
            If udtWL21MMNowCfg.strTelNumb(intLoopCnt) <> "" Then
                ChkTelSetting = 0
                Exit Function
            End If
        Next
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
            If udtWL21MMNowCfg.strTelNumbSMS(intLoopCnt) <> "" Then
                ChkTelSetting = 0
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Returns -1 when any slot has the regular-report SMS target checked while intSiteiji is still
    ''' -1, the no-time value from ResetWL21MMCfg. Otherwise it returns 0. The number text is not
    ''' examined, so a checked target on an empty slot still counts.
    ''' </summary>
    Public Function ChkTeikiTimeSetting() As Short
        Dim intLoopCnt As Integer
        ChkTeikiTimeSetting = 0
        For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
            If udtWL21MMNowCfg.blnTeikiSMS(intLoopCnt) Then
                If udtWL21MMNowCfg.intSiteiji = -1 Then
                    ChkTeikiTimeSetting = -1
                    Exit For
                End If
            End If
        Next
    End Function

    Public Function ChkOnseiTelNo() As Integer
    '   0:有り
    'それ以外:無しの冬至口数
    Dim intLoopCnt As Integer

    'まず、音声宛の登録があるかどうか
    ChkOnseiTelNo = 0
    ' Counts voice numbers that are entered and assigned to at least one voice event, that is,
    ' where ChkTuuhoChk is False. 0 means no voice number is in use. Two entered numbers, one with
    ' blnIN1 set and one with no event, give 1.
    For intLoopCnt = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
        If udtWL21MMNowCfg.strTelNumb(intLoopCnt) <> "" And Not ChkTuuhoChk(intLoopCnt) _
            Then ChkOnseiTelNo = ChkOnseiTelNo + 1
    Next
    End Function

    ' 接点入力への複数音声通報あり？チェック
    Public Function ChkOnseiTelNo2() As Boolean

        ' Returns True as soon as any single voice event (inputs 1 to 8, all-off or power cut) is
        ' assigned to two or more entered voice numbers. lngCnt is reset before each event. blnIN3
        ' set on slots 1 and 4 with both numbers entered gives True. The same flags with slot 4
        ' empty give False.
        Dim lngCnt As Integer
        Dim i As Integer

        ChkOnseiTelNo2 = False
        lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnIN1(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
                lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnIN2(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
                lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnIN3(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
                lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnIN4(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
                lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnIN5(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
                lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnIN6(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
                lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnIN7(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
                lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnIN8(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
                lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnZenkaijo(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
                lngCnt = 0
                For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
                    If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnTeihuku(i) Then
                        lngCnt = lngCnt + 1
                        If lngCnt > 1 Then
                            ChkOnseiTelNo2 = True
                            Exit Function
                        End If
                    End If
                Next
    End Function

    '===============================================
    ' 入力チェック・エラーログ
    '===============================================
    Public G_blnEndOfApp As Boolean
    ''' <summary>
    ''' ErrMsg appends one line here per call for the whole run. Nothing in this module clears or
    ''' trims it.
    ''' </summary>
    Public G_strLogMsg As String = ""

    ' １文字の数字か
    Public Function IsDigit(ByVal S As String) As Boolean
        ' True only for a one-character string from "0" to "9" by ordinal comparison. "" and "12"
        ' give False, and full-width digits sort above "9", so they give False too.
        IsDigit = Len(S) = 1 And S >= "0" And S <= "9"
    End Function

    ''' <summary>
    ''' 本体のメッセージ（Shift_JIS）に変換できる文字だけか。半角英数記号・半角カナ・全角の
    ''' それぞれを許すかを指定する。
    ''' </summary>
    Public Function CanConvMessageCode(ByVal strMsg As String, ByVal blnHankaku As Boolean, ByVal blnHankakuKana As Boolean, ByVal blnZenkaku As Boolean) As Boolean
        ' Each character is encoded and then decoded again. A character the code page cannot
        ' represent comes back as a replacement and fails the equality test that follows.
        Dim encSJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)
        Dim C As String
        Dim bytC() As Byte

        CanConvMessageCode = True
        For intLoopCnt As Integer = 1 To Len(strMsg)
            C = Mid(strMsg, intLoopCnt, 1)
            bytC = encSJIS.GetBytes(C)
            If encSJIS.GetString(bytC) <> C Then Return False
            ' Two bytes mean a full-width character. A single byte from &HA1 to &HDF is half-width
            ' katakana; for example, ｱ encodes as &HB1. Any other single byte is a half-width
            ' letter, digit or symbol. An empty message passes, because the loop never runs.
            If bytC.Length = 2 Then
                If Not blnZenkaku Then Return False
            ElseIf bytC(0) >= &HA1 And bytC(0) <= &HDF Then
                If Not blnHankakuKana Then Return False
            ElseIf Not blnHankaku Then
                Return False
            End If
        Next
    End Function

    ' 番号の入力欄：空か電話番号なら OK、誤りは背景色で示す
    Public Function FTextBoxNumberCheck(ByVal txtBox As System.Windows.Forms.TextBox) As Boolean
        ' An empty field passes; otherwise IsTelNumber decides. The box colour is updated in both
        ' cases.
        FTextBoxNumberCheck = txtBox.Text = "" OrElse IsTelNumber(txtBox.Text)
        Call ShowCheckResult(txtBox, FTextBoxNumberCheck)
    End Function

    ' メッセージの入力欄：全角文字だけなら OK、誤りは背景色で示す
    Public Function FTextBoxNumberCheckZ(ByVal txtBox As System.Windows.Forms.TextBox) As Boolean
        ' Only two-byte characters pass, so half-width letters and half-width kana fail. Empty
        ' text passes.
        FTextBoxNumberCheckZ = CanConvMessageCode(txtBox.Text, False, False, True)
        Call ShowCheckResult(txtBox, FTextBoxNumberCheckZ)
    End Function

    ''' <summary>
    ''' Restores the normal window colour on success and sets a light red, RGB 255, 192, 192, on
    ''' failure. RGB builds an OLE colour value, which FromOle converts to a Color.
    ''' </summary>
    Private Sub ShowCheckResult(ByVal txtBox As System.Windows.Forms.TextBox, ByVal blnOK As Boolean)
        If blnOK Then
            txtBox.BackColor = System.Drawing.SystemColors.Window
        Else
            txtBox.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 192, 192))
        End If
    End Sub

    ' エラーをログに追加する（Ctrl+Shift+D のログ画面で見る）
    Public Sub ErrMsg(ByVal lngErrNo As Integer, ByVal strErrDesc As String, ByVal strModule As String, ByVal lngLine As Integer)
        ' Appends one line made of a timestamp in yyyy/MM/dd HH:mm:ss form, the module name, 行
        ' with the line number and エラー with the error number. The description follows a full-width
        ' colon, and the line ends with a CRLF.
        G_strLogMsg = G_strLogMsg & Format(Now, "yyyy/MM/dd HH:mm:ss") & " " & strModule & " 行" & lngLine & _
            " エラー" & lngErrNo & "：" & strErrDesc & vbCrLf
    End Sub

End Module
