Option Strict Off
Option Explicit On

''' <summary>Editing on the tabs: what the boxes write, enable and show.</summary>
Public Class EditTests
    ''' <summary>
    ''' The ten boxes of row 1: inputs 1 to 8 plus chkZenOrTei_1 and chkTeihuku_1. Entering number 1
    ''' must enable exactly these while row 2 stays disabled.
    ''' </summary>
    Private Shared ReadOnly M_strRow1() As String = {"chkIN1_1", "chkIN2_1", "chkIN3_1", "chkIN4_1", "chkIN5_1", "chkIN6_1", "chkIN7_1", "chkIN8_1", "chkZenOrTei_1", "chkTeihuku_1"}
    ''' <summary>
    ''' The background expected for rejected text, pink RGB(255,192,192). RGB gives an OLE colour,
    ''' so FromOle turns it into a Drawing.Color.
    ''' </summary>
    Private Shared ReadOnly M_clrFailed As Drawing.Color = Drawing.ColorTranslator.FromOle(RGB(255, 192, 192))

    <Fact>
    Public Sub NumberEnablesItsTenChecksAndTicksWriteTheSettings()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   UI.ClickTab(frm, 1)
                   Dim txtTel = UI.Ctl(Of TextBox)(frm, "_txtTelNum_1")
                   Assert.All(M_strRow1, Sub(n) Assert.False(UI.Ctl(Of CheckBox)(frm, n).Enabled))
                   txtTel.Text = "0312345678"
                   Assert.All(M_strRow1, Sub(n) Assert.True(UI.Ctl(Of CheckBox)(frm, n).Enabled))
                   Assert.False(UI.Ctl(Of CheckBox)(frm, "chkIN1_2").Enabled)
                   UI.Tick(UI.Ctl(Of CheckBox)(frm, "chkIN1_1"))
                   Assert.True(udtWL21MMNowCfg.blnIN1(1))
                   Assert.False(udtWL21MMNowCfg.blnIN1(2))

                   ' Clearing the number must untick, disable and clear the setting written by the
                   ' tick, not only disable the box.
                   txtTel.Text = ""
                   Assert.False(udtWL21MMNowCfg.blnIN1(1))
                   Assert.False(UI.Ctl(Of CheckBox)(frm, "chkIN1_1").Checked)
                   Assert.False(UI.Ctl(Of CheckBox)(frm, "chkIN1_1").Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongTextIsShownInTheBoxAndCountsTurnRedPastTheLimit()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   UI.ClickTab(frm, 1)
                   Dim txtTel = UI.Ctl(Of TextBox)(frm, "_txtTelNum_1")
                   ' A letter is rejected in a telephone number. Digits with *, # and comma, as in
                   ' "03*1#,2", are accepted and restore the window colour.
                   txtTel.Text = "03A1"
                   Assert.Equal(M_clrFailed, txtTel.BackColor)
                   txtTel.Text = "03*1#,2"
                   Assert.Equal(Drawing.SystemColors.Window, txtTel.BackColor)
                   ' A 25-digit head number is marked as wrong.
                   frm.txtTelHead.Text = "1234567890123456789012345"
                   Assert.Equal(M_clrFailed, frm.txtTelHead.BackColor)

                   UI.ClickTab(frm, 3)
                   ' The counter counts characters, not bytes: 25 full-width "あ" show "25" in
                   ' normal text colour, though they take 50 bytes in Shift_JIS.
                   frm.txtSyozaiti.Text = New String("あ"c, 25)
                   Assert.Equal("25", UI.Ctl(Of Label)(frm, "lblNoSyozaiti").Text)
                   Assert.Equal(Drawing.SystemColors.ControlText, UI.Ctl(Of Label)(frm, "lblNoSyozaiti").ForeColor)
                   ' At 26 characters the counter turns red, yet the whole text is still written
                   ' to strSyozaiti.
                   frm.txtSyozaiti.Text = New String("あ"c, 26)
                   Assert.Equal(Drawing.ColorTranslator.FromOle(RGB(255, 0, 0)), UI.Ctl(Of Label)(frm, "lblNoSyozaiti").ForeColor)
                   Assert.Equal(New String("あ"c, 26), udtWL21MMNowCfg.strSyozaiti)
                   ' Half-width Latin letters and half-width kana are rejected in the message
                   ' boxes, while the same letters in full width pass.
                   frm.txtHassei.Text = "警報ABC"
                   Assert.Equal(M_clrFailed, frm.txtHassei.BackColor)
                   frm.txtHassei.Text = "警報ＡＢＣ"
                   Assert.Equal(Drawing.SystemColors.Window, frm.txtHassei.BackColor)
                   frm.txtKaijo.Text = "解除ｶﾅ"
                   Assert.Equal(M_clrFailed, frm.txtKaijo.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub GeneralTabWritesDayHourModesInputTypesAndDelays()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   ' The day index is stored as is, so index 28 gives 28 and index 0 gives 0.
                   frm.cmbTeikiDay.SelectedIndex = 28
                   Assert.Equal(28S, udtWL21MMNowCfg.intSiteibi)
                   frm.cmbTeikiDay.SelectedIndex = 0
                   Assert.Equal(0S, udtWL21MMNowCfg.intSiteibi)
                   ' The time is stored as index minus one, so index 1 gives 0 and index 0 gives
                   ' -1.
                   frm.cmbTeikiTime.SelectedIndex = 1
                   Assert.Equal(0S, udtWL21MMNowCfg.intSiteiji)
                   frm.cmbTeikiTime.SelectedIndex = 0
                   Assert.Equal(-1S, udtWL21MMNowCfg.intSiteiji)

                   ' The three auto-answer buttons write 0, 1 and 2. txtJidouNo6 is open only
                   ' while the first one (rdbJidouSitei) is chosen.
                   frm.rdbJidouSitei.Checked = True
                   Assert.Equal(0S, udtWL21MMNowCfg.intJidouTyakusin)
                   Assert.True(frm.txtJidouNo6.Enabled)
                   frm.rdbJidou1min.Checked = True
                   Assert.Equal(1S, udtWL21MMNowCfg.intJidouTyakusin)
                   Assert.False(frm.txtJidouNo6.Enabled)
                   frm.rdbJidouAny.Checked = True
                   Assert.Equal(2S, udtWL21MMNowCfg.intJidouTyakusin)

                   ' Each tick of chkInAB8 flips intSettenType(8) between 1 and 0.
                   UI.Tick(frm.chkInAB8)
                   Assert.Equal(1S, udtWL21MMNowCfg.intSettenType(8))
                   UI.Tick(frm.chkInAB8)
                   Assert.Equal(0S, udtWL21MMNowCfg.intSettenType(8))
                   ' The up-down values are copied unchanged into the delay settings.
                   frm.nudIN8.Value = 1500
                   Assert.Equal(1500, udtWL21MMNowCfg.lngChatTime(8))
                   frm.nudITeiFuku.Value = 3000
                   Assert.Equal(3000, udtWL21MMNowCfg.lngPowerCutTime)
               End Sub)
    End Sub

    <Fact>
    Public Sub PeriodicTimeIsOpenOnlyForAnSmsNumberWithPeriodicReport()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   UI.ClickTab(frm, 2)
                   ' An SMS number alone must not open the periodic day list.
                   frm.txtTelNumSMS2.Text = "09012345678"
                   UI.ClickTab(frm, 0)
                   Assert.False(frm.cmbTeikiDay.Enabled)
                   UI.ClickTab(frm, 2)
                   ' Ticking periodic report for that number sets blnTeikiSMS(2) and opens the
                   ' day, time and shkSMSKobetu controls on tab 0.
                   UI.Tick(UI.Ctl(Of CheckBox)(frm, "chkTeikiSMS_2"))
                   Assert.True(udtWL21MMNowCfg.blnTeikiSMS(2))
                   UI.ClickTab(frm, 0)
                   Assert.True(frm.cmbTeikiDay.Enabled)
                   Assert.True(frm.cmbTeikiTime.Enabled)
                   Assert.True(frm.shkSMSKobetu.Enabled)

                   UI.ClickTab(frm, 2)
                   ' Clearing the number also clears its periodic tick, which closes the day list
                   ' again.
                   frm.txtTelNumSMS2.Text = ""
                   Assert.False(udtWL21MMNowCfg.blnTeikiSMS(2))
                   UI.ClickTab(frm, 0)
                   Assert.False(frm.cmbTeikiDay.Enabled)
               End Sub)
    End Sub
End Class
