Option Strict Off
Option Explicit On

''' <summary>
''' 通信ﾎﾟｰﾄ設定。このパソコンのシリアルポートを COM1, COM2, … の番号で一覧にする。
''' COM自動では、本体が応答するポートを探す。
''' </summary>
Friend Class FrmSelCommPort
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Port names sorted as text. Entry i goes with number i + 1 in M_strComList.
	''' </summary>
	Private M_strPorts() As String 'ポート名
	''' <summary>
	''' Numbers by list position, not taken from the port name. For example, ports COM3 and COM7
	''' appear as "COM1 (COM3)" and "COM2 (COM7)", and port number 2 stands for COM7.
	''' </summary>
	Private M_strComList() As String 'COM1, COM2, …

	Friend WithEvents lstPort As System.Windows.Forms.ListBox
	Friend WithEvents chkComAuto As System.Windows.Forms.CheckBox
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button

	Public Sub New()
		lstPort = New System.Windows.Forms.ListBox
		lstPort.SetBounds(16, 16, 280, 120)
		chkComAuto = New System.Windows.Forms.CheckBox
		chkComAuto.SetBounds(16, 144, 280, 20)
		chkComAuto.Text = "COM自動（本体が接続されたポートを探す）"
		cmdOK = New System.Windows.Forms.Button
		cmdOK.SetBounds(120, 176, 80, 26)
		cmdOK.Text = "OK"
		cmdCancel = New System.Windows.Forms.Button
		cmdCancel.SetBounds(216, 176, 80, 26)
		cmdCancel.Text = "キャンセル"
		cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Controls.AddRange(New System.Windows.Forms.Control() {lstPort, chkComAuto, cmdOK, cmdCancel})
		Me.AcceptButton = cmdOK
		Me.CancelButton = cmdCancel
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ClientSize = New System.Drawing.Size(312, 216)
		Me.Text = "通信ﾎﾟｰﾄ設定"
	End Sub

	'表示されるたびにポートを一覧にする
	Private Sub FrmSelCommPort_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
		Dim i As Integer
		Dim intNo As Short

		' The handler also runs when the form is hidden; the list is rebuilt only when it becomes
		' visible.
		If Not Me.Visible Then Exit Sub

		M_strPorts = System.IO.Ports.SerialPort.GetPortNames()
		' Array.Sort compares strings as text, so "COM10" sorts before "COM2", and the assigned
		' numbers follow that order.
		System.Array.Sort(M_strPorts)
		' With no ports, GetPortNames gives an empty array, so UBound is -1, this ReDim yields an
		' empty array, and the loop below does not run.
		ReDim M_strComList(UBound(M_strPorts))
		lstPort.Items.Clear()
		For i = 0 To UBound(M_strPorts)
			M_strComList(i) = "COM" & CStr(i + 1)
			lstPort.Items.Add(M_strComList(i) & " (" & M_strPorts(i) & ")")
		Next i

		chkComAuto.Checked = GetComAuto()
		intNo = GetComPortNumber()
		' The stored number is 1-based and the list index 0-based, so number 2 selects index 1.
		' The selection is made only when G_CheckComm returns True.
		If G_CheckComm(intNo, M_strComList) Then
			lstPort.SelectedIndex = intNo - 1
		End If
	End Sub

	Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		Dim intNo As Short
		Dim i As Integer

		If chkComAuto.Checked Then
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			' Ports are probed in sorted order and the first one that answers wins. intNo stays 0
			' if none answers.
			For i = 0 To UBound(M_strPorts)
				If FindDevice(M_strPorts(i)) Then
					intNo = i + 1
					Exit For
				End If
			Next i
			Me.Cursor = System.Windows.Forms.Cursors.Default
			' When no port answers, the dialog stays open and nothing is saved.
			If intNo = 0 Then
				MsgBox("本体が接続されたポートが見つかりませんでした。", MsgBoxStyle.Exclamation, Me.Text)
				Exit Sub
			End If
		Else
			If lstPort.SelectedIndex < 0 Then
				MsgBox(G_NOCOMNO_MESS, MsgBoxStyle.Exclamation, Me.Text)
				Exit Sub
			End If
			intNo = lstPort.SelectedIndex + 1
		End If

		' The chosen number and its port name are stored together. Setting DialogResult then
		' closes the modal dialog.
		useComNo = intNo
		useComName = M_strPorts(intNo - 1)
		SetComAuto(chkComAuto.Checked)
		SetComPortNumber(intNo)
		lstPort.SelectedIndex = intNo - 1
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
	End Sub

	'本体がバージョンを返すポートか
	Private Function FindDevice(ByVal strName As String) As Boolean
		Dim objPort As System.IO.Ports.SerialPort = Nothing
		Try
			' A short 500 ms timeout keeps probing fast. Any exception counts as "not found", and
			' Finally closes the port whether the probe succeeded or failed.
			objPort = OpenCommPort(strName, 500)
			FindDevice = ReadVersion(objPort)
		Catch ex As System.Exception
			FindDevice = False
		Finally
			If Not objPort Is Nothing Then objPort.Close()
		End Try
	End Function
End Class
