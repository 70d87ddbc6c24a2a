Option Strict Off
Option Explicit On

''' <summary>New, open, save as, overwrite with backup.ini, and the save question on exit.</summary>
Public Class FileTests
    ''' <summary>
    ''' Each call yields a new name in the temp folder, built from a fresh GUID without hyphens, so
    ''' no test reads a file left by another test or an earlier run.
    ''' </summary>
    Private Shared Function NewIniPath() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "wl21mm_" & Guid.NewGuid().ToString("N") & ".INI")
    End Function

    ''' <summary>
    ''' Reads with code page 932 (Shift_JIS), the encoding the model-refusal test writes its file
    ''' in; another encoding would garble the Japanese keys the assertions search for.
    ''' </summary>
    Private Shared Function IniText(ByVal strPath As String) As String
        Return IO.File.ReadAllText(strPath, Text.Encoding.GetEncoding(932))
    End Function

    <Fact>
    Public Sub SaveAsNewAndOpenBringEveryKindOfFieldBack()
        ' Sets at least one field of each kind (text, check box, combo, numeric, radio) on all
        ' four editing tabs, saves, resets with New, then opens the file to check every value
        ' returns.
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   Dim strPath = NewIniPath()
                   ' Selecting the tab first and raising its click lets any per-tab handling run
                   ' before that tab's controls are edited.
                   UI.ClickTab(frm, 1)
                   UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text = "0312345678"
                   ' Tick goes through OnClick because Mono raises CheckStateChanged only on a
                   ' click, so setting Checked directly might go unseen by the program.
                   UI.Tick(UI.Ctl(Of CheckBox)(frm, "chkIN2_1"))
                   UI.Tick(UI.Ctl(Of CheckBox)(frm, "chkZenOrTei_1"))
                   UI.ClickTab(frm, 2)
                   frm.txtTelNumSMS1.Text = "09011112222"
                   UI.Tick(UI.Ctl(Of CheckBox)(frm, "chkINSMS4_1"))
                   UI.Tick(UI.Ctl(Of CheckBox)(frm, "chkTeikiSMS_1"))
                   UI.ClickTab(frm, 0)
                   ' Index 15 is written to the file as 定期通報指定日=15, as the assertion after saving
                   ' checks.
                   frm.cmbTeikiDay.SelectedIndex = 15
                   frm.cmbTeikiTime.SelectedIndex = 9
                   frm.nudIN3.Value = 1000
                   UI.Tick(frm.chkInAB5)
                   frm.rdbJidouSitei.Checked = True
                   frm.txtJidouNo2.Text = "0451234567"
                   UI.Tick(frm.shkSMSKobetu)
                   frm.rdbTuujouKobetu.Checked = True
                   UI.ClickTab(frm, 3)
                   UI.Ctl(Of TextBox)(frm, "_txtMessage_3").Text = "正面玄関"
                   frm.txtHassei.Text = "★発報"

                   ' The answer must be registered before the menu opens the dialog; the UI timer
                   ' then types the path, presses Save and removes the handler, so it answers only
                   ' this dialog.
                   UI.AnswerFileDialog(strPath)
                   frm.MnuMakeConfigFile_Click(Nothing, EventArgs.Empty)
                   Dim strIni = IniText(strPath)
                   Assert.Contains("電話番号1=0312345678", strIni)
                   Assert.Contains("接点メッセージ3=正面玄関", strIni)
                   Assert.Contains("定期通報指定日=15", strIni)
                   ' Saving makes this path the edited file, which Overwrite later writes to
                   ' without a dialog.
                   Assert.Equal(strPath, G_strEditFileName)

                   ' The settings were just saved, so New is expected to clear the screen without
                   ' asking to save.
                   frm.MnuNewConfigFile_Click(Nothing, EventArgs.Empty)
                   Assert.Empty(UI.Messages)
                   Assert.Equal("", UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text)
                   Assert.False(UI.Ctl(Of CheckBox)(frm, "chkIN2_1").Checked)
                   ' New restores the defaults rather than blanks: the message text 入力３, 200 in
                   ' nudIN3 and the no-automatic radio button.
                   Assert.Equal("入力３", UI.Ctl(Of TextBox)(frm, "_txtMessage_3").Text)
                   Assert.Equal(200D, frm.nudIN3.Value)
                   Assert.True(frm.rdbNoJidou.Checked)

                   UI.AnswerFileDialog(strPath)
                   frm.MnuOpenConfigFile_Click(Nothing, EventArgs.Empty)
                   Assert.Equal("0312345678", UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text)
                   Assert.True(UI.Ctl(Of CheckBox)(frm, "chkIN2_1").Checked)
                   Assert.True(UI.Ctl(Of CheckBox)(frm, "chkZenOrTei_1").Checked)
                   Assert.Equal("09011112222", frm.txtTelNumSMS1.Text)
                   Assert.True(UI.Ctl(Of CheckBox)(frm, "chkINSMS4_1").Checked)
                   Assert.True(UI.Ctl(Of CheckBox)(frm, "chkTeikiSMS_1").Checked)
                   Assert.Equal(15, frm.cmbTeikiDay.SelectedIndex)
                   Assert.Equal(9, frm.cmbTeikiTime.SelectedIndex)
                   Assert.Equal(1000D, frm.nudIN3.Value)
                   Assert.True(frm.chkInAB5.Checked)
                   Assert.True(frm.rdbJidouSitei.Checked)
                   Assert.Equal("0451234567", frm.txtJidouNo2.Text)
                   Assert.True(frm.shkSMSKobetu.Checked)
                   Assert.True(frm.rdbTuujouKobetu.Checked)
                   Assert.Equal("正面玄関", UI.Ctl(Of TextBox)(frm, "_txtMessage_3").Text)
                   Assert.Equal("★発報", frm.txtHassei.Text)
                   ' False means the screen matches the loaded settings, so there is no pending
                   ' change.
                   Assert.False(UpdateWlCfg())
               End Sub)
    End Sub

    <Fact>
    Public Sub OverwriteCopiesTheFormerFileToBackup()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   Dim strPath = NewIniPath()
                   ' backup.ini sits in the application directory, which StartTests shows is the
                   ' test assembly's folder.
                   Dim strBackup = IO.Path.Combine(Global.WL21MM.My.MyProject.Application.Info.DirectoryPath, "backup.ini")
                   UI.ClickTab(frm, 1)
                   UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text = "0311111111"
                   UI.AnswerFileDialog(strPath)
                   frm.MnuMakeConfigFile_Click(Nothing, EventArgs.Empty)
                   ' Keeps the first saved text to compare with the backup after overwriting.
                   Dim strFormer = IniText(strPath)

                   UI.Ctl(Of TextBox)(frm, "_txtTelNum_1").Text = "0322222222"
                   ' No dialog is answered here; Overwrite reuses the path saved above.
                   frm.MnuOverwriteFile_Click(Nothing, EventArgs.Empty)
                   Assert.Equal(strFormer, IniText(strBackup))
                   Assert.Contains("電話番号1=0322222222", IniText(strPath))
                   Assert.False(UpdateWlCfg())
               End Sub)
    End Sub

    <Fact>
    Public Sub FileOfAnotherModelIsRefusedAndTheScreenKept()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   Dim strPath = NewIniPath()
                   ' A file whose model value is 3 must be refused as not a WL21MM settings file.
                   IO.File.WriteAllText(strPath, "[設定]" & vbCrLf & "White Lock の機種=3" & vbCrLf & "電話番号1=0399999999" & vbCrLf, Text.Encoding.GetEncoding(932))
                   UI.ClickTab(frm, 3)
                   frm.txtSyozaiti.Text = "本社"
                   ' The edit of txtSyozaiti is a pending change, so opening first asks to save;
                   ' No skips saving and goes on to the dialog.
                   UI.MsgBoxAnswer = DialogResult.No
                   UI.AnswerFileDialog(strPath)
                   frm.MnuOpenConfigFile_Click(Nothing, EventArgs.Empty)
                   ' Expected in order: the save question, the refusal, and the failure notice
                   ' with the path in front.
                   Assert.Equal({"設定内容の変更があります。" & vbNewLine & "現在の設定を保存しますか？", "WL21MM の設定ファイルではありません。", strPath & "は開けませんでした"}, UI.Messages.ToArray())
                   ' The refused file's phone number is not loaded, the pending edit stays in the
                   ' settings and on screen, and no file becomes the edited one.
                   Assert.Equal("", udtWL21MMNowCfg.strTelNumb(1))
                   Assert.Equal("本社", udtWL21MMNowCfg.strSyozaiti)
                   Assert.Equal("本社", frm.txtSyozaiti.Text)
                   Assert.Equal("", G_strEditFileName)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksToSaveAChangeAndCancelKeepsTheWindow()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   ' With nothing changed, exit asks nothing; the form may be disposed or only
                   ' hidden, so either state passes.
                   frm.mnuEndOfApp.PerformClick()
                   Assert.Empty(UI.Messages)
                   Assert.True(frm.IsDisposed Or Not frm.Visible)

                   frm = UI.StartApp()
                   UI.ClickTab(frm, 2)
                   frm.txtTelNumSMS2.Text = "09033334444"
                   ' True reports the new SMS number as a change, which makes exit ask.
                   Assert.True(UpdateWlCfg())
                   ' Cancel on the save question must stop the exit and keep the window.
                   UI.MsgBoxAnswer = DialogResult.Cancel
                   frm.mnuEndOfApp.PerformClick()
                   Assert.Equal({"設定内容の変更があります。" & vbNewLine & "現在の設定を保存しますか？"}, UI.Messages.ToArray())
                   Assert.True(frm.Visible)

                   UI.MsgBoxAnswer = DialogResult.No
                   ' Closing the window directly asks the same question again; with No it closes
                   ' without saving, giving the second message.
                   frm.Close()
                   Assert.Equal(2, UI.Messages.Count)
                   Assert.False(frm.Visible)
               End Sub)
    End Sub
End Class
