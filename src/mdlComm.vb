' Holds the shared state and helpers for talking to the unit over a serial port, and converts
' between the unit's settings memory image and the configuration record udtWL21MMNowCfg. Reading
' goes one way: EEPtoIntSet decodes the byte image in tmpEEPRD into the record, using BToTel and
' BToTelHead for the packed phone digits. Writing goes the other way: IntSettoEEP encodes the
' record into tmpEEPWD, using TeltoB and TelHeadtoB. The protocol routines share wBuf/wCnt and
' rBuf/rCnt, so only one frame exchange may run at a time. Every command and data frame is
' acknowledged before the next one is sent.
Option Strict Off
Option Explicit On
Imports System.Text

Friend Module mdlComm
	''' <summary>
	''' Set elsewhere; none of the routines shown here read it. The port name actually used is the
	''' one passed to OpenCommPort.
	''' </summary>
	Public useComNo As Integer '通信で使用するCOM番号
	Public useComName As String '通信で使用するCOM番号

	Public Const G_COMM_MAX_NUM As Integer = 9 'コンピュータがもっているCOMポート数
	Public Const G_NOCOMNO_MESS As String = "COMポートが選択されていません"
	Public Const G_NOTELNO_MESS As String = "通報先の電話番号が設定されていません。OKをクリックしてやり直してください"
	Public Const G_NOTUUHOCHK_MESS As String = "音声通報先に警報の指定がありません。OKをクリックしてやり直してください"
	Public Const G_NOTUUHOCHKSMS_MESS As String = "SMS通報先に警報の指定がありません。OKをクリックしてやり直してください"
	Public Const G_NOTSMSMESS_MESS As String = "のメッセージ文がありません。OKをクリックしてやり直してください"
	Public Const G_NOTEIKITIME_MESS As String = "SMS定期通報時刻が設定されていません。OKをクリックしてやり直してください"
	Public Const G_TUUSINFRR_MESS As String = "読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。"
	Public Const G_EEP_MAX_NUM As Integer = 175
	''' <summary>
	''' Transmit buffer filled by SendFrame; wCnt is the number of valid bytes after the last frame
	''' was built.
	''' </summary>
	Public wBuf(300) As Byte
	''' <summary>
	''' Decoded data bytes of the last frame received by RecvFrame; rCnt holds how many are valid.
	''' ReadBlock reads these directly after each call.
	''' </summary>
	Public rBuf(300) As Byte
	Public rBuf_old(300) As Byte
	Public wCnt As Byte
	Public rCnt As Byte
	Public rCnt_old As Byte
	Public sCnt As Byte
	Public dNo As Byte
	Public tEnd As Boolean
	Public loc As Integer
	Public trFlg As String
	Public msFlg As String
	Public trStep As Integer
	Public tr1stOr2nd As Integer
	Public strDataReceived As String
	Public SorB As Integer
	Public wl21Ver As String
	Public um01Ver As String
	Public um01Ser As String
	''' <summary>
	''' Memory image that EEPtoIntSet decodes, with no leading count byte. Byte n here corresponds
	''' to tmpEEPWD(n + 1) in the image written by IntSettoEEP.
	''' </summary>
	Public tmpEEPRD(300) As Byte
	''' <summary>
	''' Image built by IntSettoEEP. Index 0 holds the count (175), and data occupies indices 1 to
	''' 175, so the array has 176 elements.
	''' </summary>
	Public tmpEEPWD(G_EEP_MAX_NUM) As Byte
	Public tmpSettenInputMsg(10) As String
	Public tmpSettenInputMsg_old(10) As String
	Public tmpEEPRNo As Byte
	Public tmpSyozaiti As String
	Public tmpSyozaiti_old As String

	Public tmpKeihouOnHd As String
	Public tmpKeihouOnHd_old As String
	Public tmpKeihouOffHd As String
	Public tmpKeihouOffHd_old As String

	Public simTel As String

	''' <summary>
	''' Upper bound accepted for each decoded chat time. A stored 16-bit value times 50 may reach
	''' 3,000,000 (60000 × 50) and still be accepted.
	''' </summary>
	Public Const G_MAX_NUD As Integer = 3000000
	Public Const G_MAX_NUD_TEIFUKU As Integer = 300000
	Public Const G_MIN_NUD As Integer = 200

	'半角ＣＯＭが使用可能か調べます
	Public Function G_CheckComm(ByVal intCommCh As Short, ByVal comList() As String) As Boolean

		' Only the first ten list entries (indices 0 to G_COMM_MAX_NUM) are scanned, and the port
		' is found only if an entry equals "COM" followed by the number exactly. An empty list
		' gives UBound -1, so the loop never runs and the result is False.
		Dim i As Short '整数
		Dim intWk As Short '整数
		Dim blnFind As Boolean '論理型

		'初期化
		blnFind = False

		'コンピュータに存在するＣＯＭポートかどうか調べる
		intWk = UBound(comList)
		For i = 0 To intWk
			If i > G_COMM_MAX_NUM Then
				Exit For
			End If
			If comList(i) = "COM" & CStr(intCommCh) Then
				blnFind = True
				Exit For
			End If
		Next i

		G_CheckComm = blnFind

	End Function

	''' <summary>
	''' Splits a byte into two ASCII hex digits, high nibble into desU and low nibble into desL. Or
	''' with &amp;H30 acts as addition because a nibble is below 16. Digits above '9' get 7 more to
	''' reach 'A'–'F'. Example: &amp;H3C gives '3' (&amp;H33) and, for the low nibble, &amp;H3C + 7
	''' = &amp;H43 'C'.
	''' </summary>
	Public Sub ToAscii2(ByVal src As Byte, ByRef desU As Byte, ByRef desL As Byte)
		Dim wk As Byte

		wk = src And &HFS
		desL = wk Or &H30S
		If desL > &H39S Then
			desL = desL + 7
		End If

		wk = src >> 4
		desU = wk Or &H30S
		If desU > &H39S Then
			desU = desU + 7
		End If
	End Sub

	''' <summary>
	''' Reverses ToAscii2. It returns False, leaving des untouched, when either character is
	''' &amp;HFF. Letters are first shifted down by 7. Shifting the Byte left by 4 drops the high
	''' bits, so only the digit's nibble survives. Example: '3','C' gives &amp;H30 from '3' and
	''' &amp;H43 − 7 = &amp;H3C, masked to &amp;HC, so des = &amp;H3C.
	''' </summary>
	Public Function ToHex2(ByVal srcU As Byte, ByVal srcL As Byte, ByRef des As Byte) As Boolean
		Dim wk As Byte

		If srcU = &HFFS Or srcL = &HFFS Then
			ToHex2 = False
			Exit Function
		End If

		ToHex2 = True
		If srcU > &H39S Then
			srcU = srcU - 7
		End If
		wk = srcU << 4

		If srcL > &H39S Then
			srcL = srcL - 7
		End If
		srcL = srcL And &HFS

		des = wk Or srcL
	End Function

	''' <summary>
	''' Unpacks up to 7 bytes of two digits each (high nibble first) into an ASCII digit string. A
	''' nibble of &amp;HF ends the number. iMax tracks the last digit written, so the copy keeps
	''' exactly the digits seen. Example: &amp;H09,&amp;H01,&amp;H2F gives "09012". A first byte
	''' with high nibble &amp;HF gives "".
	''' </summary>
	Public Function BToTel(ByVal srcB() As Byte) As String
		Dim srcA(13) As Byte
		Dim s() As Byte
		Dim i As Integer
		Dim iMax As Integer
		Dim wk As Byte
		iMax = -1
		i = 0
		Do
			wk = srcB(i) And &HF0S
			If wk = &HF0S Then
				Exit Do
			End If
			wk = wk >> 4
			srcA(i * 2) = wk Or &H30S
			iMax = i * 2
			wk = srcB(i) And &HFS
			If wk = &HFS Then
				Exit Do
			End If
			srcA(i * 2 + 1) = wk Or &H30S
			iMax = i * 2 + 1
			i = i + 1
		Loop While i <= 6

		If iMax = -1 Then
			BToTel = ""
		Else
			ReDim s(iMax)
			For i = 0 To iMax
				s(i) = srcA(i)
			Next i
			BToTel = ASCIIEncoding.ASCII.GetString(s)
		End If
	End Function
	''' <summary>
	''' Same unpacking as BToTel, limited to 4 bytes, so at most 8 digits.
	''' </summary>
	Public Function BToTelHead(ByVal srcB() As Byte) As String
		Dim srcA(7) As Byte
		Dim s() As Byte
		Dim i As Integer
		Dim iMax As Integer
		Dim wk As Byte
		iMax = -1
		i = 0
		Do
			wk = srcB(i) And &HF0S
			If wk = &HF0S Then
				Exit Do
			End If
			wk = wk >> 4
			srcA(i * 2) = wk Or &H30S
			iMax = i * 2
			wk = srcB(i) And &HFS
			If wk = &HFS Then
				Exit Do
			End If
			srcA(i * 2 + 1) = wk Or &H30S
			iMax = i * 2 + 1
			i = i + 1
		Loop While i <= 3

		If iMax = -1 Then
			BToTelHead = ""
		Else
			ReDim s(iMax)
			For i = 0 To iMax
				s(i) = srcA(i)
			Next i
			BToTelHead = ASCIIEncoding.ASCII.GetString(s)
		End If
	End Function

	''' <summary>
	''' Decodes tmpEEPRD into udtWL21MMNowCfg, with offsets one lower than those IntSettoEEP writes
	''' into tmpEEPWD. Chat and power-cut times are only assigned when in range. Otherwise the
	''' record keeps its previous values.
	''' </summary>
	Public Sub EEPtoIntSet()
		Dim i As Integer
		Dim k As Integer
		Dim j As Integer
		Dim tmpB As Byte
		Dim tmpB1 As Byte
		Dim tmpB2 As Byte
		Dim tmpB3() As Byte

		'音声録音終了
		tmpB = tmpEEPRD(0) And &H1S
		If tmpB = &H1S Then
			udtWL21MMNowCfg.intOnseiEnd = 1
		Else
			udtWL21MMNowCfg.intOnseiEnd = 0
		End If

		'外部制御
		tmpB = tmpEEPRD(0) And &H2S
		If tmpB = &H2S Then
			udtWL21MMNowCfg.blnBlackOutCall = True
		Else
			udtWL21MMNowCfg.blnBlackOutCall = False
		End If

		'自動着信
		tmpB = tmpEEPRD(0) And &H4S
		' Bit &H04 clear means 3. When it is set, the &H80 bit of byte 0 wins over the &H01 bit of
		' byte 1. IntSettoEEP writes the same combinations for values 0, 1 and 2.
		If tmpB = 0 Then
			udtWL21MMNowCfg.intJidouTyakusin = 3
		Else
			tmpB1 = tmpEEPRD(0) And &H80S 'WFフラグ
			tmpB2 = tmpEEPRD(1) And &H1S 'ON警報
			If tmpB1 = &H80S Then
				udtWL21MMNowCfg.intJidouTyakusin = 0
			ElseIf tmpB2 = &H1S Then
				udtWL21MMNowCfg.intJidouTyakusin = 1
			Else
				udtWL21MMNowCfg.intJidouTyakusin = 2
			End If

		End If

		'警報終了時通報
		tmpB = tmpEEPRD(0) And &H8S
		If tmpB = &H8S Then
			udtWL21MMNowCfg.blnAllOffCall = True
		Else
			udtWL21MMNowCfg.blnAllOffCall = False
		End If

		'リモコン接続時通報・訂正
		tmpB = tmpEEPRD(0) And &H10S
		If tmpB = &H10S Then

		Else

		End If

		'ワンツーシステム警報時通報
		tmpB = tmpEEPRD(0) And &H20S
		If tmpB = &H20S Then
			udtWL21MMNowCfg.blnOneOffCall = True
		Else
			udtWL21MMNowCfg.blnOneOffCall = False
		End If

		'定期通報センター
		tmpB = tmpEEPRD(0) And &H40S
		If tmpB = &H40S Then
			udtWL21MMNowCfg.blnRegularMail = True
		Else
			udtWL21MMNowCfg.blnRegularMail = False
		End If

		' Bits 0 to 7 of byte 2 map to contact types 1 to 8, for example bit &H04 to entry 3.
		tmpB1 = &H1S
		For i = 1 To 8
			tmpB = tmpEEPRD(2) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.intSettenType(i) = 1
			Else
				udtWL21MMNowCfg.intSettenType(i) = 0
			End If
			tmpB1 = tmpB1 << 1
		Next i

		' Two bytes of ASCII digits; only their low nibbles are used. Example: &H32,&H35 gives
		' 2×10+5 = 25. An unwritten first byte (&HFF) gives 0 here and -1 for the next value,
		' matching what IntSettoEEP writes for "not set".
		If tmpEEPRD(3) <> &HFFS Then
			j = (tmpEEPRD(3) And &HFS) * 10
			udtWL21MMNowCfg.intSiteibi = j + (tmpEEPRD(4) And &HFS)
		Else
			udtWL21MMNowCfg.intSiteibi = 0
		End If

		If tmpEEPRD(5) <> &HFFS Then
			j = (tmpEEPRD(5) And &HFS) * 10
			udtWL21MMNowCfg.intSiteiji = j + (tmpEEPRD(6) And &HFS)
		Else
			udtWL21MMNowCfg.intSiteiji = -1
		End If

		' The loop variable is also incremented inside the body, so each pass consumes a
		' big-endian pair. Example: i=0 reads bytes 7 and 8 and stores at index (1+1)\2 = 1; i=14
		' reads bytes 21 and 22 and stores at index 8. Each raw value is multiplied by 50, so
		' &H0004 gives 200, the G_MIN_NUD floor.
		For i = 0 To 15
			j = tmpEEPRD(7 + i) * 256
			i = i + 1
			k = (j + tmpEEPRD(7 + i)) * 50
			If k <= G_MAX_NUD And k >= G_MIN_NUD Then
				udtWL21MMNowCfg.lngChatTime((i + 1) \ 2) = k
			End If
		Next i
		j = tmpEEPRD(23) * 256
		k = (j + tmpEEPRD(24)) * 50
		If k <= G_MAX_NUD_TEIFUKU And k >= G_MIN_NUD Then
			udtWL21MMNowCfg.lngPowerCutTime = k
		End If

		'Voiceフラグ
		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(25) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnIN1(i) = True
			Else
				udtWL21MMNowCfg.blnIN1(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(26) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnIN2(i) = True
			Else
				udtWL21MMNowCfg.blnIN2(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(27) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnIN3(i) = True
			Else
				udtWL21MMNowCfg.blnIN3(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(28) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnIN4(i) = True
			Else
				udtWL21MMNowCfg.blnIN4(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(29) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnIN5(i) = True
			Else
				udtWL21MMNowCfg.blnIN5(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(30) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnIN6(i) = True
			Else
				udtWL21MMNowCfg.blnIN6(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(31) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnIN7(i) = True
			Else
				udtWL21MMNowCfg.blnIN7(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(32) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnIN8(i) = True
			Else
				udtWL21MMNowCfg.blnIN8(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(33) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnZenkaijo(i) = True
			Else
				udtWL21MMNowCfg.blnZenkaijo(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(34) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnTeihuku(i) = True
			Else
				udtWL21MMNowCfg.blnTeihuku(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(35) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnINSMS1(i) = True
			Else
				udtWL21MMNowCfg.blnINSMS1(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(36) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnINSMS2(i) = True
			Else
				udtWL21MMNowCfg.blnINSMS2(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(37) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnINSMS3(i) = True
			Else
				udtWL21MMNowCfg.blnINSMS3(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(38) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnINSMS4(i) = True
			Else
				udtWL21MMNowCfg.blnINSMS4(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(39) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnINSMS5(i) = True
			Else
				udtWL21MMNowCfg.blnINSMS5(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(40) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnINSMS6(i) = True
			Else
				udtWL21MMNowCfg.blnINSMS6(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(41) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnINSMS7(i) = True
			Else
				udtWL21MMNowCfg.blnINSMS7(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(42) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnINSMS8(i) = True
			Else
				udtWL21MMNowCfg.blnINSMS8(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(43) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnTeihukuSMS(i) = True
			Else
				udtWL21MMNowCfg.blnTeihukuSMS(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		For i = 1 To 6
			tmpB = tmpEEPRD(44) And tmpB1
			If tmpB = tmpB1 Then
				udtWL21MMNowCfg.blnTeikiSMS(i) = True
			Else
				udtWL21MMNowCfg.blnTeikiSMS(i) = False
			End If
			tmpB1 = tmpB1 << 1
		Next i

		'認証番号
		For k = 0 To 5
			ReDim tmpB3(6)
			For i = 0 To 6
				tmpB3(i) = tmpEEPRD(45 + i + k * 7)
				udtWL21MMNowCfg.strAuthNumb(k + 1) = BToTel(tmpB3)
			Next i
		Next k

		'電話番号
		For k = 0 To 5
			ReDim tmpB3(6)
			For i = 0 To 6
				tmpB3(i) = tmpEEPRD(87 + i + k * 7)
				udtWL21MMNowCfg.strTelNumb(k + 1) = BToTel(tmpB3)
			Next i
		Next k

		'SMS電話番号
		For k = 0 To 5
			ReDim tmpB3(6)
			For i = 0 To 6
				tmpB3(i) = tmpEEPRD(129 + i + k * 7)
				udtWL21MMNowCfg.strTelNumbSMS(k + 1) = BToTel(tmpB3)
			Next i
		Next k

		'電話番号頭数字
		ReDim tmpB3(3)
		For i = 0 To 3
			tmpB3(i) = tmpEEPRD(171 + i)
			udtWL21MMNowCfg.strTelHead = BToTelHead(tmpB3)
		Next i
	End Sub

	''' <summary>
	''' Packs a digit string into 7 bytes, two characters per byte. Each character's low nibble is
	''' kept, so non-digits are not rejected. An odd final digit is padded with &amp;HF, and bytes
	''' past the string become &amp;HFF. Example: "09012" gives
	''' &amp;H09,&amp;H01,&amp;H2F,&amp;HFF,&amp;HFF,&amp;HFF,&amp;HFF. An empty string makes UBound
	''' -1, so all seven bytes are &amp;HFF. Characters after the 14th are dropped. tmpB must have
	''' at least 7 elements.
	''' </summary>
	Public Sub TeltoB(ByRef tmpB() As Byte, ByVal s As String)
		Dim i As Integer
		Dim wk As Byte
		Dim wk2 As Byte
		Dim srcB() As Byte

		srcB = ASCIIEncoding.ASCII.GetBytes(s)

		For i = 0 To 6
			If i * 2 <= UBound(srcB) Then
				wk = srcB(i * 2) And &HFS
				wk = wk << 4
				If i * 2 + 1 <= UBound(srcB) Then
					wk2 = srcB(i * 2 + 1) And &HFS
				Else
					wk2 = &HFS
				End If
				wk = wk Or wk2
				tmpB(i) = wk
			Else
				tmpB(i) = &HFFS
			End If
		Next i
	End Sub

	''' <summary>
	''' Same packing as TeltoB into 4 bytes, keeping at most 8 digits.
	''' </summary>
	Public Sub TelHeadtoB(ByRef tmpB() As Byte, ByVal s As String)
		Dim i As Integer
		Dim wk As Byte
		Dim wk2 As Byte
		Dim srcB() As Byte

		srcB = ASCIIEncoding.ASCII.GetBytes(s)

		For i = 0 To 3
			If i * 2 <= UBound(srcB) Then
				wk = srcB(i * 2) And &HFS
				wk = wk << 4
				If i * 2 + 1 <= UBound(srcB) Then
					wk2 = srcB(i * 2 + 1) And &HFS
				Else
					wk2 = &HFS
				End If
				wk = wk Or wk2
				tmpB(i) = wk
			Else
				tmpB(i) = &HFFS
			End If
		Next i
	End Sub

	''' <summary>
	''' Encodes udtWL21MMNowCfg into tmpEEPWD. Each flag bit of byte 1 is first cleared or set, then
	''' OR-ed from the record, so all eight bits of byte 1 are recomputed. In byte 2 only bit 0 is
	''' cleared and bit &amp;H40 set; its other bits keep whatever the buffer already held.
	''' </summary>
	Public Sub IntSettoEEP()
		Dim i As Integer
		Dim iTmp As Integer
		Dim k As Integer
		Dim tmpB As Byte
		Dim tmpB1 As Byte
		Dim tmpB3() As Byte


		'設定値の数
		tmpEEPWD(0) = G_EEP_MAX_NUM

		'Bank0-1
		'音声録音で録音する
		If udtWL21MMNowCfg.intOnseiEnd = 1 Then
			tmpEEPWD(1) = tmpEEPWD(1) Or &H1S
		Else
			tmpEEPWD(1) = tmpEEPWD(1) And &HFEs
		End If

		' Bit &H02 is not taken from blnBlackOutCall. It is set when any non-empty voice or SMS
		' number has its Teihuku flag on.
		tmpEEPWD(1) = tmpEEPWD(1) And &HFDs

		For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
			If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnTeihuku(i) = True Then
				tmpEEPWD(1) = tmpEEPWD(1) Or &H2S
			End If
			If udtWL21MMNowCfg.strTelNumbSMS(i) <> "" And udtWL21MMNowCfg.blnTeihukuSMS(i) = True Then
				tmpEEPWD(1) = tmpEEPWD(1) Or &H2S
			End If
		Next


		' &H7B clears bits &H04 and &H80, so the Select below decides both. A value of 3 leaves
		' them clear, which EEPtoIntSet reads back as 3.
		tmpEEPWD(1) = tmpEEPWD(1) And &H7BS

		'連動

		tmpEEPWD(2) = tmpEEPWD(2) And &HFEs
		Select Case udtWL21MMNowCfg.intJidouTyakusin
			Case 0 'ON警報は外部制御にチェック
				tmpEEPWD(1) = tmpEEPWD(1) Or (&H4S Or &H80S)
			Case 1 'ON警報を自動着信するのみチェック
				tmpEEPWD(1) = tmpEEPWD(1) Or &H4S
				tmpEEPWD(2) = tmpEEPWD(2) Or &H1S
			Case 2 'チェック無
				tmpEEPWD(1) = tmpEEPWD(1) Or &H4S
		End Select

		tmpEEPWD(1) = tmpEEPWD(1) And &HF7S

		' Bit &H08 is derived from the numbers: it is set when any non-empty voice number has
		' blnZenkaijo on.
		For i = 1 To UBound(udtWL21MMNowCfg.strTelNumb)
			If udtWL21MMNowCfg.strTelNumb(i) <> "" And udtWL21MMNowCfg.blnZenkaijo(i) = True Then
				tmpEEPWD(1) = tmpEEPWD(1) Or &H8S
			End If
		Next

		tmpEEPWD(1) = tmpEEPWD(1) And &HEFs

		' Bit &H10 is set if any non-empty SMS number has at least one of its SMS flags on. The
		' loop stops at the first match because further matches cannot change the bit.
		For i = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
			If udtWL21MMNowCfg.strTelNumbSMS(i) <> "" Then
				If udtWL21MMNowCfg.blnINSMS1(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				ElseIf udtWL21MMNowCfg.blnINSMS2(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				ElseIf udtWL21MMNowCfg.blnINSMS3(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				ElseIf udtWL21MMNowCfg.blnINSMS4(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				ElseIf udtWL21MMNowCfg.blnINSMS5(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				ElseIf udtWL21MMNowCfg.blnINSMS6(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				ElseIf udtWL21MMNowCfg.blnINSMS7(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				ElseIf udtWL21MMNowCfg.blnINSMS8(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				ElseIf udtWL21MMNowCfg.blnTeikiSMS(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				ElseIf udtWL21MMNowCfg.blnTeihukuSMS(i) = True Then
					tmpEEPWD(1) = tmpEEPWD(1) Or &H10S
					Exit For
				End If
			End If
		Next

		If udtWL21MMNowCfg.blnOneOffCall = True Then
			tmpEEPWD(1) = tmpEEPWD(1) Or &H20S
		Else
			tmpEEPWD(1) = tmpEEPWD(1) And &HDFs
		End If

		tmpEEPWD(1) = tmpEEPWD(1) And &HBFs

		' Bit &H40 of byte 1 is set when any non-empty SMS number has blnTeikiSMS on. EEPtoIntSet
		' reads this bit into blnRegularMail.
		For i = 1 To UBound(udtWL21MMNowCfg.strTelNumbSMS)
			If udtWL21MMNowCfg.strTelNumbSMS(i) <> "" And udtWL21MMNowCfg.blnTeikiSMS(i) = True Then
				tmpEEPWD(1) = tmpEEPWD(1) Or &H40S
			End If
		Next
		tmpEEPWD(2) = tmpEEPWD(2) Or &H40S

		tmpEEPWD(3) = &H0S
		tmpB1 = &H1S
		For i = 1 To 8
			If udtWL21MMNowCfg.intSettenType(i) = 1 Then
				tmpEEPWD(3) = tmpEEPWD(3) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		' A value of 0 (and -1 for the next field) is written as two &HFF bytes. Otherwise the
		' tens and units are written as ASCII digits, for example 25 becomes &H32,&H35.
		If udtWL21MMNowCfg.intSiteibi = 0 Then
			tmpEEPWD(4) = &HFFS
			tmpEEPWD(5) = &HFFS
		Else
			tmpB = udtWL21MMNowCfg.intSiteibi \ 10
			tmpEEPWD(4) = tmpB Or &H30S
			tmpB = udtWL21MMNowCfg.intSiteibi Mod 10
			tmpEEPWD(5) = tmpB Or &H30S
		End If
		If udtWL21MMNowCfg.intSiteiji = -1 Then
			tmpEEPWD(6) = &HFFS
			tmpEEPWD(7) = &HFFS
		Else
			tmpB = udtWL21MMNowCfg.intSiteiji \ 10
			tmpEEPWD(6) = tmpB Or &H30S
			tmpB = udtWL21MMNowCfg.intSiteiji Mod 10
			tmpEEPWD(7) = tmpB Or &H30S
		End If

		' Each time is divided by 50, with the remainder truncated, and stored big-endian.
		' Example: 3,000,000 gives 60000 = &HEA,&H60, while 230 gives 4 and reads back as 200.
		' Values of 65536 × 50 or more would not fit the high byte.
		For i = 0 To 7
			iTmp = udtWL21MMNowCfg.lngChatTime(i + 1) \ 50
			tmpEEPWD(8 + 2 * i) = iTmp \ &H100S
			tmpEEPWD(8 + 2 * i + 1) = iTmp Mod &H100S
		Next i
		iTmp = udtWL21MMNowCfg.lngPowerCutTime \ 50
		tmpEEPWD(24) = iTmp \ &H100S
		tmpEEPWD(25) = iTmp Mod &H100S

		' Each flag byte is zeroed before OR-ing, so unlike byte 2 nothing from earlier contents
		' survives. Entry i sets bit i−1.
		tmpB1 = &H1S
		tmpEEPWD(26) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnIN1(i) = True Then
				tmpEEPWD(26) = tmpEEPWD(26) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(27) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnIN2(i) = True Then
				tmpEEPWD(27) = tmpEEPWD(27) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(28) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnIN3(i) = True Then
				tmpEEPWD(28) = tmpEEPWD(28) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(29) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnIN4(i) = True Then
				tmpEEPWD(29) = tmpEEPWD(29) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(30) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnIN5(i) = True Then
				tmpEEPWD(30) = tmpEEPWD(30) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(31) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnIN6(i) = True Then
				tmpEEPWD(31) = tmpEEPWD(31) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(32) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnIN7(i) = True Then
				tmpEEPWD(32) = tmpEEPWD(32) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(33) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnIN8(i) = True Then
				tmpEEPWD(33) = tmpEEPWD(33) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(34) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnZenkaijo(i) = True Then
				tmpEEPWD(34) = tmpEEPWD(34) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(35) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnTeihuku(i) = True Then
				tmpEEPWD(35) = tmpEEPWD(35) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i


		tmpB1 = &H1S
		tmpEEPWD(36) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnINSMS1(i) = True Then
				tmpEEPWD(36) = tmpEEPWD(36) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i


		tmpB1 = &H1S
		tmpEEPWD(37) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnINSMS2(i) = True Then
				tmpEEPWD(37) = tmpEEPWD(37) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i


		tmpB1 = &H1S
		tmpEEPWD(38) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnINSMS3(i) = True Then
				tmpEEPWD(38) = tmpEEPWD(38) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i


		tmpB1 = &H1S
		tmpEEPWD(39) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnINSMS4(i) = True Then
				tmpEEPWD(39) = tmpEEPWD(39) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i


		tmpB1 = &H1S
		tmpEEPWD(40) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnINSMS5(i) = True Then
				tmpEEPWD(40) = tmpEEPWD(40) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(41) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnINSMS6(i) = True Then
				tmpEEPWD(41) = tmpEEPWD(41) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i


		tmpB1 = &H1S
		tmpEEPWD(42) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnINSMS7(i) = True Then
				tmpEEPWD(42) = tmpEEPWD(42) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(43) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnINSMS8(i) = True Then
				tmpEEPWD(43) = tmpEEPWD(43) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i


		tmpB1 = &H1S
		tmpEEPWD(44) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnTeihukuSMS(i) = True Then
				tmpEEPWD(44) = tmpEEPWD(44) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		tmpB1 = &H1S
		tmpEEPWD(45) = &H0S
		For i = 1 To 6
			If udtWL21MMNowCfg.blnTeikiSMS(i) = True Then
				tmpEEPWD(45) = tmpEEPWD(45) Or tmpB1
			End If
			tmpB1 = tmpB1 << 1
		Next i

		'認証番号
		For k = 0 To 5
			ReDim tmpB3(6)
			TeltoB(tmpB3, udtWL21MMNowCfg.strAuthNumb(k + 1))
			For i = 0 To 6
				tmpEEPWD(46 + k * 7 + i) = tmpB3(i)
			Next i
		Next k

		'電話番号
		For k = 0 To 5
			ReDim tmpB3(6)
			TeltoB(tmpB3, udtWL21MMNowCfg.strTelNumb(k + 1))
			For i = 0 To 6
				tmpEEPWD(88 + k * 7 + i) = tmpB3(i)
			Next i
		Next k

		'SMS電話番号
		For k = 0 To 5
			ReDim tmpB3(6)
			TeltoB(tmpB3, udtWL21MMNowCfg.strTelNumbSMS(k + 1))
			For i = 0 To 6
				tmpEEPWD(130 + k * 7 + i) = tmpB3(i)
			Next i
		Next k

		'電話番号頭数字
		ReDim tmpB3(3)
		TelHeadtoB(tmpB3, udtWL21MMNowCfg.strTelHead)
		For i = 0 To 3
			tmpEEPWD(172 + i) = tmpB3(i)
		Next i
	End Sub

	'-------------------------------------------------------------------------
	' 本体とのやりとり（手順は FrmSendData21 の先頭を参照）
	'-------------------------------------------------------------------------
	Private Const BLOCK_SIZE As Integer = 25 'データフレーム１つのバイト数

	'フレームを送る：コマンド文字、データを２桁の16進で、TERMINATE_CODE
	Public Sub SendFrame(ByVal objPort As System.IO.Ports.SerialPort, ByVal strCmd As String, ByVal bytData() As Byte)
		' Builds the command character, two hex characters per data byte, then TERMINATE_CODE in
		' wBuf, and writes it in one call. wCnt is a Byte, so a frame must stay within 255 bytes.
		' A full D frame of BLOCK_SIZE bytes takes 1 + 50 + 1 = 52.
		Dim i As Integer
		wBuf(0) = Asc(strCmd)
		wCnt = 1
		For i = 0 To UBound(bytData)
			ToAscii2(bytData(i), wBuf(wCnt), wBuf(wCnt + 1))
			wCnt = wCnt + 2
		Next i
		wBuf(wCnt) = TERMINATE_CODE
		wCnt = wCnt + 1
		objPort.Write(wBuf, 0, wCnt)
	End Sub

	'フレームを受け取る：コマンド文字を返し、データを rBuf、その数を rCnt に置く
	Public Function RecvFrame(ByVal objPort As System.IO.Ports.SerialPort) As String
		' ReadTo blocks until TERMINATE_CODE arrives and does not return the terminator, or it
		' throws on ReadTimeout. Characters are decoded in pairs starting at position 2 (Mid is
		' 1-based, and position 1 is the command), and an odd trailing character is ignored. A
		' bare "K" gives rCnt = 0. A pair containing &HFF returns "", and rCnt then counts only
		' the bytes decoded before it.
		Dim strLine As String
		Dim i As Integer
		strLine = objPort.ReadTo(Chr(TERMINATE_CODE))
		rCnt = 0
		For i = 2 To Len(strLine) - 1 Step 2
			If Not ToHex2(Asc(Mid(strLine, i, 1)), Asc(Mid(strLine, i + 1, 1)), rBuf(rCnt)) Then Return ""
			rCnt = rCnt + 1
		Next i
		RecvFrame = Left(strLine, 1)
	End Function

	'コマンドを送り、データを BLOCK_SIZE ずつ D フレームで送る。すべてに K が返れば True
	Public Function WriteBlock(ByVal objPort As System.IO.Ports.SerialPort, ByVal strCmd As String, ByVal bytHead As Byte, ByVal bytData() As Byte) As Boolean
		' The header carries the single byte bytHead. Data is then sent in chunks of at most
		' BLOCK_SIZE, and each chunk needs a "K" reply. Example: 176 bytes go out as seven 25-byte
		' frames and one 1-byte frame. An empty array sends only the header.
		Dim intPos As Integer
		Dim bytBlock() As Byte
		SendFrame(objPort, strCmd, New Byte() {bytHead})
		If RecvFrame(objPort) <> "K" Then Return False
		For intPos = 0 To UBound(bytData) Step BLOCK_SIZE
			ReDim bytBlock(Math.Min(BLOCK_SIZE, bytData.Length - intPos) - 1)
			System.Array.Copy(bytData, intPos, bytBlock, 0, bytBlock.Length)
			SendFrame(objPort, "D", bytBlock)
			If RecvFrame(objPort) <> "K" Then Return False
		Next intPos
		Return True
	End Function

	'コマンドを送り、D フレームでデータを受け取る。intLen バイト（0 なら RX_EOF_CD の前まで）を返し、失敗は Nothing
	Public Function ReadBlock(ByVal objPort As System.IO.Ports.SerialPort, ByVal strCmd As String, ByVal bytHead() As Byte, ByVal intLen As Integer) As Byte()
		' After the command is acknowledged, each empty D frame asks for more data. A reply that
		' is not "D" or carries no bytes fails. With intLen = 0, bytes are collected up to but
		' excluding RX_EOF_CD. With intLen > 0, exactly intLen bytes are returned, and the rest of
		' the last frame is discarded. The loop exits only through a Return or an exception.
		Dim lstData As New System.Collections.Generic.List(Of Byte)
		Dim i As Integer
		SendFrame(objPort, strCmd, bytHead)
		If RecvFrame(objPort) <> "K" Then Return Nothing
		Do
			SendFrame(objPort, "D", New Byte() {})
			If RecvFrame(objPort) <> "D" Or rCnt = 0 Then Return Nothing
			For i = 0 To rCnt - 1
				If intLen = 0 And rBuf(i) = RX_EOF_CD Then Return lstData.ToArray()
				lstData.Add(rBuf(i))
				If lstData.Count = intLen Then Return lstData.ToArray()
			Next i
		Loop
	End Function

	'本体のバージョン等を読む（wl21Ver, um01Ver, um01Ser, simTel）。WL21MM の本体なら True
	Public Function ReadVersion(ByVal objPort As System.IO.Ports.SerialPort) As Boolean
		Dim bytData() As Byte
		Dim strVer() As String
		' The reply must split into exactly four comma-separated fields. The module-wide version
		' strings are assigned before the version check, so they change even when the function
		' then returns False.
		bytData = ReadBlock(objPort, "V", New Byte() {}, 0)
		If bytData Is Nothing Then Return False
		strVer = Split(Encoding.ASCII.GetString(bytData), ",")
		If UBound(strVer) <> 3 Then Return False
		wl21Ver = strVer(0)
		um01Ver = strVer(1)
		um01Ser = strVer(2)
		simTel = strVer(3)
		ReadVersion = CheckVersionNumber(SetTipVersion(wl21Ver))
	End Function

	'ポートを開く
	Public Function OpenCommPort(ByVal strName As String, ByVal intTimeout As Integer) As System.IO.Ports.SerialPort
		' Opens at 9600 baud, 8 data bits, no parity, one stop bit. intTimeout is in milliseconds
		' and bounds both ReadTo and Write. Open throws if the port cannot be opened, and the
		' caller owns closing the returned port.
		OpenCommPort = New System.IO.Ports.SerialPort(strName, 9600, System.IO.Ports.Parity.None, 8, System.IO.Ports.StopBits.One)
		OpenCommPort.ReadTimeout = intTimeout
		OpenCommPort.WriteTimeout = intTimeout
		OpenCommPort.Open()
	End Function
End Module
