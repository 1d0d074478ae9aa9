' Shows hover hints explaining why an SMS notification checkbox is disabled: the option works only
' once the SMS phone number of that notification destination is set. A disabled checkbox raises no
' mouse events, so the MouseMove handler of the surrounding group box hit-tests the cursor against
' each checkbox's rectangle itself. It builds that rectangle by adding the group box, pnlSMS and
' checkbox offsets into form-client coordinates. Each of the ten checkbox kinds has its own
' ToolTip (ToolTip2 to ToolTip11) and a per-destination In flag that records whether its hint is
' already showing, so a hint appears once on entry and is cleared on exit. The MouseLeave handlers
' close all ten tooltips at once.
Partial Friend Class frmWL21HW
    Inherits System.Windows.Forms.Form
#Region " Windows フォーム デザイナで生成されたコード "

#End Region

    ''' <summary>
    ''' Works on index 3 of every control and flag array, the zero-based slot for the fourth
    ''' destination named in the message text (通報先４). Each of the ten checkboxes is tested
    ''' independently on every move event, and nothing is cached between events.
    ''' </summary>
    Private Sub gpbSMSTel4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel4.MouseMove
        ' L and T pairs hold the left and top of each checkbox in form-client pixels, and the Tik
        ' and Tfk pairs are for chkTeikiSMS and chkTeihukuSMS.
        Dim L1, T1, L2, T2, L3, T3, L4, T4, L5, T5, L6, T6, L7, T7, L8, T8 As Integer
        Dim LTik, TTik, LTfk, TTfk As Integer
        Dim x, y As Integer
        Dim gpbX As Integer
        Dim gpbY As Integer
        ' The group box position is read on every event, so a group box that has been moved or
        ' re-laid out is still hit-tested at its current place.
        gpbX = gpbSMSTel4.Location.X
        gpbY = gpbSMSTel4.Location.Y
        ' Example: group box at (10, 200), pnlSMS at (5, 20) and checkbox at (30, 40) give L1 = 45
        ' and T1 = 260, the checkbox origin in the same space that PointToClient returns.
        L1 = gpbX + pnlSMS.Location.X + chkINSMS1(3).Location.X
        T1 = gpbY + pnlSMS.Location.Y + chkINSMS1(3).Location.Y
        L2 = gpbX + pnlSMS.Location.X + chkINSMS2(3).Location.X
        T2 = gpbY + pnlSMS.Location.Y + chkINSMS2(3).Location.Y
        L3 = gpbX + pnlSMS.Location.X + chkINSMS3(3).Location.X
        T3 = gpbY + pnlSMS.Location.Y + chkINSMS3(3).Location.Y
        L4 = gpbX + pnlSMS.Location.X + chkINSMS4(3).Location.X
        T4 = gpbY + pnlSMS.Location.Y + chkINSMS4(3).Location.Y
        L5 = gpbX + pnlSMS.Location.X + chkINSMS5(3).Location.X
        T5 = gpbY + pnlSMS.Location.Y + chkINSMS5(3).Location.Y
        L6 = gpbX + pnlSMS.Location.X + chkINSMS6(3).Location.X
        T6 = gpbY + pnlSMS.Location.Y + chkINSMS6(3).Location.Y
        L7 = gpbX + pnlSMS.Location.X + chkINSMS7(3).Location.X
        T7 = gpbY + pnlSMS.Location.Y + chkINSMS7(3).Location.Y
        L8 = gpbX + pnlSMS.Location.X + chkINSMS8(3).Location.X
        T8 = gpbY + pnlSMS.Location.Y + chkINSMS8(3).Location.Y
        LTik = gpbX + pnlSMS.Location.X + chkTeikiSMS(3).Location.X
        TTik = gpbY + pnlSMS.Location.Y + chkTeikiSMS(3).Location.Y
        LTfk = gpbX + pnlSMS.Location.X + chkTeihukuSMS(3).Location.X
        TTfk = gpbY + pnlSMS.Location.Y + chkTeihukuSMS(3).Location.Y
        ' Cursor.Position is in screen coordinates, and PointToClient turns it into form-client
        ' coordinates so it can be compared with the L and T values. e.X and e.Y are not used
        ' because they are relative to the group box.
        x = Me.PointToClient(Cursor.Position).X
        y = Me.PointToClient(Cursor.Position).Y
        ' Only a disabled checkbox gets a hint. When it is enabled the whole block is skipped, and
        ' its tooltip and flag keep whatever state they had.
        If chkINSMS1(3).Enabled = False Then
            ' The comparisons are strict, so border pixels count as outside. With L1 = 45 and
            ' width 80, x from 46 to 124 is inside, while x = 45 or x = 125 takes the Else branch
            ' and hides the hint.
            If (x > L1 And x < L1 + chkINSMS1(3).Size.Width) And (y > T1 And y < T1 + chkINSMS1(3).Size.Height) Then
                ' MouseMove fires again and again while the cursor stays on the checkbox. The flag
                ' lets Show run only on the first event after entry, so the hint is not restarted
                ' and its display time is not reset on each move.
                If chkINSMS1In(3) = False Then
                    ' Active has to be turned back on before Show, because the Else branch and the
                    ' MouseLeave handlers leave this tooltip inactive.
                    ToolTip2.Active = True
                    ' The hint is placed relative to the form, at the checkbox's left edge and 50
                    ' pixels below its top, and it stays up for intTtpTime milliseconds. The first
                    ' line says the option is valid when destination 4's SMS phone number is set,
                    ' and TTP_INCHK supplies the second line.
                    ToolTip2.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L1, T1 + 50, intTtpTime)
                    chkINSMS1In(3) = True
                End If
            Else
                ' This runs on every move outside the rectangle, even when no hint is up. It
                ' clears the tooltip and resets the flag, so the next entry shows the hint again.
                ToolTip2.RemoveAll()
                ToolTip2.Active = False
                chkINSMS1In(3) = False
            End If
        End If
        ' Same pattern for the second IN checkbox. Each of the eight IN checkbox rows has its own
        ' ToolTip, so hiding one row's hint never closes another's.
        If chkINSMS2(3).Enabled = False Then
            If (x > L2 And x < L2 + chkINSMS2(3).Size.Width) And (y > T2 And y < T2 + chkINSMS2(3).Size.Height) Then
                If chkINSMS2In(3) = False Then
                    ToolTip3.Active = True
                    ToolTip3.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L2, T2 + 50, intTtpTime)
                    chkINSMS2In(3) = True
                End If
            Else
                ToolTip3.RemoveAll()
                ToolTip3.Active = False
                chkINSMS2In(3) = False
            End If
        End If
        If chkINSMS3(3).Enabled = False Then
            If (x > L3 And x < L3 + chkINSMS3(3).Size.Width) And (y > T3 And y < T3 + chkINSMS3(3).Size.Height) Then
                If chkINSMS3In(3) = False Then
                    ToolTip4.Active = True
                    ToolTip4.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L3, T3 + 50, intTtpTime)
                    chkINSMS3In(3) = True
                End If
            Else
                ToolTip4.RemoveAll()
                ToolTip4.Active = False
                chkINSMS3In(3) = False
            End If
        End If
        If chkINSMS4(3).Enabled = False Then
            If (x > L4 And x < L4 + chkINSMS4(3).Size.Width) And (y > T4 And y < T4 + chkINSMS4(3).Size.Height) Then
                If chkINSMS4In(3) = False Then
                    ToolTip5.Active = True
                    ToolTip5.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L4, T4 + 50, intTtpTime)
                    chkINSMS4In(3) = True
                End If
            Else
                ToolTip5.RemoveAll()
                ToolTip5.Active = False
                chkINSMS4In(3) = False
            End If
        End If
        If chkINSMS5(3).Enabled = False Then
            If (x > L5 And x < L5 + chkINSMS5(3).Size.Width) And (y > T5 And y < T5 + chkINSMS5(3).Size.Height) Then
                If chkINSMS5In(3) = False Then
                    ToolTip6.Active = True
                    ToolTip6.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L5, T5 + 50, intTtpTime)
                    chkINSMS5In(3) = True
                End If
            Else
                ToolTip6.RemoveAll()
                ToolTip6.Active = False
                chkINSMS5In(3) = False
            End If
        End If
        If chkINSMS6(3).Enabled = False Then
            If (x > L6 And x < L6 + chkINSMS6(3).Size.Width) And (y > T6 And y < T6 + chkINSMS6(3).Size.Height) Then
                If chkINSMS6In(3) = False Then
                    ToolTip7.Active = True
                    ToolTip7.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L6, T6 + 50, intTtpTime)
                    chkINSMS6In(3) = True
                End If
            Else
                ToolTip7.RemoveAll()
                ToolTip7.Active = False
                chkINSMS6In(3) = False
            End If
        End If
        If chkINSMS7(3).Enabled = False Then
            If (x > L7 And x < L7 + chkINSMS7(3).Size.Width) And (y > T7 And y < T7 + chkINSMS7(3).Size.Height) Then
                If chkINSMS7In(3) = False Then
                    ToolTip8.Active = True
                    ToolTip8.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L7, T7 + 50, intTtpTime)
                    chkINSMS7In(3) = True
                End If
            Else
                ToolTip8.RemoveAll()
                ToolTip8.Active = False
                chkINSMS7In(3) = False
            End If
        End If
        ' The last IN checkbox row uses ToolTip9, which is the last of the eight tooltips paired
        ' with chkINSMS1 to chkINSMS8.
        If chkINSMS8(3).Enabled = False Then
            If (x > L8 And x < L8 + chkINSMS8(3).Size.Width) And (y > T8 And y < T8 + chkINSMS8(3).Size.Height) Then
                If chkINSMS8In(3) = False Then
                    ToolTip9.Active = True
                    ToolTip9.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L8, T8 + 50, intTtpTime)
                    chkINSMS8In(3) = True
                End If
            Else
                ToolTip9.RemoveAll()
                ToolTip9.Active = False
                chkINSMS8In(3) = False
            End If
        End If
        ' The Teiki checkbox differs only in its tooltip (ToolTip10), its flag array
        ' (chkTeikiSMSIn) and its second message line, which comes from TTP_TEIKICHK instead of
        ' TTP_INCHK.
        If chkTeikiSMS(3).Enabled = False Then
            If (x > LTik And x < LTik + chkTeikiSMS(3).Size.Width) And (y > TTik And y < TTik + chkTeikiSMS(3).Size.Height) Then
                If chkTeikiSMSIn(3) = False Then
                    ToolTip10.Active = True
                    ToolTip10.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_TEIKICHK, Me, LTik, TTik + 50, intTtpTime)
                    chkTeikiSMSIn(3) = True
                End If
            Else
                ToolTip10.RemoveAll()
                ToolTip10.Active = False
                chkTeikiSMSIn(3) = False
            End If
        End If
        ' The Teihuku checkbox uses ToolTip11 and TTP_TEIHUKUCHK, and its flag array is
        ' chkTeihukuSMSIN.
        If chkTeihukuSMS(3).Enabled = False Then
            If (x > LTfk And x < LTfk + chkTeihukuSMS(3).Size.Width) And (y > TTfk And y < TTfk + chkTeihukuSMS(3).Size.Height) Then
                If chkTeihukuSMSIN(3) = False Then
                    ToolTip11.Active = True
                    ToolTip11.Show("通報先４のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_TEIHUKUCHK, Me, LTfk, TTfk + 50, intTtpTime)
                    chkTeihukuSMSIN(3) = True
                End If
            Else
                ToolTip11.RemoveAll()
                ToolTip11.Active = False
                chkTeihukuSMSIN(3) = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes and deactivates every hint tooltip when the cursor leaves the fifth destination's
    ''' group box. The In flags at index 4 are not changed here; only the MouseMove handler resets
    ''' them, when it sees the cursor outside a checkbox.
    ''' </summary>
    Private Sub gpbSMSTel5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gpbSMSTel5.MouseLeave
        ToolTip2.RemoveAll()
        ToolTip2.Active = False
        ToolTip3.RemoveAll()
        ToolTip3.Active = False
        ToolTip4.RemoveAll()
        ToolTip4.Active = False
        ToolTip5.RemoveAll()
        ToolTip5.Active = False
        ToolTip6.RemoveAll()
        ToolTip6.Active = False
        ToolTip7.RemoveAll()
        ToolTip7.Active = False
        ToolTip8.RemoveAll()
        ToolTip8.Active = False
        ToolTip9.RemoveAll()
        ToolTip9.Active = False
        ToolTip10.RemoveAll()
        ToolTip10.Active = False
        ToolTip11.RemoveAll()
        ToolTip11.Active = False
    End Sub

    ''' <summary>
    ''' Mirrors the fourth destination's handler with index 4 and the 通報先５ message, and reads its
    ''' offsets from gpbSMSTel5. The flag arrays are indexed by destination, so this group keeps its
    ''' own hint state, but the ToolTip components are shared with the other groups.
    ''' </summary>
    Private Sub gpbSMSTel5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel5.MouseMove
        Dim L1, T1, L2, T2, L3, T3, L4, T4, L5, T5, L6, T6, L7, T7, L8, T8 As Integer
        Dim LTik, TTik, LTfk, TTfk As Integer
        Dim x, y As Integer
        Dim gpbX As Integer
        Dim gpbY As Integer
        gpbX = gpbSMSTel5.Location.X
        gpbY = gpbSMSTel5.Location.Y
        ' The same sum as for destination 4, using the fifth group box's position and the index-4
        ' checkboxes. Different coordinates follow only from the group box location, since pnlSMS
        ' is added in both.
        L1 = gpbX + pnlSMS.Location.X + chkINSMS1(4).Location.X
        T1 = gpbY + pnlSMS.Location.Y + chkINSMS1(4).Location.Y
        L2 = gpbX + pnlSMS.Location.X + chkINSMS2(4).Location.X
        T2 = gpbY + pnlSMS.Location.Y + chkINSMS2(4).Location.Y
        L3 = gpbX + pnlSMS.Location.X + chkINSMS3(4).Location.X
        T3 = gpbY + pnlSMS.Location.Y + chkINSMS3(4).Location.Y
        L4 = gpbX + pnlSMS.Location.X + chkINSMS4(4).Location.X
        T4 = gpbY + pnlSMS.Location.Y + chkINSMS4(4).Location.Y
        L5 = gpbX + pnlSMS.Location.X + chkINSMS5(4).Location.X
        T5 = gpbY + pnlSMS.Location.Y + chkINSMS5(4).Location.Y
        L6 = gpbX + pnlSMS.Location.X + chkINSMS6(4).Location.X
        T6 = gpbY + pnlSMS.Location.Y + chkINSMS6(4).Location.Y
        L7 = gpbX + pnlSMS.Location.X + chkINSMS7(4).Location.X
        T7 = gpbY + pnlSMS.Location.Y + chkINSMS7(4).Location.Y
        L8 = gpbX + pnlSMS.Location.X + chkINSMS8(4).Location.X
        T8 = gpbY + pnlSMS.Location.Y + chkINSMS8(4).Location.Y
        LTik = gpbX + pnlSMS.Location.X + chkTeikiSMS(4).Location.X
        TTik = gpbY + pnlSMS.Location.Y + chkTeikiSMS(4).Location.Y
        LTfk = gpbX + pnlSMS.Location.X + chkTeihukuSMS(4).Location.X
        TTfk = gpbY + pnlSMS.Location.Y + chkTeihukuSMS(4).Location.Y
        x = Me.PointToClient(Cursor.Position).X
        y = Me.PointToClient(Cursor.Position).Y
        ' Only disabled checkboxes get a hint, and the test uses the index-4 control, not the one
        ' from destination 4.
        If chkINSMS1(4).Enabled = False Then
            If (x > L1 And x < L1 + chkINSMS1(4).Size.Width) And (y > T1 And y < T1 + chkINSMS1(4).Size.Height) Then
                If chkINSMS1In(4) = False Then
                    ToolTip2.Active = True
                    ' The first line names destination 5, and the position and duration follow the
                    ' same rule as in the fourth destination's handler: the left edge, 50 pixels
                    ' below the top, for intTtpTime.
                    ToolTip2.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L1, T1 + 50, intTtpTime)
                    chkINSMS1In(4) = True
                End If
            Else
                ' ToolTip2 also serves chkINSMS1 of destination 4, so this RemoveAll would also
                ' close a hint that handler had shown. The flag at index 3 would then stay set.
                ToolTip2.RemoveAll()
                ToolTip2.Active = False
                chkINSMS1In(4) = False
            End If
        End If
        If chkINSMS2(4).Enabled = False Then
            If (x > L2 And x < L2 + chkINSMS2(4).Size.Width) And (y > T2 And y < T2 + chkINSMS2(4).Size.Height) Then
                If chkINSMS2In(4) = False Then
                    ToolTip3.Active = True
                    ToolTip3.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L2, T2 + 50, intTtpTime)
                    chkINSMS2In(4) = True
                End If
            Else
                ToolTip3.RemoveAll()
                ToolTip3.Active = False
                chkINSMS2In(4) = False
            End If
        End If
        If chkINSMS3(4).Enabled = False Then
            If (x > L3 And x < L3 + chkINSMS3(4).Size.Width) And (y > T3 And y < T3 + chkINSMS3(4).Size.Height) Then
                If chkINSMS3In(4) = False Then
                    ToolTip4.Active = True
                    ToolTip4.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L3, T3 + 50, intTtpTime)
                    chkINSMS3In(4) = True
                End If
            Else
                ToolTip4.RemoveAll()
                ToolTip4.Active = False
                chkINSMS3In(4) = False
            End If
        End If
        If chkINSMS4(4).Enabled = False Then
            If (x > L4 And x < L4 + chkINSMS4(4).Size.Width) And (y > T4 And y < T4 + chkINSMS4(4).Size.Height) Then
                If chkINSMS4In(4) = False Then
                    ToolTip5.Active = True
                    ToolTip5.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L4, T4 + 50, intTtpTime)
                    chkINSMS4In(4) = True
                End If
            Else
                ToolTip5.RemoveAll()
                ToolTip5.Active = False
                chkINSMS4In(4) = False
            End If
        End If
        If chkINSMS5(4).Enabled = False Then
            If (x > L5 And x < L5 + chkINSMS5(4).Size.Width) And (y > T5 And y < T5 + chkINSMS5(4).Size.Height) Then
                If chkINSMS5In(4) = False Then
                    ToolTip6.Active = True
                    ToolTip6.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L5, T5 + 50, intTtpTime)
                    chkINSMS5In(4) = True
                End If
            Else
                ToolTip6.RemoveAll()
                ToolTip6.Active = False
                chkINSMS5In(4) = False
            End If
        End If
        If chkINSMS6(4).Enabled = False Then
            If (x > L6 And x < L6 + chkINSMS6(4).Size.Width) And (y > T6 And y < T6 + chkINSMS6(4).Size.Height) Then
                If chkINSMS6In(4) = False Then
                    ToolTip7.Active = True
                    ToolTip7.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L6, T6 + 50, intTtpTime)
                    chkINSMS6In(4) = True
                End If
            Else
                ToolTip7.RemoveAll()
                ToolTip7.Active = False
                chkINSMS6In(4) = False
            End If
        End If
        If chkINSMS7(4).Enabled = False Then
            If (x > L7 And x < L7 + chkINSMS7(4).Size.Width) And (y > T7 And y < T7 + chkINSMS7(4).Size.Height) Then
                If chkINSMS7In(4) = False Then
                    ToolTip8.Active = True
                    ToolTip8.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L7, T7 + 50, intTtpTime)
                    chkINSMS7In(4) = True
                End If
            Else
                ToolTip8.RemoveAll()
                ToolTip8.Active = False
                chkINSMS7In(4) = False
            End If
        End If
        If chkINSMS8(4).Enabled = False Then
            If (x > L8 And x < L8 + chkINSMS8(4).Size.Width) And (y > T8 And y < T8 + chkINSMS8(4).Size.Height) Then
                If chkINSMS8In(4) = False Then
                    ToolTip9.Active = True
                    ToolTip9.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_INCHK, Me, L8, T8 + 50, intTtpTime)
                    chkINSMS8In(4) = True
                End If
            Else
                ToolTip9.RemoveAll()
                ToolTip9.Active = False
                chkINSMS8In(4) = False
            End If
        End If
        ' The Teiki hint for destination 5 uses ToolTip10 and TTP_TEIKICHK, with its state in
        ' chkTeikiSMSIn(4).
        If chkTeikiSMS(4).Enabled = False Then
            If (x > LTik And x < LTik + chkTeikiSMS(4).Size.Width) And (y > TTik And y < TTik + chkTeikiSMS(4).Size.Height) Then
                If chkTeikiSMSIn(4) = False Then
                    ToolTip10.Active = True
                    ToolTip10.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_TEIKICHK, Me, LTik, TTik + 50, intTtpTime)
                    chkTeikiSMSIn(4) = True
                End If
            Else
                ToolTip10.RemoveAll()
                ToolTip10.Active = False
                chkTeikiSMSIn(4) = False
            End If
        End If
        ' The Teihuku hint for destination 5 uses ToolTip11 and TTP_TEIHUKUCHK, with its state in
        ' chkTeihukuSMSIN(4).
        If chkTeihukuSMS(4).Enabled = False Then
            If (x > LTfk And x < LTfk + chkTeihukuSMS(4).Size.Width) And (y > TTfk And y < TTfk + chkTeihukuSMS(4).Size.Height) Then
                If chkTeihukuSMSIN(4) = False Then
                    ToolTip11.Active = True
                    ToolTip11.Show("通報先５のSMS電話番号が設定されているときに有効です。" & vbCrLf & _
                             TTP_TEIHUKUCHK, Me, LTfk, TTfk + 50, intTtpTime)
                    chkTeihukuSMSIN(4) = True
                End If
            Else
                ' Hides the Teihuku hint once the cursor is outside its rectangle and re-arms
                ' index 4, so moving back over the disabled checkbox shows it again.
                ToolTip11.RemoveAll()
                ToolTip11.Active = False
                chkTeihukuSMSIN(4) = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes all ten hint tooltips when the cursor leaves the sixth destination's group box. As
    ''' with the other leave handler, none of the In flags are touched here, so those at index 5
    ''' keep their values.
    ''' </summary>
    Private Sub gpbSMSTel6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gpbSMSTel6.MouseLeave
        ToolTip2.RemoveAll()
        ToolTip2.Active = False
        ToolTip3.RemoveAll()
        ToolTip3.Active = False
        ToolTip4.RemoveAll()
        ToolTip4.Active = False
        ToolTip5.RemoveAll()
        ToolTip5.Active = False
        ToolTip6.RemoveAll()
        ToolTip6.Active = False
        ToolTip7.RemoveAll()
        ToolTip7.Active = False
        ToolTip8.RemoveAll()
        ToolTip8.Active = False
        ToolTip9.RemoveAll()
        ToolTip9.Active = False
        ToolTip10.RemoveAll()
        ToolTip10.Active = False
        ToolTip11.RemoveAll()
        ToolTip11.Active = False
    End Sub
End Class
