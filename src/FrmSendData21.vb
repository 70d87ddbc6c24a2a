Option Strict Off
Option Explicit On

'========================================================================================
'   FrmSendData21 : 本体との設定の転送（M_IsReadMode = True で読み込み、False で書き込み）
'
'   通信：useComName のポート、9600bps、8ビット、パリティなし、ストップ1。
'   フレーム：コマンド文字１つ ＋ データ（１バイトを２桁の16進 ASCII：ToAscii2）＋ CR（TERMINATE_CODE）。
'   パソコンがフレームを送り、本体がフレームを１つ返す。
'     本体の応答  K = 受け付けた、N = 受け付けない、D = データ（最大25バイト）
'   パソコンのコマンド
'     V      : バージョン等を読む
'     W nn   : 設定値を書く（nn = 設定値の数 tmpEEPWD(0) = 175）
'     M nn   : メッセージ nn を書く（1～10 = 接点メッセージ、11 = 所在地情報、
'              12 = 警報発生ヘッダ、13 = 警報解除ヘッダ）
'     R      : 設定値を読む
'     T nn   : メッセージ nn を読む
'     D ..   : データ
'   書き込み（W, M）：コマンドに K が返ったら、データを25バイトずつ D フレームで送り、
'     １つごとに K を待つ。設定値は tmpEEPWD(1～175)。メッセージは Shift_JIS の文字に
'     TX_EOF_CD を付けたもの。
'   読み込み（V, R, T）：コマンドに K が返ったら、データのない D フレームを送るたびに本体が
'     続きの D フレームを返す。設定値は 175 バイト（tmpEEPRD(0～174)）。メッセージと
'     バージョン等は RX_EOF_CD まで。バージョン等は ASCII で
'     「本体のバージョン,無線モジュールのバージョン,無線モジュールの製造番号,SIMの電話番号」。
'   転送の前に必ず V を読み、本体のバージョンが 100～199（CheckVersionNumber）であることを確かめる。
'========================================================================================
Friend Class FrmSendData21
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Must be set before the form is shown, because it is read each time the form becomes visible.
	''' </summary>
	Public M_IsReadMode As Boolean
	Private Const M_TUUSINERR_MESS As String = "本体への転送が正しく完了しませんでした。" & vbCrLf & "[OK]ボタンをクリックしてください。"

	Friend WithEvents lblMsg As System.Windows.Forms.Label

	Public Sub New()
		lblMsg = New System.Windows.Forms.Label
		lblMsg.SetBounds(16, 24, 320, 20)
		Me.Controls.Add(lblMsg)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.ControlBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ClientSize = New System.Drawing.Size(352, 68)
	End Sub

	'表示されるたびに転送する
	Private Sub FrmSendData21_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
		' The handler also fires on hide and close; the transfer starts only on show.
		If Not Me.Visible Then Exit Sub
		If M_IsReadMode Then
			Me.Text = "本体から設定を読み込む"
		Else
			Me.Text = "設定内容の転送"
		End If
		lblMsg.Text = "通信中です。しばらくお待ちください。"
		' BeginInvoke defers the transfer until showing has finished. StartTransfer then calls
		' Refresh so the wait message is painted before the serial I/O blocks the UI thread.
		Me.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf StartTransfer))
	End Sub

	Private Sub StartTransfer()
		Me.Refresh()
		Call DoTransfer()
		' The form closes whatever the result, and FormClosed makes the main form visible again.
		Me.Close()
	End Sub

	Private Sub FrmSendData21_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		frmWL21MM.Visible = True
	End Sub

	Private Sub DoTransfer()
		Dim objPort As System.IO.Ports.SerialPort = Nothing
		Dim blnOK As Boolean

		' -1 means no port has been chosen, so no port is opened.
		If useComNo = -1 Then
			MsgBox(G_NOCOMNO_MESS, MsgBoxStyle.Exclamation, Me.Text)
			Exit Sub
		End If
		Try
			objPort = OpenCommPort(useComName, 3000)
			' Settings are transferred only when the version check passes. Otherwise blnOK stays
			' False, and the failure message below is shown.
			If ReadVersion(objPort) Then
				If M_IsReadMode Then
					blnOK = ReadSettings(objPort)
				Else
					blnOK = WriteSettings(objPort)
				End If
			End If
		Catch ex As System.Exception
			' The error is added to the log, and the log form is redrawn so the new entry shows if
			' that form is open.
			ErrMsg(Err.Number, ex.Message, "FrmSendData21.", 0)
			FrmDontShow.G_showLogMsg()
			blnOK = False
		Finally
			' The port is closed on every path, including after an exception.
			If Not objPort Is Nothing Then objPort.Close()
		End Try

		If M_IsReadMode Then
			If blnOK Then
				frmWL21MM.DataReaded()
			Else
				MsgBox(G_TUUSINFRR_MESS, MsgBoxStyle.Exclamation, Me.Text)
			End If
		Else
			If blnOK Then
				frmWL21MM.DataWrited()
				MsgBox("設定内容を本体に転送しました。", MsgBoxStyle.Information, Me.Text)
			Else
				MsgBox(M_TUUSINERR_MESS, MsgBoxStyle.Exclamation, Me.Text)
			End If
		End If
	End Sub

	'設定値とメッセージを書く
	Private Function WriteSettings(ByVal objPort As System.IO.Ports.SerialPort) As Boolean
		' Buffer of G_EEP_MAX_NUM bytes. Copying from index 1 skips tmpEEPWD(0), which is sent
		' instead as the count argument of the W command.
		Dim bytData(G_EEP_MAX_NUM - 1) As Byte
		Dim intNo As Integer

		' tmpEEPWD must be filled from the current settings before it is copied.
		Call IntSettoEEP()
		System.Array.Copy(tmpEEPWD, 1, bytData, 0, G_EEP_MAX_NUM)
		If Not WriteBlock(objPort, "W", tmpEEPWD(0), bytData) Then Return False
		For intNo = 1 To 13
			' A message that is Nothing becomes "" and is sent as just the end mark.
			bytData = System.Text.Encoding.GetEncoding(932).GetBytes("" & GetMessage(intNo))
			' The array grows by one element for the end mark: "AB" is 2 bytes, so the upper bound
			' becomes 2, and bytData(2) is set to TX_EOF_CD.
			ReDim Preserve bytData(bytData.Length)
			bytData(UBound(bytData)) = TX_EOF_CD
			' The first failure stops the loop, so later messages are not sent.
			If Not WriteBlock(objPort, "M", intNo, bytData) Then Return False
		Next intNo
		Return True
	End Function

	'設定値とメッセージを読み、udtWL21MMNowCfg に入れる
	Private Function ReadSettings(ByVal objPort As System.IO.Ports.SerialPort) As Boolean
		Dim bytData() As Byte
		' Upper bound 13 gives indexes 0 to 13. Index 0 is unused, so message numbers 1 to 13
		' index this array directly.
		Dim strMsg(13) As String
		Dim intNo As Integer

		bytData = ReadBlock(objPort, "R", New Byte() {}, G_EEP_MAX_NUM)
		' Nothing from ReadBlock means the read failed. On any failure return, udtWL21MMNowCfg is
		' left unchanged.
		If bytData Is Nothing Then Return False
		bytData.CopyTo(tmpEEPRD, 0)
		For intNo = 1 To 13
			' The Integer 1 to 13 fits in a Byte, and Option Strict Off allows the narrowing
			' inside the array literal.
			bytData = ReadBlock(objPort, "T", New Byte() {intNo}, 0)
			If bytData Is Nothing Then Return False
			strMsg(intNo) = System.Text.Encoding.GetEncoding(932).GetString(bytData)
		Next intNo
		For intNo = 1 To 10
			tmpSettenInputMsg(intNo) = strMsg(intNo)
		Next intNo
		tmpSyozaiti = strMsg(11)
		tmpKeihouOnHd = strMsg(12)
		tmpKeihouOffHd = strMsg(13)

		' EEPtoIntSet runs only after tmpEEPRD holds all the bytes just read.
		Call EEPtoIntSet()
		' The messages are copied into udtWL21MMNowCfg only after all thirteen reads have
		' succeeded.
		For intNo = 1 To 10
			udtWL21MMNowCfg.strSettenInputMsg(intNo) = tmpSettenInputMsg(intNo)
		Next intNo
		udtWL21MMNowCfg.strSyozaiti = tmpSyozaiti
		udtWL21MMNowCfg.strKeihouOnHd = tmpKeihouOnHd
		udtWL21MMNowCfg.strKeihouOffHd = tmpKeihouOffHd
		Return True
	End Function

	'メッセージ番号 1～13 の文字列
	Private Function GetMessage(ByVal intNo As Integer) As String
		' Numbers 11 to 13 are the fixed texts. Every other number, including 1 to 10, indexes
		' strSettenInputMsg directly.
		Select Case intNo
			Case 11
				GetMessage = udtWL21MMNowCfg.strSyozaiti
			Case 12
				GetMessage = udtWL21MMNowCfg.strKeihouOnHd
			Case 13
				GetMessage = udtWL21MMNowCfg.strKeihouOffHd
			Case Else
				GetMessage = udtWL21MMNowCfg.strSettenInputMsg(intNo)
		End Select
	End Function
End Class
