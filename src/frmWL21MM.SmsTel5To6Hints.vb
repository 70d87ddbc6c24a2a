' Shows explanatory tooltips over disabled check boxes and radio buttons on the frmWL21MM form,
' because the form tests the pointer position itself instead of relying on the control's own
' hover. Each MouseMove handler works out where each control sits in form client coordinates. It
' compares that rectangle with the cursor and shows a tooltip the first time the pointer enters a
' disabled control, using a per-control flag to keep it from being shown again. Ten ToolTip
' objects, ToolTip2 to ToolTip11, are each tied to one row position and shared by both SMS
' recipient groups. ToolTip2 and ToolTip3 are also used for the two GroupBox3 radio buttons.
' MouseLeave handlers hide the tips and clear the flags so a later visit shows the tip again.
Option Strict On

Partial Friend Class frmWL21MM
    Inherits System.Windows.Forms.Form

#Region "変数宣言"

#End Region

    'chkINSMS1～8,chkTeikiSMS,chkTeihukuSMSの変数を配列で定義する

    Private Sub GpbSMSTel5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel5.MouseMove
        'chkINSMS1～8,chkTeikiSMS,chkTeihukuSMSのX座標・Y座標を定義する
        Dim intChkXIn1 As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkINSMS1(4).Location.X
        ' Each box's position on the form is built by adding the group's location, the pnlSMS
        ' location and the box's own location. For example, a group at (10, 200), a panel at (5,
        ' 40) and a box at (20, 30) give (35, 270). Index 4 of every chk array is the box inside
        ' gpbSMSTel5, which the messages below call recipient 5.
        Dim intChkYIn1 As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkINSMS1(4).Location.Y
        ' Rows 2 to 8 repeat the same sum for their own arrays, so each row keeps an independent
        ' rectangle.
        Dim intChkXIn2 As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkINSMS2(4).Location.X
        Dim intChkYIn2 As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkINSMS2(4).Location.Y
        Dim intChkXIn3 As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkINSMS3(4).Location.X
        Dim intChkYIn3 As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkINSMS3(4).Location.Y
        Dim intChkXIn4 As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkINSMS4(4).Location.X
        Dim intChkYIn4 As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkINSMS4(4).Location.Y
        Dim intChkXIn5 As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkINSMS5(4).Location.X
        Dim intChkYIn5 As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkINSMS5(4).Location.Y
        Dim intChkXIn6 As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkINSMS6(4).Location.X
        Dim intChkYIn6 As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkINSMS6(4).Location.Y
        Dim intChkXIn7 As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkINSMS7(4).Location.X
        Dim intChkYIn7 As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkINSMS7(4).Location.Y
        Dim intChkXIn8 As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkINSMS8(4).Location.X
        Dim intChkYIn8 As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkINSMS8(4).Location.Y

        ' The periodic-report box of this group gets its corner in the same way as the input rows.
        Dim intChkXTeiki As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkTeikiSMS(4).Location.X
        Dim intChkYTeiki As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkTeikiSMS(4).Location.Y

        ' The power-failure/restoration box of this group gets its corner in the same way as the
        ' input rows.
        Dim intChkXTeihuku As Integer = gpbSMSTel5.Location.X + pnlSMS.Location.X + chkTeihukuSMS(4).Location.X
        Dim intChkYTeihuku As Integer = gpbSMSTel5.Location.Y + pnlSMS.Location.Y + chkTeihukuSMS(4).Location.Y

        ' PointToClient converts the screen cursor position into the form's client coordinates,
        ' which is the same space as the sums above. e.Location is not used because it is relative
        ' to the group box and could not be compared directly with those sums.
        Dim intCusorX As Integer = Me.PointToClient(Cursor.Position).X
        Dim intCusorY As Integer = Me.PointToClient(Cursor.Position).Y

        'マウスポインタがchkINSMS1の上にのったときの処理
        If chkINSMS1(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' The strict comparisons leave the edge pixels out. With the corner at (35, 270) and a
            ' box 60 by 16, the tip shows only for X from 36 to 94 and Y from 271 to 285. While
            ' the box is enabled, none of this runs, and both its tooltip and its flag are left
            ' alone.
            If intCusorX > intChkXIn1 And intCusorX < intChkXIn1 + chkINSMS1(4).Size.Width And _
                intCusorY > intChkYIn1 And intCusorY < intChkYIn1 + chkINSMS1(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                ' The flag stops the tooltip from being shown again on every mouse move while the
                ' pointer stays on the box. It is cleared when the pointer moves off this box or
                ' leaves the group.
                If chkINSMS1In(4) = False Then                                       'フラグが"False"の場合

                    ' Active is switched back on first because the Else branch turns it off, and
                    ' an inactive ToolTip displays nothing even when Show is called.
                    ToolTip2.Active = True
                    ' The message says the box works once recipient 5's SMS number is set, and
                    ' that checked inputs are monitored and reported. It is placed at the box's
                    ' left edge, 50 pixels below its top, in form coordinates, and stays for
                    ' intTtpTime.
                    ToolTip2.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn1, intChkYIn1 + 50, intTtpTime)
                    chkINSMS1In(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ' This runs on every move over the group while this box is disabled and the
                ' pointer is off it. Moving from row 1's box to row 2's box therefore hides
                ' ToolTip2 and re-arms this flag, while row 2 shows its own ToolTip3.
                ToolTip2.RemoveAll()
                ' ToolTip2 is shared with the recipient 6 row 1 box and with GroupBox3's
                ' rdbTuujouKobetu, so this call also hides any tip one of those had shown.
                ToolTip2.Active = False                                             '表示されていたら消す
                chkINSMS1In(4) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS2の上にのったときの処理
        If chkINSMS2(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Row 2 follows the same pattern with ToolTip3 and the chkINSMS2In flag. Because each
            ' row has its own ToolTip, hiding one row's tip does not hide another's.
            If intCusorX > intChkXIn2 And intCusorX < intChkXIn2 + chkINSMS2(4).Size.Width And _
                intCusorY > intChkYIn2 And intCusorY < intChkYIn2 + chkINSMS2(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS2In(4) = False Then                                       'フラグが"False"の場合

                    ' As in row 1, Active must be true again before Show can display anything.
                    ToolTip3.Active = True
                    ToolTip3.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn2, intChkYIn2 + 50, intTtpTime)
                    chkINSMS2In(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ' ToolTip3 is also used by rdbTuuhouAll in GroupBox3, so that tip is cleared here
                ' too.
                ToolTip3.RemoveAll()
                ToolTip3.Active = False                                             '表示されていたら消す
                chkINSMS2In(4) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS3の上にのったときの処理
        If chkINSMS3(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Row 3 uses ToolTip4. The ToolTip number is always the row number plus one for the
            ' eight input rows.
            If intCusorX > intChkXIn3 And intCusorX < intChkXIn3 + chkINSMS3(4).Size.Width And _
                intCusorY > intChkYIn3 And intCusorY < intChkYIn3 + chkINSMS3(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS3In(4) = False Then                                       'フラグが"False"の場合

                    ToolTip4.Active = True
                    ToolTip4.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn3, intChkYIn3 + 50, intTtpTime)
                    chkINSMS3In(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip4.RemoveAll()
                ToolTip4.Active = False                                             '表示されていたら消す
                chkINSMS3In(4) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS4の上にのったときの処理
        If chkINSMS4(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Row 4 uses ToolTip5, with the same rectangle test and one-shot flag.
            If intCusorX > intChkXIn4 And intCusorX < intChkXIn4 + chkINSMS4(4).Size.Width And _
                intCusorY > intChkYIn4 And intCusorY < intChkYIn4 + chkINSMS4(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS4In(4) = False Then                                       'フラグが"False"の場合

                    ToolTip5.Active = True
                    ToolTip5.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn4, intChkYIn4 + 50, intTtpTime)
                    chkINSMS4In(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip5.RemoveAll()
                ToolTip5.Active = False                                             '表示されていたら消す
                chkINSMS4In(4) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS5の上にのったときの処理
        If chkINSMS5(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Row 5 uses ToolTip6.
            If intCusorX > intChkXIn5 And intCusorX < intChkXIn5 + chkINSMS5(4).Size.Width And _
                intCusorY > intChkYIn5 And intCusorY < intChkYIn5 + chkINSMS5(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS5In(4) = False Then                                       'フラグが"False"の場合

                    ToolTip6.Active = True
                    ToolTip6.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn5, intChkYIn5 + 50, intTtpTime)
                    chkINSMS5In(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip6.RemoveAll()
                ToolTip6.Active = False                                             '表示されていたら消す
                chkINSMS5In(4) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS6の上にのったときの処理
        If chkINSMS6(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Row 6 uses ToolTip7.
            If intCusorX > intChkXIn6 And intCusorX < intChkXIn6 + chkINSMS6(4).Size.Width And _
                intCusorY > intChkYIn6 And intCusorY < intChkYIn6 + chkINSMS6(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS6In(4) = False Then                                       'フラグが"False"の場合

                    ToolTip7.Active = True
                    ToolTip7.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn6, intChkYIn6 + 50, intTtpTime)
                    chkINSMS6In(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip7.RemoveAll()
                ToolTip7.Active = False                                             '表示されていたら消す
                chkINSMS6In(4) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS7の上にのったときの処理
        If chkINSMS7(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Row 7 uses ToolTip8.
            If intCusorX > intChkXIn7 And intCusorX < intChkXIn7 + chkINSMS7(4).Size.Width And _
                intCusorY > intChkYIn7 And intCusorY < intChkYIn7 + chkINSMS7(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS7In(4) = False Then                                       'フラグが"False"の場合

                    ToolTip8.Active = True
                    ToolTip8.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn7, intChkYIn7 + 50, intTtpTime)
                    chkINSMS7In(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip8.RemoveAll()
                ToolTip8.Active = False                                             '表示されていたら消す
                chkINSMS7In(4) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS8の上にのったときの処理
        If chkINSMS8(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Row 8 uses ToolTip9, the last of the input rows.
            If intCusorX > intChkXIn8 And intCusorX < intChkXIn8 + chkINSMS8(4).Size.Width And _
                intCusorY > intChkYIn8 And intCusorY < intChkYIn8 + chkINSMS8(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS8In(4) = False Then                                       'フラグが"False"の場合

                    ToolTip9.Active = True
                    ToolTip9.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn8, intChkYIn8 + 50, intTtpTime)
                    chkINSMS8In(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip9.RemoveAll()
                ToolTip9.Active = False                                             '表示されていたら消す
                chkINSMS8In(4) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkTeikiSMSの上にのったときの処理
        If chkTeikiSMS(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' The periodic-report box uses ToolTip10 and its own flag array. Only the second line
            ' of the message differs, asking the user to check it for periodic reporting.
            If intCusorX > intChkXTeiki And intCusorX < intChkXTeiki + chkTeikiSMS(4).Size.Width And _
                intCusorY > intChkYTeiki And intCusorY < intChkYTeiki + chkTeikiSMS(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkTeikiSMSIn(4) = False Then                                       'フラグが"False"の場合

                    ToolTip10.Active = True
                    ' Same placement rule as the input rows: the box's left edge, 50 pixels below
                    ' its top.
                    ToolTip10.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "定期通報する場合はチェックしてください。", Me, intChkXTeiki, intChkYTeiki + 50, intTtpTime)
                    chkTeikiSMSIn(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip10.RemoveAll()
                ToolTip10.Active = False                                             '表示されていたら消す
                chkTeikiSMSIn(4) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkTeihukuSMSの上にのったときの処理
        If chkTeihukuSMS(4).Enabled = False Then                                             'チェックボックスが無効の場合
            ' The power-failure/restoration box uses ToolTip11. Its message asks the user to check
            ' it to report on power loss and recovery.
            If intCusorX > intChkXTeihuku And intCusorX < intChkXTeihuku + chkTeihukuSMS(4).Size.Width And _
                intCusorY > intChkYTeihuku And intCusorY < intChkYTeihuku + chkTeihukuSMS(4).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                ' The flag array is chkTeihukuSMSIN, with upper-case IN, and it is indexed the
                ' same way as the other flag arrays.
                If chkTeihukuSMSIN(4) = False Then                                       'フラグが"False"の場合

                    ToolTip11.Active = True
                    ToolTip11.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "停電復電時に通報する場合はチェックしてください。", Me, intChkXTeihuku, intChkYTeihuku + 50, intTtpTime)
                    chkTeihukuSMSIN(4) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip11.RemoveAll()
                ToolTip11.Active = False                                             '表示されていたら消す
                chkTeihukuSMSIN(4) = False                                              'フラグを"False"にする
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides every SMS row tooltip when the pointer leaves gpbSMSTel6. The same ToolTip objects
    ''' serve the gpbSMSTel5 rows, so a tip shown for recipient 5 is hidden here as well. This
    ''' group's flags are cleared, so the tip shows again when the pointer comes back onto a box.
    ''' </summary>
    Private Sub GpbSMSTel6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gpbSMSTel6.MouseLeave
        ToolTip2.RemoveAll()
        ToolTip2.Active = False                                             '表示されていたら消す
        ToolTip3.RemoveAll()
        ToolTip3.Active = False                                             '表示されていたら消す
        ToolTip4.RemoveAll()
        ToolTip4.Active = False                                             '表示されていたら消す
        ToolTip5.RemoveAll()
        ToolTip5.Active = False                                             '表示されていたら消す
        ToolTip6.RemoveAll()
        ToolTip6.Active = False                                             '表示されていたら消す
        ToolTip7.RemoveAll()
        ToolTip7.Active = False                                             '表示されていたら消す
        ToolTip8.RemoveAll()
        ToolTip8.Active = False                                             '表示されていたら消す
        ToolTip9.RemoveAll()
        ToolTip9.Active = False                                             '表示されていたら消す
        ToolTip10.RemoveAll()
        ToolTip10.Active = False                                             '表示されていたら消す
        ToolTip11.RemoveAll()
        ToolTip11.Active = False                                             '表示されていたら消す
        ' Only index 5 of each flag array is reset here. The index 4 flags belong to the
        ' gpbSMSTel5 boxes and keep whatever value they had.
        chkINSMS1In(5) = False
        chkINSMS2In(5) = False
        chkINSMS3In(5) = False
        chkINSMS4In(5) = False
        chkINSMS5In(5) = False
        chkINSMS6In(5) = False
        chkINSMS7In(5) = False
        chkINSMS8In(5) = False
        chkTeikiSMSIn(5) = False
        chkTeihukuSMSIN(5) = False
    End Sub

    ''' <summary>
    ''' Mirrors the gpbSMSTel5 handler for the boxes at index 5, inside gpbSMSTel6. Each row reuses
    ''' the same ToolTip object as recipient 5, so only one tip per row position can be visible at a
    ''' time.
    ''' </summary>
    Private Sub GpbSMSTel6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel6.MouseMove
        'chkINSMS1～8,chkTeikiSMS,chkTeihukuSMSのX座標・Y座標を定義する
        Dim intChkXIn1 As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS1(5).Location.X
        ' Uses the same three-part sum as group 5, but with gpbSMSTel6's location, so both groups
        ' must sit directly in pnlSMS for these coordinates to line up with the cursor.
        Dim intChkYIn1 As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS1(5).Location.Y
        Dim intChkXIn2 As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS2(5).Location.X
        Dim intChkYIn2 As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS2(5).Location.Y
        Dim intChkXIn3 As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS3(5).Location.X
        Dim intChkYIn3 As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS3(5).Location.Y
        Dim intChkXIn4 As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS4(5).Location.X
        Dim intChkYIn4 As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS4(5).Location.Y
        Dim intChkXIn5 As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS5(5).Location.X
        Dim intChkYIn5 As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS5(5).Location.Y
        Dim intChkXIn6 As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS6(5).Location.X
        Dim intChkYIn6 As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS6(5).Location.Y
        Dim intChkXIn7 As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS7(5).Location.X
        Dim intChkYIn7 As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS7(5).Location.Y
        Dim intChkXIn8 As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS8(5).Location.X
        Dim intChkYIn8 As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS8(5).Location.Y

        Dim intChkXTeiki As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkTeikiSMS(5).Location.X
        Dim intChkYTeiki As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkTeikiSMS(5).Location.Y

        Dim intChkXTeihuku As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkTeihukuSMS(5).Location.X
        Dim intChkYTeihuku As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkTeihukuSMS(5).Location.Y

        ' The cursor is again taken in form client coordinates, so it matches the sums above.
        Dim intCusorX As Integer = Me.PointToClient(Cursor.Position).X
        Dim intCusorY As Integer = Me.PointToClient(Cursor.Position).Y


        'マウスポインタがchkINSMS1の上にのったときの処理
        If chkINSMS1(5).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Same strict rectangle test as in group 5. An enabled box skips both the show and the
            ' hide steps.
            If intCusorX > intChkXIn1 And intCusorX < intChkXIn1 + chkINSMS1(5).Size.Width And _
                intCusorY > intChkYIn1 And intCusorY < intChkYIn1 + chkINSMS1(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS1In(5) = False Then                                       'フラグが"False"の場合

                    ' Reactivates the shared ToolTip2, which the group 5 handler, the MouseLeave
                    ' handlers or GroupBox3 may have turned off.
                    ToolTip2.Active = True
                    ' The text is the same as in group 5 but names recipient 6.
                    ToolTip2.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn1, intChkYIn1 + 50, intTtpTime)
                    chkINSMS1In(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ' While the pointer is off this disabled box, any tip on ToolTip2 is hidden,
                ' including one shown for group 5 or GroupBox3, and this group's flag is re-armed.
                ToolTip2.RemoveAll()
                ToolTip2.Active = False                                             '表示されていたら消す
                chkINSMS1In(5) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS2の上にのったときの処理
        If chkINSMS2(5).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Row 2 at index 5, with ToolTip3 and chkINSMS2In(5).
            If intCusorX > intChkXIn2 And intCusorX < intChkXIn2 + chkINSMS2(5).Size.Width And _
                intCusorY > intChkYIn2 And intCusorY < intChkYIn2 + chkINSMS2(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS2In(5) = False Then                                       'フラグが"False"の場合

                    ToolTip3.Active = True
                    ToolTip3.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn2, intChkYIn2 + 50, intTtpTime)
                    chkINSMS2In(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip3.RemoveAll()
                ToolTip3.Active = False                                             '表示されていたら消す
                chkINSMS2In(5) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS3の上にのったときの処理
        If chkINSMS3(5).Enabled = False Then                                             'チェックボックスが無効の場合
            ' Rows 3 to 8 follow with ToolTip4 to ToolTip9, one ToolTip per row exactly as in
            ' group 5.
            If intCusorX > intChkXIn3 And intCusorX < intChkXIn3 + chkINSMS3(5).Size.Width And _
                intCusorY > intChkYIn3 And intCusorY < intChkYIn3 + chkINSMS3(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS3In(5) = False Then                                       'フラグが"False"の場合

                    ToolTip4.Active = True
                    ToolTip4.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn3, intChkYIn3 + 50, intTtpTime)
                    chkINSMS3In(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip4.RemoveAll()
                ToolTip4.Active = False                                             '表示されていたら消す
                chkINSMS3In(5) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS4の上にのったときの処理
        If chkINSMS4(5).Enabled = False Then                                             'チェックボックスが無効の場合
            If intCusorX > intChkXIn4 And intCusorX < intChkXIn4 + chkINSMS4(5).Size.Width And _
                intCusorY > intChkYIn4 And intCusorY < intChkYIn4 + chkINSMS4(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS4In(5) = False Then                                       'フラグが"False"の場合

                    ToolTip5.Active = True
                    ToolTip5.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn4, intChkYIn4 + 50, intTtpTime)
                    chkINSMS4In(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip5.RemoveAll()
                ToolTip5.Active = False                                             '表示されていたら消す
                chkINSMS4In(5) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS5の上にのったときの処理
        If chkINSMS5(5).Enabled = False Then                                             'チェックボックスが無効の場合
            If intCusorX > intChkXIn5 And intCusorX < intChkXIn5 + chkINSMS5(5).Size.Width And _
                intCusorY > intChkYIn5 And intCusorY < intChkYIn5 + chkINSMS5(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS5In(5) = False Then                                       'フラグが"False"の場合

                    ToolTip6.Active = True
                    ToolTip6.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn5, intChkYIn5 + 50, intTtpTime)
                    chkINSMS5In(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip6.RemoveAll()
                ToolTip6.Active = False                                             '表示されていたら消す
                chkINSMS5In(5) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS6の上にのったときの処理
        If chkINSMS6(5).Enabled = False Then                                             'チェックボックスが無効の場合
            If intCusorX > intChkXIn6 And intCusorX < intChkXIn6 + chkINSMS6(5).Size.Width And _
                intCusorY > intChkYIn6 And intCusorY < intChkYIn6 + chkINSMS6(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS6In(5) = False Then                                       'フラグが"False"の場合

                    ToolTip7.Active = True
                    ToolTip7.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn6, intChkYIn6 + 50, intTtpTime)
                    chkINSMS6In(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip7.RemoveAll()
                ToolTip7.Active = False                                             '表示されていたら消す
                chkINSMS6In(5) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS7の上にのったときの処理
        If chkINSMS7(5).Enabled = False Then                                             'チェックボックスが無効の場合
            If intCusorX > intChkXIn7 And intCusorX < intChkXIn7 + chkINSMS7(5).Size.Width And _
                intCusorY > intChkYIn7 And intCusorY < intChkYIn7 + chkINSMS7(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS7In(5) = False Then                                       'フラグが"False"の場合

                    ToolTip8.Active = True
                    ToolTip8.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn7, intChkYIn7 + 50, intTtpTime)
                    chkINSMS7In(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip8.RemoveAll()
                ToolTip8.Active = False                                             '表示されていたら消す
                chkINSMS7In(5) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkINSMS8の上にのったときの処理
        If chkINSMS8(5).Enabled = False Then                                             'チェックボックスが無効の場合
            If intCusorX > intChkXIn8 And intCusorX < intChkXIn8 + chkINSMS8(5).Size.Width And _
                intCusorY > intChkYIn8 And intCusorY < intChkYIn8 + chkINSMS8(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkINSMS8In(5) = False Then                                       'フラグが"False"の場合

                    ToolTip9.Active = True
                    ToolTip9.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "チェックされた入力を監視し通報します。", Me, intChkXIn8, intChkYIn8 + 50, intTtpTime)
                    chkINSMS8In(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip9.RemoveAll()
                ToolTip9.Active = False                                             '表示されていたら消す
                chkINSMS8In(5) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkTeikiSMSの上にのったときの処理
        If chkTeikiSMS(5).Enabled = False Then                                             'チェックボックスが無効の場合
            ' The periodic-report box of recipient 6, on ToolTip10.
            If intCusorX > intChkXTeiki And intCusorX < intChkXTeiki + chkTeikiSMS(5).Size.Width And _
                intCusorY > intChkYTeiki And intCusorY < intChkYTeiki + chkTeikiSMS(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkTeikiSMSIn(5) = False Then                                       'フラグが"False"の場合

                    ToolTip10.Active = True
                    ToolTip10.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "定期通報する場合はチェックしてください。", Me, intChkXTeiki, intChkYTeiki + 50, intTtpTime)
                    chkTeikiSMSIn(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip10.RemoveAll()
                ToolTip10.Active = False                                             '表示されていたら消す
                chkTeikiSMSIn(5) = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがchkTeihukuSMSの上にのったときの処理
        If chkTeihukuSMS(5).Enabled = False Then                                             'チェックボックスが無効の場合
            ' The power-failure/restoration box of recipient 6, on ToolTip11, with the
            ' chkTeihukuSMSIN flag at index 5.
            If intCusorX > intChkXTeihuku And intCusorX < intChkXTeihuku + chkTeihukuSMS(5).Size.Width And _
                intCusorY > intChkYTeihuku And intCusorY < intChkYTeihuku + chkTeihukuSMS(5).Size.Height Then   'マウスカーソルがオブジェクトの上にあるとき
                If chkTeihukuSMSIN(5) = False Then                                       'フラグが"False"の場合

                    ToolTip11.Active = True
                    ToolTip11.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbNewLine & _
                        "停電復電時に通報する場合はチェックしてください。", Me, intChkXTeihuku, intChkYTeihuku + 50, intTtpTime)
                    chkTeihukuSMSIN(5) = True                                       '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ToolTip11.RemoveAll()
                ToolTip11.Active = False                                             '表示されていたら消す
                chkTeihukuSMSIN(5) = False                                              'フラグを"False"にする
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the two tips GroupBox3 uses when the pointer leaves the group, and clears both
    ''' radio-button flags so each tip can appear again on the next visit.
    ''' </summary>
    Private Sub GroupBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox3.MouseLeave
        ' Because ToolTip2 and ToolTip3 are shared with SMS rows 1 and 2, any tip those rows left
        ' on them disappears here as well.
        ToolTip2.RemoveAll()
        ToolTip2.Active = False                                             '表示されていたら消す
        ToolTip3.RemoveAll()
        ToolTip3.Active = False                                             '表示されていたら消す
        rdbTuujouKobetuIn = False
        rdbTuuhouAllIn = False
    End Sub

    ''' <summary>
    ''' Applies the same hit-test and one-shot tooltip scheme to the two radio buttons in GroupBox3.
    ''' Their flags are plain Boolean fields rather than arrays.
    ''' </summary>
    Private Sub GroupBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseMove
        'コントロールのX座標・Y座標を定義する
        Dim intRdbXKobetu As Integer = GroupBox3.Location.X + pnlZentai.Location.X + rdbTuujouKobetu.Location.X
        ' Here the group sits in pnlZentai rather than pnlSMS, so that panel's location is the one
        ' added. The result is the button's top-left corner in form client coordinates.
        Dim intRdbYKobetu As Integer = GroupBox3.Location.Y + pnlZentai.Location.Y + rdbTuujouKobetu.Location.Y
        Dim intRdbXAll As Integer = GroupBox3.Location.X + pnlZentai.Location.X + rdbTuuhouAll.Location.X
        Dim intRdbYAll As Integer = GroupBox3.Location.Y + pnlZentai.Location.Y + rdbTuuhouAll.Location.Y

        ' The cursor is read in form client coordinates to match the sums above.
        Dim intCusorX As Integer = Me.PointToClient(Cursor.Position).X
        Dim intCusorY As Integer = Me.PointToClient(Cursor.Position).Y


        'マウスポインタがrdbTuujouKobetuの上にのったときの処理
        If rdbTuujouKobetu.Enabled = False Then                                               'チェックボックスが無効の場合
            ' Strict bounds again: a button at (40, 300) that is 80 by 20 reacts to X from 41 to
            ' 119 and Y from 301 to 319. Nothing happens while the button is enabled.
            If intCusorX > intRdbXKobetu And intCusorX < intRdbXKobetu + rdbTuujouKobetu.Size.Width And _
                intCusorY > intRdbYKobetu And intCusorY < intRdbYKobetu + rdbTuujouKobetu.Size.Height Then      'マウスカーソルがオブジェクトの上にあるとき
                If rdbTuujouKobetuIn = False Then                                               'フラグが"False"の場合

                    ' Active is turned on because the Else branches and both MouseLeave handlers
                    ' in this class can leave ToolTip2 inactive.
                    ToolTip2.Active = True
                    ' The message explains that the choice becomes available when several voice
                    ' recipients are set and one alarm input has two or more checks. It is placed
                    ' 50 pixels below the button's top.
                    ToolTip2.Show("音声通先が複数設定されていて、" & _
                        "同じ警報入力に２つ以上チェックがあれば選択できるようになります。", Me, intRdbXKobetu, intRdbYKobetu + 50, intTtpTime)
                    rdbTuujouKobetuIn = True                                           '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ' Hiding here also removes any SMS row 1 tip on ToolTip2, since that object is
                ' shared.
                ToolTip2.RemoveAll()
                ToolTip2.Active = False                                                 '表示されていたら消す
                rdbTuujouKobetuIn = False                                              'フラグを"False"にする
            End If
        End If

        'マウスポインタがrdbTuuhouAllの上にのったときの処理
        If rdbTuuhouAll.Enabled = False Then                                               'チェックボックスが無効の場合
            ' rdbTuuhouAll is tested the same way, against its own rectangle and its own flag.
            If intCusorX > intRdbXAll And intCusorX < intRdbXAll + rdbTuuhouAll.Size.Width And _
                intCusorY > intRdbYAll And intCusorY < intRdbYAll + rdbTuuhouAll.Size.Height Then      'マウスカーソルがオブジェクトの上にあるとき
                If rdbTuuhouAllIn = False Then                                               'フラグが"False"の場合

                    ' Shows the same message as the other button, but on ToolTip3, so both
                    ' buttons' tips are hidden and shown independently.
                    ToolTip3.Active = True
                    ToolTip3.Show("音声通先が複数設定されていて、" & _
                        "同じ警報入力に２つ以上チェックがあれば選択できるようになります。", Me, intRdbXAll, intRdbYAll + 50, intTtpTime)
                    rdbTuuhouAllIn = True                                           '表示されていることを知らせるためにフラグを"True"にする
                End If
            Else
                ' Clears ToolTip3, which is shared with SMS row 2, whenever the pointer is off
                ' this disabled button.
                ToolTip3.RemoveAll()
                ToolTip3.Active = False                                                 '表示されていたら消す
                rdbTuuhouAllIn = False                                              'フラグを"False"にする
            End If
        End If
    End Sub

    ''' <summary>
    ''' On each tick the timer is stopped and immediately started again, with no work in between.
    ''' </summary>
    Private Sub SysTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sysTimer1.Tick
        ' Stopping first means the following Start begins a fresh interval instead of continuing
        ' the old one.
        sysTimer1.Stop()                                                                'テストタイマー停止

        ' Restarting keeps the timer running, so Tick keeps firing at the configured interval.
        sysTimer1.Start()                                                               'テストタイマースタート
    End Sub
End Class
