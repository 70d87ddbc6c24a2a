' Reads the pseudo-terminal byte by byte, drops line feeds, and treats each carriage-return-ended
' line as a command letter followed by a hex payload, answering with one line: N on rejection, K
' on acceptance, or D followed by up to 25 hex-encoded queued bytes. V, R and T queue the version,
' the settings or a message, with the text ones ending in FE, for later empty D requests. W and M
' start a write that following D frames fill until 175 bytes or an FE byte arrive, and the state
' file is then rewritten.
Option Strict Off
Option Explicit On

''' <summary>
''' WhiteLock21MM 本体の代わり（スタブ）。socat の疑似端末の片側を開き、FrmSendData21 の先頭に
''' 書いた手順で WL21MM.exe に応答する。本体の設定値 175 バイト、メッセージ 13 個、バージョン等を
''' 状態ファイルに持ち、書き込まれた内容を保存し、読み込みにはそこから答える。
''' 使い方: mono WL21MMDevice.exe 疑似端末 状態ファイル
''' </summary>
Module mdlDevice
	Const EEP_NUM As Integer = 175
	Const MSG_NUM As Integer = 13
	Const EOF_CD As Byte = &HFE
	Const BLOCK_SIZE As Integer = 25

	Private M_bytEEP(EEP_NUM - 1) As Byte
	Private M_bytMsg(MSG_NUM)() As Byte
	Private M_strVersion As String
	Private M_strStateFile As String

	Private M_lstOut As New System.Collections.Generic.List(Of Byte) '読み込みで返す残り
	Private M_lstIn As New System.Collections.Generic.List(Of Byte) '書き込み中のデータ
	Private M_strWriting As String = "" '"W" か "M"
	Private M_intMsgNo As Integer

	Function Main(ByVal args() As String) As Integer
		Dim objIn As System.IO.FileStream
		Dim objOut As System.IO.FileStream
		Dim strLine As String
		Dim intC As Integer

		M_strStateFile = args(1)
		Call LoadState()
		'読みと書きは別々に開く（１つの FileStream で交互に使うと、読んだものが書き戻される）
		objIn = New System.IO.FileStream(args(0), System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite, 1)
		objOut = New System.IO.FileStream(args(0), System.IO.FileMode.Open, System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite, 1)
		strLine = ""
		Do
			intC = objIn.ReadByte()
			If intC = -1 Then Exit Do
			If intC = 13 Then
				Dim bytAnswer() As Byte = System.Text.Encoding.ASCII.GetBytes(Answer(strLine) & vbCr)
				objOut.Write(bytAnswer, 0, bytAnswer.Length)
				objOut.Flush()
				strLine = ""
			ElseIf intC <> 10 Then
				strLine = strLine & Chr(intC)
			End If
		Loop
		Return 0
	End Function

	'１フレームへの答え
	Function Answer(ByVal strLine As String) As String
		Dim bytData() As Byte = FromHex(Mid(strLine, 2))
		Dim i As Integer

		If bytData Is Nothing Then Return "N"
		Select Case Left(strLine, 1)
			Case "V"
				Return StartRead(System.Text.Encoding.ASCII.GetBytes(M_strVersion), True)
			Case "R"
				Return StartRead(M_bytEEP, False)
			Case "T"
				If bytData.Length <> 1 OrElse bytData(0) < 1 Or bytData(0) > MSG_NUM Then Return "N"
				Return StartRead(M_bytMsg(bytData(0)), True)
			Case "W"
				If bytData.Length <> 1 OrElse bytData(0) <> EEP_NUM Then Return "N"
				M_strWriting = "W"
			Case "M"
				If bytData.Length <> 1 OrElse bytData(0) < 1 Or bytData(0) > MSG_NUM Then Return "N"
				M_strWriting = "M"
				M_intMsgNo = bytData(0)
			Case "D"
				If bytData.Length = 0 Then
					If M_lstOut.Count = 0 Then Return "N"
					i = Math.Min(BLOCK_SIZE, M_lstOut.Count)
					Answer = "D" & ToHex(M_lstOut.GetRange(0, i).ToArray())
					M_lstOut.RemoveRange(0, i)
					Exit Function
				End If
				Return TakeData(bytData)
			Case Else
				Return "N"
		End Select
		M_lstIn.Clear()
		M_lstOut.Clear()
		Return "K"
	End Function

	Function StartRead(ByVal bytData() As Byte, ByVal blnEOF As Boolean) As String
		M_strWriting = ""
		M_lstOut.Clear()
		M_lstOut.AddRange(bytData)
		If blnEOF Then M_lstOut.Add(EOF_CD)
		Return "K"
	End Function

	'書き込みのデータを受け取り、そろったら保存する
	Function TakeData(ByVal bytData() As Byte) As String
		Dim intEnd As Integer
		If M_strWriting = "" Then Return "N"
		M_lstIn.AddRange(bytData)
		If M_strWriting = "W" Then
			If M_lstIn.Count > EEP_NUM Then Return "N"
			If M_lstIn.Count = EEP_NUM Then
				M_bytEEP = M_lstIn.ToArray()
				Call SaveState()
				M_strWriting = ""
			End If
		Else
			intEnd = M_lstIn.IndexOf(EOF_CD)
			If intEnd >= 0 Then
				M_bytMsg(M_intMsgNo) = M_lstIn.GetRange(0, intEnd).ToArray()
				Call SaveState()
				M_strWriting = ""
			End If
		End If
		Return "K"
	End Function

	'状態ファイル：EEP=16進、MSG1～13=16進（Shift_JIS）、VER=バージョン等。ないときは新品（&HFF、メッセージは空）
	Sub LoadState()
		Dim i As Integer
		Dim strLine As String
		For i = 0 To EEP_NUM - 1
			M_bytEEP(i) = &HFF
		Next i
		For i = 1 To MSG_NUM
			M_bytMsg(i) = New Byte() {}
		Next i
		M_strVersion = "150,1.00,UM01-000001,08012345678"
		If Not System.IO.File.Exists(M_strStateFile) Then
			Call SaveState()
			Exit Sub
		End If
		For Each strLine In System.IO.File.ReadAllLines(M_strStateFile)
			i = InStr(strLine, "=")
			If i = 0 Then Continue For
			Select Case Left(strLine, i - 1)
				Case "EEP"
					M_bytEEP = FromHex(Mid(strLine, i + 1))
				Case "VER"
					M_strVersion = Mid(strLine, i + 1)
				Case Else
					If Left(strLine, 3) = "MSG" Then M_bytMsg(CInt(Mid(strLine, 4, i - 4))) = FromHex(Mid(strLine, i + 1))
			End Select
		Next
	End Sub

	Sub SaveState()
		Dim sbText As New System.Text.StringBuilder
		Dim i As Integer
		sbText.AppendLine("EEP=" & ToHex(M_bytEEP))
		For i = 1 To MSG_NUM
			sbText.AppendLine("MSG" & i & "=" & ToHex(M_bytMsg(i)))
		Next i
		sbText.AppendLine("VER=" & M_strVersion)
		System.IO.File.WriteAllText(M_strStateFile, sbText.ToString())
	End Sub

	Function ToHex(ByVal bytData() As Byte) As String
		Dim sbText As New System.Text.StringBuilder
		For Each bytC As Byte In bytData
			sbText.Append(bytC.ToString("X2"))
		Next
		Return sbText.ToString()
	End Function

	'16進の文字列をバイトに。正しくなければ Nothing
	Function FromHex(ByVal strHex As String) As Byte()
		Dim bytData(Len(strHex) \ 2 - 1) As Byte
		Dim i As Integer
		If Len(strHex) Mod 2 <> 0 Then Return Nothing
		For i = 0 To UBound(bytData)
			If Not Byte.TryParse(Mid(strHex, i * 2 + 1, 2), System.Globalization.NumberStyles.HexNumber, Nothing, bytData(i)) Then Return Nothing
		Next i
		Return bytData
	End Function
End Module
