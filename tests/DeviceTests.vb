Option Strict Off
Option Explicit On

''' <summary>
''' Port choice, send and read against the device stand-in (tests/run.sh starts it on the port
''' in WL21MM_TEST_PORT; nothing answers on WL21MM_TEST_SILENT_PORT).
''' </summary>
Public Class DeviceTests
    Private Shared ReadOnly M_strPort As String = Environment.GetEnvironmentVariable("WL21MM_TEST_PORT")

    ''' <summary>
    ''' Picks strPort in the port dialog by registering a one-shot handler before the menu click
    ''' that opens the dialog. The handler removes itself first, so a later FrmSelCommPort in the
    ''' same test is not answered by it.
    ''' </summary>
    Private Shared Sub ChoosePort(ByVal frm As frmWL21MM, ByVal strPort As String)
        UI.DialogHandlers("FrmSelCommPort") = Sub(dlg)
                                                   UI.DialogHandlers.Remove("FrmSelCommPort")
                                                   Dim sel = CType(dlg, FrmSelCommPort)
                                                   sel.chkComAuto.Checked = False
                                                   ' List items read "COMn (path)", as the second test
                                                   ' confirms, so the entry is found by its "(path)"
                                                   ' ending. If no item matches, FindIndex gives -1 and
                                                   ' nothing is selected.
                                                   sel.lstPort.SelectedIndex = sel.lstPort.Items.Cast(Of String)().ToList().FindIndex(Function(s) s.EndsWith("(" & strPort & ")"))
                                                   sel.cmdOK.PerformClick()
                                               End Sub
        frm.MnuSelPort_Click(Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub ChosenPortIsUsedAndSticks()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   ChoosePort(frm, M_strPort)
                   ' Choosing the port stores its path in the global useComName.
                   Assert.Equal(M_strPort, useComName)
                   Dim strShown As String = Nothing
                   UI.DialogHandlers("FrmSelCommPort") = Sub(dlg)
                                                              UI.DialogHandlers.Remove("FrmSelCommPort")
                                                              strShown = CStr(CType(dlg, FrmSelCommPort).lstPort.SelectedItem)
                                                              CType(dlg, FrmSelCommPort).cmdCancel.PerformClick()
                                                          End Sub
                   frm.MnuSelPort_Click(Nothing, EventArgs.Empty)
                   ' Reopening the dialog must preselect the stored port, shown in the same "COMn
                   ' (path)" form. Cancel then leaves the choice unchanged.
                   Assert.Equal("COM" & useComNo & " (" & M_strPort & ")", strShown)
               End Sub)
    End Sub

    <Fact>
    Public Sub SentSettingsReadBackOntoTheScreen()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   ChoosePort(frm, M_strPort)
                   UI.ClickTab(frm, 1)
                   UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text = "0312345678"
                   UI.Tick(UI.Ctl(Of CheckBox)(frm, "chkIN3_1"))
                   frm.txtSyozaiti.Text = "東京都千代田区"
                   frm.MnuSendData_Click(Nothing, EventArgs.Empty)
                   Assert.Equal({"設定内容を本体に転送しました。"}, UI.Messages.ToArray())
                   Dim strState = IO.File.ReadAllText(Environment.GetEnvironmentVariable("WL21MM_TEST_STATE"))
                   ' The stub saves the memory as uppercase hex after "EEP=", so memory byte 87
                   ' starts 87*2 = 174 characters in. The 14 characters cover 7 bytes: the digits
                   ' 0312345678 as nibbles 03 12 34 56 78, then FF FF from the blank memory.
                   Assert.Equal("0312345678FFFF", strState.Substring(strState.IndexOf("EEP=") + 4 + 87 * 2, 14))
                   ' The location text is stored as message 11 in Shift_JIS (code page 932). The
                   ' stub keeps it without its closing FE. BitConverter separates bytes with "-",
                   ' so the dashes are removed to match the stub's X2 hex.
                   Assert.Contains("MSG11=" & BitConverter.ToString(Text.Encoding.GetEncoding(932).GetBytes("東京都千代田区")).Replace("-", ""), strState)

                   ' Set before the new-configuration command so its message box is answered No.
                   ' The number box must then be empty.
                   UI.MsgBoxAnswer = DialogResult.No
                   frm.MnuNewConfigFile_Click(Nothing, EventArgs.Empty)
                   Assert.Equal("", UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text)
                   ' Reading back from the device must refill the cleared screen from the stub's
                   ' saved memory and messages. The form must stay visible afterwards.
                   frm.MnuReadTransFile_Click(Nothing, EventArgs.Empty)
                   Assert.True(frm.Visible)
                   Assert.Equal("0312345678", UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text)
                   Assert.True(UI.Ctl(Of CheckBox)(frm, "chkIN3_1").Checked)
                   Assert.Equal("東京都千代田区", frm.txtSyozaiti.Text)
                   UI.ClickTab(frm, 4)
                   ' Both texts carry 150, the first field of the stub's default VER line, shown
                   ' on the second label as 1.50.
                   Assert.Equal("通報装置のソフトウェアバージョン：150", frm.lblWL21Ver.Text)
                   Assert.Equal("本体バージョン 1.50", frm.lblVersion.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TransferRefusesWithoutNumberOrPortAndReportsASilentDevice()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   ' With no telephone number the send stops with G_NOTELNO_MESS before a port is
                   ' checked.
                   frm.MnuSendData_Click(Nothing, EventArgs.Empty)
                   Assert.Equal({G_NOTELNO_MESS}, UI.Messages.ToArray())

                   UI.ClickTab(frm, 1)
                   UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text = "0312345678"
                   UI.Tick(UI.Ctl(Of CheckBox)(frm, "chkIN1_1"))
                   ' Messages is cleared before each command, so each assertion sees only that
                   ' command's messages.
                   UI.Messages.Clear()
                   frm.MnuSendData_Click(Nothing, EventArgs.Empty)
                   ' A number is now set but no port has been chosen, so the send stops with
                   ' G_NOCOMNO_MESS.
                   Assert.Equal({G_NOCOMNO_MESS}, UI.Messages.ToArray())

                   ChoosePort(frm, Environment.GetEnvironmentVariable("WL21MM_TEST_SILENT_PORT"))
                   UI.Messages.Clear()
                   frm.MnuReadTransFile_Click(Nothing, EventArgs.Empty)
                   ' Nothing answers on the silent port, so the read reports G_TUUSINFRR_MESS.
                   Assert.Equal({G_TUUSINFRR_MESS}, UI.Messages.ToArray())
                   ' The failed read must leave the screen's settings untouched.
                   Assert.Equal("0312345678", UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text)
               End Sub)
    End Sub
End Class
