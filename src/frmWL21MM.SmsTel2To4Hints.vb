Partial Friend Class frmWL21MM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the group box rather than the check boxes because a disabled check box gets no mouse
    ''' events of its own. Hovering over one is detected here by testing each disabled box against
    ''' the cursor. Index 1 in every control and flag array belongs to this group box, and its
    ''' tooltip text names recipient 2.
    ''' </summary>
    Private Sub GpbSMSTel2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel2.MouseMove

        ' Left and top of each check box in form-client coordinates, from the group box, pnlSMS
        ' and check box offsets added together. This is right only while the check box sits in
        ' exactly these two containers under the form. Any container added in between shifts every
        ' hit test below. Example: group box at (10, 200), pnlSMS at (5, 20) and check box at (30,
        ' 40) give (45, 260).
        Dim INSMSLeft1 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS1(1).Location.X
        Dim INSMSTop1 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS1(1).Location.Y
        ' Input 2's corner differs from input 1's only by the check box's own offset, because the
        ' group box and pnlSMS terms are the same. Example: outer offsets of (15, 220) and
        ' chkINSMS2(1) at (30, 64) give (45, 284).
        Dim INSMSLeft2 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS2(1).Location.X
        Dim INSMSTop2 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS2(1).Location.Y
        Dim INSMSLeft3 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS3(1).Location.X
        Dim INSMSTop3 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS3(1).Location.Y
        Dim INSMSLeft4 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS4(1).Location.X
        Dim INSMSTop4 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS4(1).Location.Y
        Dim INSMSLeft5 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS5(1).Location.X
        Dim INSMSTop5 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS5(1).Location.Y
        Dim INSMSLeft6 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS6(1).Location.X
        Dim INSMSTop6 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS6(1).Location.Y
        Dim INSMSLeft7 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS7(1).Location.X
        Dim INSMSTop7 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS7(1).Location.Y
        Dim INSMSLeft8 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS8(1).Location.X
        Dim INSMSTop8 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS8(1).Location.Y
        ' The periodic report box goes through the same sum. Its variables end in 1, and they are
        ' tested only against chkTeikiSMS(1)'s size.
        Dim TeikiSMSLeft1 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkTeikiSMS(1).Location.X
        Dim TeikiSMSTop1 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkTeikiSMS(1).Location.Y
        ' All twenty positions are recomputed on every MouseMove, so a box moved at run time is
        ' picked up on the next move, with no cached layout to refresh.
        Dim TeihukuLeft1 As Integer = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkTeihukuSMS(1).Location.X
        Dim TeihukuTop1 As Integer = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkTeihukuSMS(1).Location.Y
        ' The cursor is converted to form-client coordinates instead of using e.Location.
        ' e.Location is relative to the group box and would not match the sums above.
        Dim x As Integer = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
        ' PointToClient subtracts the screen position of the form's client area, so x and y share
        ' the origin of the sums above. Example: a cursor at screen (300, 500) over a client area
        ' starting at screen (100, 150) gives (200, 350).
        Dim y As Integer = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y

        ' Only a disabled box gets a tooltip. While a box is enabled its whole block is skipped,
        ' so its tooltip is neither shown nor hidden here.
        If chkINSMS1(1).Enabled = False Then
            ' The bounds are strict, so the box's outermost pixels count as outside. With left 45
            ' and width 60, only x from 46 to 104 is inside.
            If x > INSMSLeft1 And x < INSMSLeft1 + chkINSMS1(1).Size.Width And y > INSMSTop1 And y < INSMSTop1 + chkINSMS1(1).Size.Height Then
                '入力１
                If chkINSMS1In(1) = False Then
                    'マウスカーソルがON
                    ToolTip2.Active = True
                    ' Active was set back to True just above because the else branch and the
                    ' MouseLeave handlers switch it off. The tip appears 50 pixels below the box's
                    ' top, in form coordinates, for intTtpTime milliseconds. With top 260 it shows
                    ' at y 310.
                    ToolTip2.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft1, INSMSTop1 + 50, intTtpTime)
                    ' The flag makes Show run once per entry into the box. Without it, every
                    ' MouseMove inside the box would show the tip again. It is cleared in the else
                    ' branch below and when the pointer leaves the group.
                    chkINSMS1In(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip2.RemoveAll()
                ' Runs on every move outside the box for as long as the box stays disabled. It
                ' hides the tip and turns the ToolTip off until the next entry.
                Me.ToolTip2.Active = False
                ' Clearing the flag lets the next entry into the box show the tip again.
                chkINSMS1In(1) = False
            End If
        End If

        ' The remaining boxes repeat the same steps. Each kind of check box owns one ToolTip,
        ' shared by all recipient group boxes. Inputs 1 to 8 use ToolTip2 to ToolTip9, the
        ' periodic report uses ToolTip10, and power loss and return uses ToolTip11.
        If chkINSMS2(1).Enabled = False Then
            ' VB's And evaluates all four comparisons without short-circuiting. None of them has
            ' side effects, so the result is the same as with AndAlso. Width and height come from
            ' chkINSMS2(1) itself, so boxes of different sizes each get their own area.
            If x > INSMSLeft2 And x < INSMSLeft2 + chkINSMS2(1).Size.Width And y > INSMSTop2 And y < INSMSTop2 + chkINSMS2(1).Size.Height Then
                '入力２
                If chkINSMS2In(1) = False Then
                    'マウスカーソルがON
                    ToolTip3.Active = True
                    ' Each Show call passes this box's own corner, so input 2's tip lands 50
                    ' pixels below input 2, not below input 1. The duration intTtpTime is shared
                    ' by every tip in this file, and a negative value makes Show throw
                    ' ArgumentOutOfRangeException.
                    ToolTip3.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft2, INSMSTop2 + 50, intTtpTime)
                    ' When the tip times out, this flag stays True while the cursor remains in the
                    ' box. The tip therefore does not return until the cursor leaves the box, runs
                    ' the else branch and re-enters.
                    chkINSMS2In(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip3.RemoveAll()
                ' Switching ToolTip3 off here affects only input 2's tip. ToolTip2 and the others
                ' are left as they are, because each block touches only its own ToolTip.
                Me.ToolTip3.Active = False
                ' Each block resets only its own flag. A move from input 1 straight onto input 2
                ' therefore clears chkINSMS1In(1) in the first block and shows ToolTip3 in this
                ' one, both during the same event.
                chkINSMS2In(1) = False
            End If
        End If

        ' The blocks run in a fixed order and share no state except x and y. If the boxes do not
        ' overlap, at most one disabled box takes the show path on a move, and every other
        ' disabled box runs its else branch and switches its own ToolTip off.
        If chkINSMS3(1).Enabled = False Then
            ' Same strict test as input 1. Example: top 300 and height 20 accept y from 301 to
            ' 319. A cursor at y 300, on the box's top edge, counts as outside and hides ToolTip4.
            If x > INSMSLeft3 And x < INSMSLeft3 + chkINSMS3(1).Size.Width And y > INSMSTop3 And y < INSMSTop3 + chkINSMS3(1).Size.Height Then
                '入力３
                If chkINSMS3In(1) = False Then
                    'マウスカーソルがON
                    ToolTip4.Active = True
                    ' Inputs 1 to 8 share the same text, so only the ToolTip used and the position
                    ' tell these eight tips apart.
                    ToolTip4.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft3, INSMSTop3 + 50, intTtpTime)
                    chkINSMS3In(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip4.RemoveAll()
                ' This runs on each outside move even when ToolTip4 was never shown, so RemoveAll
                ' and the Active switch must stay harmless when repeated.
                Me.ToolTip4.Active = False
                chkINSMS3In(1) = False
            End If
        End If

        ' An enabled input 4 box skips this block entirely. A True chkINSMS4In(1) left from an
        ' earlier disabled spell therefore stays True until the box is disabled again and a move
        ' outside it reaches the else branch.
        If chkINSMS4(1).Enabled = False Then
            If x > INSMSLeft4 And x < INSMSLeft4 + chkINSMS4(1).Size.Width And y > INSMSTop4 And y < INSMSTop4 + chkINSMS4(1).Size.Height Then
                '入力４
                If chkINSMS4In(1) = False Then
                    'マウスカーソルがON
                    ToolTip5.Active = True
                    ' ToolTip5 is placed at the box's left edge. A box at left 45 and top 330 gets
                    ' its tip at (45, 380) in form coordinates.
                    ToolTip5.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft4, INSMSTop4 + 50, intTtpTime)
                    chkINSMS4In(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip5.RemoveAll()
                Me.ToolTip5.Active = False
                chkINSMS4In(1) = False
            End If
        End If

        ' From here to input 8 the pattern continues. The number in each chkINSMSnIn flag array
        ' matches the check box array's number, and the ToolTip number is one higher.
        If chkINSMS5(1).Enabled = False Then
            If x > INSMSLeft5 And x < INSMSLeft5 + chkINSMS5(1).Size.Width And y > INSMSTop5 And y < INSMSTop5 + chkINSMS5(1).Size.Height Then
                '入力５
                If chkINSMS5In(1) = False Then
                    'マウスカーソルがON
                    ToolTip6.Active = True
                    ToolTip6.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft5, INSMSTop5 + 50, intTtpTime)
                    chkINSMS5In(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip6.RemoveAll()
                Me.ToolTip6.Active = False
                chkINSMS5In(1) = False
            End If
        End If

        ' Input 6 uses ToolTip7. The mapping is by box kind, so ToolTip7 also serves input 6 in
        ' the gpbSMSTel3 and gpbSMSTel4 handlers.
        If chkINSMS6(1).Enabled = False Then
            If x > INSMSLeft6 And x < INSMSLeft6 + chkINSMS6(1).Size.Width And y > INSMSTop6 And y < INSMSTop6 + chkINSMS6(1).Size.Height Then
                '入力６
                If chkINSMS6In(1) = False Then
                    'マウスカーソルがON
                    ToolTip7.Active = True
                    ToolTip7.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft6, INSMSTop6 + 50, intTtpTime)
                    chkINSMS6In(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip7.RemoveAll()
                Me.ToolTip7.Active = False
                chkINSMS6In(1) = False
            End If
        End If

        ' Changing which ToolTip a box uses means the same change in every group's MouseMove
        ' handler and in the MouseLeave handlers, which switch the ToolTips off by name.
        If chkINSMS7(1).Enabled = False Then
            If x > INSMSLeft7 And x < INSMSLeft7 + chkINSMS7(1).Size.Width And y > INSMSTop7 And y < INSMSTop7 + chkINSMS7(1).Size.Height Then
                '入力７
                If chkINSMS7In(1) = False Then
                    'マウスカーソルがON
                    ToolTip8.Active = True
                    ToolTip8.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft7, INSMSTop7 + 50, intTtpTime)
                    chkINSMS7In(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip8.RemoveAll()
                Me.ToolTip8.Active = False
                chkINSMS7In(1) = False
            End If
        End If

        ' Input 8 is the last input box. Its tip uses ToolTip9, the last of the eight ToolTips
        ' given to inputs.
        If chkINSMS8(1).Enabled = False Then
            If x > INSMSLeft8 And x < INSMSLeft8 + chkINSMS8(1).Size.Width And y > INSMSTop8 And y < INSMSTop8 + chkINSMS8(1).Size.Height Then
                '入力８
                If chkINSMS8In(1) = False Then
                    'マウスカーソルがON
                    ToolTip9.Active = True
                    ToolTip9.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft8, INSMSTop8 + 50, intTtpTime)
                    chkINSMS8In(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip9.RemoveAll()
                Me.ToolTip9.Active = False
                chkINSMS8In(1) = False
            End If
        End If

        ' The periodic report block comes after all eight inputs. Moving it would change nothing,
        ' because it touches only chkTeikiSMS(1), ToolTip10 and chkTeikiSMSIn(1).
        If chkTeikiSMS(1).Enabled = False Then
            ' Uses the periodic box's own width and height. Example: corner (45, 420) with size
            ' 120 by 20 accepts x from 46 to 164 and y from 421 to 439.
            If x > TeikiSMSLeft1 And x < TeikiSMSLeft1 + chkTeikiSMS(1).Size.Width And y > TeikiSMSTop1 And y < TeikiSMSTop1 + chkTeikiSMS(1).Size.Height Then
                '定期通報
                If chkTeikiSMSIn(1) = False Then
                    'マウスカーソルがON
                    ToolTip10.Active = True
                    ' Same first line as the input boxes; only the second line changes with the
                    ' kind of box.
                    ToolTip10.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "定期通報する場合はチェックしてください。", Me, TeikiSMSLeft1, TeikiSMSTop1 + 50, intTtpTime)
                    ' The flag is set only after Show returns, so the next move inside the box
                    ' does not call Show again.
                    chkTeikiSMSIn(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip10.RemoveAll()
                ' Runs on every move outside this box, including moves over the input boxes, so
                ' the periodic tip never stays up beside an input tip inside this group.
                Me.ToolTip10.Active = False
                chkTeikiSMSIn(1) = False
            End If
        End If

        ' The last block. Its tip is the only one whose second line asks for a check to report on
        ' power loss and return.
        If chkTeihukuSMS(1).Enabled = False Then
            ' Example: corner (45, 450) with size 140 by 20 accepts x from 46 to 184 and y from
            ' 451 to 469. A cursor at (45, 460) is on the left edge and counts as outside.
            If x > TeihukuLeft1 And x < TeihukuLeft1 + chkTeihukuSMS(1).Size.Width And y > TeihukuTop1 And y < TeihukuTop1 + chkTeihukuSMS(1).Size.Height Then
                '停電復電通報
                If chkTeihukuSMSIN(1) = False Then
                    'マウスカーソルがON
                    ToolTip11.Active = True
                    ' With the corner at (45, 450) the tip appears at (45, 500), 50 pixels below
                    ' the box's top.
                    ToolTip11.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & "停電復電時に通報する場合はチェックしてください。", Me, TeihukuLeft1, TeihukuTop1 + 50, intTtpTime)
                    chkTeihukuSMSIN(1) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip11.RemoveAll()
                ' As in every block, ToolTip11 is switched off here, and a later entry into the
                ' box turns it back on before showing.
                Me.ToolTip11.Active = False
                ' Clearing here lets the next entry into this box show ToolTip11 again.
                chkTeihukuSMSIN(1) = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hides all ten tooltips when the cursor leaves, because each ToolTip is shared by every
    ''' recipient group box. This group's flags ending in In are cleared too, so the tip shows again
    ''' when the pointer comes back onto a box.
    ''' </summary>
    Private Sub GpbSMSTel3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gpbSMSTel3.MouseLeave
        ' RemoveAll hides any tip ToolTip2 is showing, whichever group's handler showed it. Active
        ' False then keeps it from displaying until a MouseMove sets it back to True.
        ToolTip2.RemoveAll()
        ' The pairs below repeat for ToolTip3 to ToolTip11. Each one is called unconditionally, so
        ' every tip is switched off even when none was shown.
        Me.ToolTip2.Active = False
        ToolTip3.RemoveAll()
        Me.ToolTip3.Active = False
        ToolTip4.RemoveAll()
        Me.ToolTip4.Active = False
        ToolTip5.RemoveAll()
        Me.ToolTip5.Active = False
        ToolTip6.RemoveAll()
        Me.ToolTip6.Active = False
        ToolTip7.RemoveAll()
        Me.ToolTip7.Active = False
        ToolTip8.RemoveAll()
        Me.ToolTip8.Active = False
        ToolTip9.RemoveAll()
        Me.ToolTip9.Active = False
        ToolTip10.RemoveAll()
        Me.ToolTip10.Active = False
        ' ToolTip11 is the last of the ten. Adding a ToolTip for a new kind of box means adding
        ' its pair here and in the other MouseLeave handlers.
        ToolTip11.RemoveAll()
        Me.ToolTip11.Active = False
        ' Only index 2 flags are cleared, matching the index gpbSMSTel3's MouseMove uses, and
        ' other groups' flags keep their values. When the cursor leaves the group straight from a
        ' box, no MouseMove else branch runs for it. Without this reset the flag would stay True
        ' and block the tip on the next entry.
        chkINSMS1In(2) = False
        chkINSMS2In(2) = False
        chkINSMS3In(2) = False
        chkINSMS4In(2) = False
        chkINSMS5In(2) = False
        chkINSMS6In(2) = False
        chkINSMS7In(2) = False
        chkINSMS8In(2) = False
        ' The periodic and power loss flags are cleared too, so all ten kinds of box in this group
        ' start fresh.
        chkTeikiSMSIn(2) = False
        chkTeihukuSMSIN(2) = False
    End Sub

    ''' <summary>
    ''' Same steps as the gpbSMSTel2 handler, using index 2 throughout. The tooltip text here names
    ''' recipient 3.
    ''' </summary>
    Private Sub GpbSMSTel3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel3.MouseMove

        ' The outer offset comes from gpbSMSTel3. The same two-container nesting rule applies.
        Dim INSMSLeft1 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS1(2).Location.X
        ' Tops use gpbSMSTel3's Y. Example: gpbSMSTel3 at Y 320, pnlSMS at Y 20 and the box at Y
        ' 40 give 380, so input 1's tip shows at y 430.
        Dim INSMSTop1 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS1(2).Location.Y
        Dim INSMSLeft2 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS2(2).Location.X
        Dim INSMSTop2 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS2(2).Location.Y
        Dim INSMSLeft3 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS3(2).Location.X
        Dim INSMSTop3 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS3(2).Location.Y
        Dim INSMSLeft4 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS4(2).Location.X
        Dim INSMSTop4 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS4(2).Location.Y
        Dim INSMSLeft5 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS5(2).Location.X
        Dim INSMSTop5 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS5(2).Location.Y
        Dim INSMSLeft6 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS6(2).Location.X
        Dim INSMSTop6 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS6(2).Location.Y
        Dim INSMSLeft7 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS7(2).Location.X
        Dim INSMSTop7 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS7(2).Location.Y
        Dim INSMSLeft8 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS8(2).Location.X
        Dim INSMSTop8 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS8(2).Location.Y
        Dim TeikiSMSLeft1 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkTeikiSMS(2).Location.X
        Dim TeikiSMSTop1 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkTeikiSMS(2).Location.Y
        Dim TeihukuLeft1 As Integer = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkTeihukuSMS(2).Location.X
        Dim TeihukuTop1 As Integer = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkTeihukuSMS(2).Location.Y
        ' The cursor is converted to form-client coordinates the same way as in the gpbSMSTel2
        ' handler, so the sums above and x and y share one origin.
        Dim x As Integer = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
        Dim y As Integer = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y

        ' Only chkINSMS1(2)'s state counts here. Whether chkINSMS1(1) in the other group is
        ' enabled has no effect on this block.
        If chkINSMS1(2).Enabled = False Then
            ' Same strict bounds. With left 45 and width 60, only x from 46 to 104 is inside, as
            ' for gpbSMSTel2.
            If x > INSMSLeft1 And x < INSMSLeft1 + chkINSMS1(2).Size.Width And y > INSMSTop1 And y < INSMSTop1 + chkINSMS1(2).Size.Height Then
                '入力１
                If chkINSMS1In(2) = False Then
                    'マウスカーソルがON
                    ToolTip2.Active = True
                    ' Uses ToolTip2, the same one chkINSMS1(1) uses in gpbSMSTel2. Showing it here
                    ' replaces whatever that tip was showing.
                    ToolTip2.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft1, INSMSTop1 + 50, intTtpTime)
                    ' chkINSMS1In(2) is separate from chkINSMS1In(1), so entering this group's box
                    ' shows ToolTip2 even while the gpbSMSTel2 flag is still True.
                    chkINSMS1In(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip2.RemoveAll()
                ' Every move in gpbSMSTel3 outside input 1 switches ToolTip2 off, whichever group
                ' last showed it.
                Me.ToolTip2.Active = False
                chkINSMS1In(2) = False
            End If
        End If

        If chkINSMS2(2).Enabled = False Then
            If x > INSMSLeft2 And x < INSMSLeft2 + chkINSMS2(2).Size.Width And y > INSMSTop2 And y < INSMSTop2 + chkINSMS2(2).Size.Height Then
                '入力２
                If chkINSMS2In(2) = False Then
                    'マウスカーソルがON
                    ToolTip3.Active = True
                    ' Only the first line changes from group to group, naming recipient 3 here.
                    ' The second line is the same as for recipient 2.
                    ToolTip3.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft2, INSMSTop2 + 50, intTtpTime)
                    chkINSMS2In(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip3.RemoveAll()
                Me.ToolTip3.Active = False
                chkINSMS2In(2) = False
            End If
        End If

        ' Input 3 of recipient 3, tied to ToolTip4 and chkINSMS3In(2), the same ToolTip as input 3
        ' of every group.
        If chkINSMS3(2).Enabled = False Then
            If x > INSMSLeft3 And x < INSMSLeft3 + chkINSMS3(2).Size.Width And y > INSMSTop3 And y < INSMSTop3 + chkINSMS3(2).Size.Height Then
                '入力３
                If chkINSMS3In(2) = False Then
                    'マウスカーソルがON
                    ToolTip4.Active = True
                    ToolTip4.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft3, INSMSTop3 + 50, intTtpTime)
                    chkINSMS3In(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip4.RemoveAll()
                Me.ToolTip4.Active = False
                chkINSMS3In(2) = False
            End If
        End If

        ' Input 4 block. An enabled box skips it, so its flag is left unchanged while the box is
        ' enabled.
        If chkINSMS4(2).Enabled = False Then
            If x > INSMSLeft4 And x < INSMSLeft4 + chkINSMS4(2).Size.Width And y > INSMSTop4 And y < INSMSTop4 + chkINSMS4(2).Size.Height Then
                '入力４
                If chkINSMS4In(2) = False Then
                    'マウスカーソルがON
                    ToolTip5.Active = True
                    ToolTip5.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft4, INSMSTop4 + 50, intTtpTime)
                    chkINSMS4In(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip5.RemoveAll()
                Me.ToolTip5.Active = False
                chkINSMS4In(2) = False
            End If
        End If

        ' Input 5 block, using ToolTip6 and the index 2 element of chkINSMS5 and chkINSMS5In.
        If chkINSMS5(2).Enabled = False Then
            If x > INSMSLeft5 And x < INSMSLeft5 + chkINSMS5(2).Size.Width And y > INSMSTop5 And y < INSMSTop5 + chkINSMS5(2).Size.Height Then
                '入力５
                If chkINSMS5In(2) = False Then
                    'マウスカーソルがON
                    ToolTip6.Active = True
                    ToolTip6.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft5, INSMSTop5 + 50, intTtpTime)
                    chkINSMS5In(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip6.RemoveAll()
                Me.ToolTip6.Active = False
                chkINSMS5In(2) = False
            End If
        End If

        ' Input 6 block. A move from input 5 onto input 6 hides ToolTip6 in the block above and
        ' shows ToolTip7 here in the same event.
        If chkINSMS6(2).Enabled = False Then
            If x > INSMSLeft6 And x < INSMSLeft6 + chkINSMS6(2).Size.Width And y > INSMSTop6 And y < INSMSTop6 + chkINSMS6(2).Size.Height Then
                '入力６
                If chkINSMS6In(2) = False Then
                    'マウスカーソルがON
                    ToolTip7.Active = True
                    ToolTip7.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft6, INSMSTop6 + 50, intTtpTime)
                    chkINSMS6In(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip7.RemoveAll()
                Me.ToolTip7.Active = False
                chkINSMS6In(2) = False
            End If
        End If

        ' Input 7 block, using ToolTip8. Its flag is also reset by gpbSMSTel3's MouseLeave.
        If chkINSMS7(2).Enabled = False Then
            If x > INSMSLeft7 And x < INSMSLeft7 + chkINSMS7(2).Size.Width And y > INSMSTop7 And y < INSMSTop7 + chkINSMS7(2).Size.Height Then
                '入力７
                If chkINSMS7In(2) = False Then
                    'マウスカーソルがON
                    ToolTip8.Active = True
                    ToolTip8.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft7, INSMSTop7 + 50, intTtpTime)
                    chkINSMS7In(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip8.RemoveAll()
                Me.ToolTip8.Active = False
                chkINSMS7In(2) = False
            End If
        End If

        ' Input 8 block, the last of the eight input boxes in this group.
        If chkINSMS8(2).Enabled = False Then
            If x > INSMSLeft8 And x < INSMSLeft8 + chkINSMS8(2).Size.Width And y > INSMSTop8 And y < INSMSTop8 + chkINSMS8(2).Size.Height Then
                '入力８
                If chkINSMS8In(2) = False Then
                    'マウスカーソルがON
                    ToolTip9.Active = True
                    ToolTip9.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft8, INSMSTop8 + 50, intTtpTime)
                    chkINSMS8In(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip9.RemoveAll()
                Me.ToolTip9.Active = False
                chkINSMS8In(2) = False
            End If
        End If

        ' Periodic report box of recipient 3, sharing ToolTip10 with the periodic boxes of the
        ' other groups.
        If chkTeikiSMS(2).Enabled = False Then
            If x > TeikiSMSLeft1 And x < TeikiSMSLeft1 + chkTeikiSMS(2).Size.Width And y > TeikiSMSTop1 And y < TeikiSMSTop1 + chkTeikiSMS(2).Size.Height Then
                '定期通報
                If chkTeikiSMSIn(2) = False Then
                    'マウスカーソルがON
                    ToolTip10.Active = True
                    ' Example: a periodic box at (45, 480) shows this tip at (45, 530).
                    ToolTip10.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "定期通報する場合はチェックしてください。", Me, TeikiSMSLeft1, TeikiSMSTop1 + 50, intTtpTime)
                    chkTeikiSMSIn(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip10.RemoveAll()
                Me.ToolTip10.Active = False
                chkTeikiSMSIn(2) = False
            End If
        End If

        ' Power loss and return box of recipient 3, using ToolTip11.
        If chkTeihukuSMS(2).Enabled = False Then
            If x > TeihukuLeft1 And x < TeihukuLeft1 + chkTeihukuSMS(2).Size.Width And y > TeihukuTop1 And y < TeihukuTop1 + chkTeihukuSMS(2).Size.Height Then
                '停電復電通報
                If chkTeihukuSMSIN(2) = False Then
                    'マウスカーソルがON
                    ToolTip11.Active = True
                    ' Same placement rule: left edge, 50 pixels below the top.
                    ToolTip11.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & "停電復電時に通報する場合はチェックしてください。", Me, TeihukuLeft1, TeihukuTop1 + 50, intTtpTime)
                    chkTeihukuSMSIN(2) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip11.RemoveAll()
                Me.ToolTip11.Active = False
                ' Clearing lets the next entry into the box show the tip again. gpbSMSTel3's
                ' MouseLeave clears this flag too when the cursor exits the group from inside the
                ' box.
                chkTeihukuSMSIN(2) = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same clearing as for gpbSMSTel3: all ten tooltips are hidden and this group's flags cleared.
    ''' </summary>
    Private Sub GpbSMSTel4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gpbSMSTel4.MouseLeave
        ' Same ten RemoveAll and Active pairs as the gpbSMSTel3 handler. Each is needed because
        ' any of the shared ToolTips may still be showing.
        ToolTip2.RemoveAll()
        Me.ToolTip2.Active = False
        ToolTip3.RemoveAll()
        Me.ToolTip3.Active = False
        ToolTip4.RemoveAll()
        Me.ToolTip4.Active = False
        ToolTip5.RemoveAll()
        Me.ToolTip5.Active = False
        ToolTip6.RemoveAll()
        Me.ToolTip6.Active = False
        ToolTip7.RemoveAll()
        Me.ToolTip7.Active = False
        ToolTip8.RemoveAll()
        Me.ToolTip8.Active = False
        ToolTip9.RemoveAll()
        Me.ToolTip9.Active = False
        ToolTip10.RemoveAll()
        Me.ToolTip10.Active = False
        ToolTip11.RemoveAll()
        Me.ToolTip11.Active = False
        ' Only index 3 flags, the index gpbSMSTel4's MouseMove uses, are cleared. The other
        ' groups' flags keep their values.
        chkINSMS1In(3) = False
        chkINSMS2In(3) = False
        chkINSMS3In(3) = False
        chkINSMS4In(3) = False
        chkINSMS5In(3) = False
        chkINSMS6In(3) = False
        chkINSMS7In(3) = False
        chkINSMS8In(3) = False
        chkTeikiSMSIn(3) = False
        ' After this line all ten of this group's flags are False, so the next entry into any
        ' disabled box in gpbSMSTel4 shows its tip.
        chkTeihukuSMSIN(3) = False
    End Sub

    ''' <summary>
    ''' Same steps again with index 3. The tooltip text here names recipient 4.
    ''' </summary>
    Private Sub GpbSMSTel4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel4.MouseMove

        ' The outer offset comes from gpbSMSTel4. The same two-container nesting rule applies.
        Dim INSMSLeft1 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkINSMS1(3).Location.X
        ' Tops use gpbSMSTel4's Y. Example: gpbSMSTel4 at Y 440, pnlSMS at Y 20 and the box at Y
        ' 40 give 500, so the tip shows at y 550.
        Dim INSMSTop1 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkINSMS1(3).Location.Y
        Dim INSMSLeft2 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkINSMS2(3).Location.X
        Dim INSMSTop2 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkINSMS2(3).Location.Y
        Dim INSMSLeft3 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkINSMS3(3).Location.X
        Dim INSMSTop3 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkINSMS3(3).Location.Y
        Dim INSMSLeft4 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkINSMS4(3).Location.X
        Dim INSMSTop4 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkINSMS4(3).Location.Y
        Dim INSMSLeft5 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkINSMS5(3).Location.X
        Dim INSMSTop5 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkINSMS5(3).Location.Y
        Dim INSMSLeft6 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkINSMS6(3).Location.X
        Dim INSMSTop6 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkINSMS6(3).Location.Y
        Dim INSMSLeft7 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkINSMS7(3).Location.X
        Dim INSMSTop7 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkINSMS7(3).Location.Y
        Dim INSMSLeft8 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkINSMS8(3).Location.X
        Dim INSMSTop8 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkINSMS8(3).Location.Y
        Dim TeikiSMSLeft1 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkTeikiSMS(3).Location.X
        Dim TeikiSMSTop1 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkTeikiSMS(3).Location.Y
        Dim TeihukuLeft1 As Integer = gpbSMSTel4.Location.X + pnlSMS.Location.X + chkTeihukuSMS(3).Location.X
        Dim TeihukuTop1 As Integer = gpbSMSTel4.Location.Y + pnlSMS.Location.Y + chkTeihukuSMS(3).Location.Y
        ' Converted to form-client coordinates like the other handlers, so x and y match the sums
        ' above.
        Dim x As Integer = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
        Dim y As Integer = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y

        ' Only chkINSMS1(3) is checked. Its enabled state alone decides whether this block runs.
        If chkINSMS1(3).Enabled = False Then
            ' Strict bounds again, so pixels on the box's own border count as outside.
            If x > INSMSLeft1 And x < INSMSLeft1 + chkINSMS1(3).Size.Width And y > INSMSTop1 And y < INSMSTop1 + chkINSMS1(3).Size.Height Then
                '入力１
                If chkINSMS1In(3) = False Then
                    'マウスカーソルがON
                    ToolTip2.Active = True
                    ' The first line names recipient 4. ToolTip2 replaces any input 1 tip shown
                    ' for another group.
                    ToolTip2.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft1, INSMSTop1 + 50, intTtpTime)
                    ' Kept True until the cursor leaves this box or gpbSMSTel4's MouseLeave clears
                    ' it.
                    chkINSMS1In(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip2.RemoveAll()
                ' Runs on every outside move while the box is disabled, keeping ToolTip2 off.
                Me.ToolTip2.Active = False
                chkINSMS1In(3) = False
            End If
        End If

        ' Input 2 block of recipient 4, using ToolTip3 and chkINSMS2In(3).
        If chkINSMS2(3).Enabled = False Then
            If x > INSMSLeft2 And x < INSMSLeft2 + chkINSMS2(3).Size.Width And y > INSMSTop2 And y < INSMSTop2 + chkINSMS2(3).Size.Height Then
                '入力２
                If chkINSMS2In(3) = False Then
                    'マウスカーソルがON
                    ToolTip3.Active = True
                    ToolTip3.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft2, INSMSTop2 + 50, intTtpTime)
                    chkINSMS2In(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip3.RemoveAll()
                Me.ToolTip3.Active = False
                chkINSMS2In(3) = False
            End If
        End If

        ' Input 3 block, using ToolTip4.
        If chkINSMS3(3).Enabled = False Then
            If x > INSMSLeft3 And x < INSMSLeft3 + chkINSMS3(3).Size.Width And y > INSMSTop3 And y < INSMSTop3 + chkINSMS3(3).Size.Height Then
                '入力３
                If chkINSMS3In(3) = False Then
                    'マウスカーソルがON
                    ToolTip4.Active = True
                    ToolTip4.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft3, INSMSTop3 + 50, intTtpTime)
                    chkINSMS3In(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip4.RemoveAll()
                Me.ToolTip4.Active = False
                chkINSMS3In(3) = False
            End If
        End If

        ' Input 4 block, using ToolTip5.
        If chkINSMS4(3).Enabled = False Then
            If x > INSMSLeft4 And x < INSMSLeft4 + chkINSMS4(3).Size.Width And y > INSMSTop4 And y < INSMSTop4 + chkINSMS4(3).Size.Height Then
                '入力４
                If chkINSMS4In(3) = False Then
                    'マウスカーソルがON
                    ToolTip5.Active = True
                    ToolTip5.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft4, INSMSTop4 + 50, intTtpTime)
                    chkINSMS4In(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip5.RemoveAll()
                Me.ToolTip5.Active = False
                chkINSMS4In(3) = False
            End If
        End If

        ' Input 5 block, using ToolTip6.
        If chkINSMS5(3).Enabled = False Then
            If x > INSMSLeft5 And x < INSMSLeft5 + chkINSMS5(3).Size.Width And y > INSMSTop5 And y < INSMSTop5 + chkINSMS5(3).Size.Height Then
                '入力５
                If chkINSMS5In(3) = False Then
                    'マウスカーソルがON
                    ToolTip6.Active = True
                    ToolTip6.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft5, INSMSTop5 + 50, intTtpTime)
                    chkINSMS5In(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip6.RemoveAll()
                Me.ToolTip6.Active = False
                chkINSMS5In(3) = False
            End If
        End If

        ' Input 6 block, using ToolTip7.
        If chkINSMS6(3).Enabled = False Then
            If x > INSMSLeft6 And x < INSMSLeft6 + chkINSMS6(3).Size.Width And y > INSMSTop6 And y < INSMSTop6 + chkINSMS6(3).Size.Height Then
                '入力６
                If chkINSMS6In(3) = False Then
                    'マウスカーソルがON
                    ToolTip7.Active = True
                    ToolTip7.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft6, INSMSTop6 + 50, intTtpTime)
                    chkINSMS6In(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip7.RemoveAll()
                Me.ToolTip7.Active = False
                chkINSMS6In(3) = False
            End If
        End If

        ' Input 7 block, using ToolTip8.
        If chkINSMS7(3).Enabled = False Then
            If x > INSMSLeft7 And x < INSMSLeft7 + chkINSMS7(3).Size.Width And y > INSMSTop7 And y < INSMSTop7 + chkINSMS7(3).Size.Height Then
                '入力７
                If chkINSMS7In(3) = False Then
                    'マウスカーソルがON
                    ToolTip8.Active = True
                    ToolTip8.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft7, INSMSTop7 + 50, intTtpTime)
                    chkINSMS7In(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip8.RemoveAll()
                Me.ToolTip8.Active = False
                chkINSMS7In(3) = False
            End If
        End If

        ' Input 8 block, using ToolTip9, the last input box of recipient 4.
        If chkINSMS8(3).Enabled = False Then
            If x > INSMSLeft8 And x < INSMSLeft8 + chkINSMS8(3).Size.Width And y > INSMSTop8 And y < INSMSTop8 + chkINSMS8(3).Size.Height Then
                '入力８
                If chkINSMS8In(3) = False Then
                    'マウスカーソルがON
                    ToolTip9.Active = True
                    ToolTip9.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "チェックされた入力を監視し通報します。", Me, INSMSLeft8, INSMSTop8 + 50, intTtpTime)
                    chkINSMS8In(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip9.RemoveAll()
                Me.ToolTip9.Active = False
                chkINSMS8In(3) = False
            End If
        End If

        ' Periodic report box of recipient 4, using ToolTip10.
        If chkTeikiSMS(3).Enabled = False Then
            If x > TeikiSMSLeft1 And x < TeikiSMSLeft1 + chkTeikiSMS(3).Size.Width And y > TeikiSMSTop1 And y < TeikiSMSTop1 + chkTeikiSMS(3).Size.Height Then
                '定期通報
                If chkTeikiSMSIn(3) = False Then
                    'マウスカーソルがON
                    ToolTip10.Active = True
                    ' Example: a box at (45, 600) shows its tip at (45, 650) in form coordinates.
                    ToolTip10.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "定期通報する場合はチェックしてください。", Me, TeikiSMSLeft1, TeikiSMSTop1 + 50, intTtpTime)
                    chkTeikiSMSIn(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip10.RemoveAll()
                Me.ToolTip10.Active = False
                chkTeikiSMSIn(3) = False
            End If
        End If

        ' Power loss and return box of recipient 4, the last block in this handler.
        If chkTeihukuSMS(3).Enabled = False Then
            If x > TeihukuLeft1 And x < TeihukuLeft1 + chkTeihukuSMS(3).Size.Width And y > TeihukuTop1 And y < TeihukuTop1 + chkTeihukuSMS(3).Size.Height Then
                '停電復電通報
                If chkTeihukuSMSIN(3) = False Then
                    'マウスカーソルがON
                    ToolTip11.Active = True
                    ' Shown at the box's left edge, 50 pixels below its top, for intTtpTime
                    ' milliseconds.
                    ToolTip11.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & "停電復電時に通報する場合はチェックしてください。", Me, TeihukuLeft1, TeihukuTop1 + 50, intTtpTime)
                    chkTeihukuSMSIN(3) = True
                End If
            Else
                'マウスカーソルがOFF
                ToolTip11.RemoveAll()
                ' Hides ToolTip11 on each move outside the box while the box stays disabled.
                Me.ToolTip11.Active = False
                chkTeihukuSMSIN(3) = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same clearing of all ten shared tooltips on leaving this group box, and of this group's
    ''' flags ending in In.
    ''' </summary>
    Private Sub GpbSMSTel5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gpbSMSTel5.MouseLeave
        ' Same clearing of all ten shared ToolTips on leaving gpbSMSTel5.
        ToolTip2.RemoveAll()
        Me.ToolTip2.Active = False
        ToolTip3.RemoveAll()
        Me.ToolTip3.Active = False
        ToolTip4.RemoveAll()
        Me.ToolTip4.Active = False
        ToolTip5.RemoveAll()
        Me.ToolTip5.Active = False
        ToolTip6.RemoveAll()
        Me.ToolTip6.Active = False
        ToolTip7.RemoveAll()
        Me.ToolTip7.Active = False
        ToolTip8.RemoveAll()
        Me.ToolTip8.Active = False
        ToolTip9.RemoveAll()
        Me.ToolTip9.Active = False
        ToolTip10.RemoveAll()
        Me.ToolTip10.Active = False
        ToolTip11.RemoveAll()
        Me.ToolTip11.Active = False
        ' Index 4 flags are cleared, one past the index 3 used for gpbSMSTel4, following the
        ' pattern where group n pairs with index n minus 1.
        chkINSMS1In(4) = False
        chkINSMS2In(4) = False
        chkINSMS3In(4) = False
        chkINSMS4In(4) = False
        chkINSMS5In(4) = False
        chkINSMS6In(4) = False
        chkINSMS7In(4) = False
        chkINSMS8In(4) = False
        chkTeikiSMSIn(4) = False
        ' The last flag reset. The flags of the other groups keep their values.
        chkTeihukuSMSIN(4) = False
    End Sub

End Class
