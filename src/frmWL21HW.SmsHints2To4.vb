' Shows explanatory tooltips over disabled SMS checkboxes, because a disabled checkbox raises no
' mouse events and shows no tooltip of its own. Each destination group box handles MouseMove and
' works out, by hand, whether the cursor is over one of its disabled checkboxes. Group 2 uses
' index 1 of the checkbox arrays and group 3 uses index 2. Ten ToolTip components (ToolTip2 to
' ToolTip11) are shared by all groups, one per checkbox position. A per-checkbox "In" flag array
' records whether that tooltip is already shown, so it is shown once per hover and not on every
' mouse move. The MouseLeave handlers hide all ten tooltips.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmWL21HW
    Inherits System.Windows.Forms.Form

    'SMS送信先設定　入力画面部品設定フラグ

    'チェックボタン　配列

#Region "sms関連"
    ''' <summary>
    ''' Hover handler for destination 2 (array index 1). It runs for each mouse move over the group
    ''' box, including over its disabled checkboxes, since those do not take the events themselves.
    ''' For each of the ten checkboxes it first computes a form-client rectangle. It then shows or
    ''' hides that checkbox's tooltip, but only while the checkbox is disabled. Enabled checkboxes
    ''' are skipped entirely, so their flags and tooltips are left as they are.
    ''' </summary>
    Private Sub gpbSMSTel2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel2.MouseMove
        '通報先２
        Dim x1, y1 As Integer               '入力1
        Dim x2, y2 As Integer               '入力2
        Dim x3, y3 As Integer               '入力3
        Dim x4, y4 As Integer               '入力4
        Dim x5, y5 As Integer               '入力5
        Dim x6, y6 As Integer               '入力6
        Dim x7, y7 As Integer               '入力7
        Dim x8, y8 As Integer               '入力8
        Dim xTeiki, yTeiki As Integer       'SMS-1
        Dim xTeihuku, yTeihuku As Integer   'SMS-2

        ' Cursor position in form-client coordinates, compared against the checkbox rectangles
        ' built below.
        Dim xCur, yCur As Integer

        '入力1～８
        x1 = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS1(1).Location.X
        ' The checkbox position is relative to its group box, so the group box and pnlSMS offsets
        ' are added to reach form-client coordinates. This holds only while the group box sits
        ' directly in pnlSMS and pnlSMS sits directly on the form. For example, group box
        ' (10,200), pnlSMS (5,40) and checkbox (20,30) give x1=35, y1=270.
        y1 = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS1(1).Location.Y
        x2 = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS2(1).Location.X
        y2 = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS2(1).Location.Y
        x3 = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS3(1).Location.X
        y3 = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS3(1).Location.Y
        x4 = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS4(1).Location.X
        y4 = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS4(1).Location.Y
        x5 = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS5(1).Location.X
        y5 = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS5(1).Location.Y
        x6 = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS6(1).Location.X
        y6 = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS6(1).Location.Y
        x7 = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS7(1).Location.X
        y7 = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS7(1).Location.Y
        x8 = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkINSMS8(1).Location.X
        y8 = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkINSMS8(1).Location.Y

        'SMS-1・SMS-2
        xTeiki = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkTeikiSMS(1).Location.X
        ' The SMS-1 and SMS-2 checkboxes use the same offset sum as inputs 1 to 8, with the same
        ' index 1.
        yTeiki = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkTeikiSMS(1).Location.Y
        xTeihuku = gpbSMSTel2.Location.X + pnlSMS.Location.X + chkTeihukuSMS(1).Location.X
        yTeihuku = gpbSMSTel2.Location.Y + pnlSMS.Location.Y + chkTeihukuSMS(1).Location.Y

        ' Cursor.Position is in screen coordinates, and PointToClient moves it into the same
        ' form-client space as the sums above. The e argument is relative to the group box, so it
        ' is not used here.
        xCur = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
        yCur = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y


        '入力１～8のツールチップ
        If chkINSMS1(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x1 And xCur < x1 + chkINSMS1(1).Size.Width And yCur > y1 And yCur < y1 + chkINSMS1(1).Size.Height Then
                ' The flag stops Show from being called again on every mouse move while the cursor
                ' stays over the checkbox, which would restart the tooltip and its timer.
                If chkINSMS1In(1) = False Then
                    ToolTip2.Active = True
                    ' The tooltip is anchored to the form at the checkbox's left edge and 50
                    ' pixels below its top, and it hides itself after intTtpTime milliseconds. A
                    ' fixed text is followed, on a new line, by TTP_INCHK.
                    ToolTip2.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x1, y1 + 50, intTtpTime)
                    chkINSMS1In(1) = True
                End If
            Else
                ' The cursor is outside this checkbox, so the tooltip is cleared and disabled and
                ' the flag is reset, letting the next entry show it again. This branch runs on
                ' every move outside, not only on the first.
                ToolTip2.RemoveAll()
                ToolTip2.Active = False
                chkINSMS1In(1) = False
            End If
        End If

        ' Input 2 follows the same pattern as input 1, using ToolTip3 and chkINSMS2In(1).
        If chkINSMS2(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x2 And xCur < x2 + chkINSMS2(1).Size.Width And yCur > y2 And yCur < y2 + chkINSMS2(1).Size.Height Then
                If chkINSMS2In(1) = False Then
                    ToolTip3.Active = True
                    ToolTip3.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x2, y2 + 50, intTtpTime)
                    chkINSMS2In(1) = True
                End If
            Else
                ToolTip3.RemoveAll()
                ToolTip3.Active = False
                chkINSMS2In(1) = False
            End If
        End If


        ' Input 3 uses ToolTip4 and chkINSMS3In(1).
        If chkINSMS3(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x3 And xCur < x3 + chkINSMS3(1).Size.Width And yCur > y3 And yCur < y3 + chkINSMS3(1).Size.Height Then
                If chkINSMS3In(1) = False Then
                    ToolTip4.Active = True
                    ToolTip4.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x3, y3 + 50, intTtpTime)
                    chkINSMS3In(1) = True
                End If
            Else
                ToolTip4.RemoveAll()
                ToolTip4.Active = False
                chkINSMS3In(1) = False
            End If
        End If


        ' Input 4 uses ToolTip5 and chkINSMS4In(1).
        If chkINSMS4(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x4 And xCur < x4 + chkINSMS4(1).Size.Width And yCur > y4 And yCur < y4 + chkINSMS4(1).Size.Height Then
                If chkINSMS4In(1) = False Then
                    ToolTip5.Active = True
                    ToolTip5.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x4, y4 + 50, intTtpTime)
                    chkINSMS4In(1) = True
                End If
            Else
                ToolTip5.RemoveAll()
                ToolTip5.Active = False
                chkINSMS4In(1) = False
            End If
        End If


        ' Input 5 uses ToolTip6 and chkINSMS5In(1).
        If chkINSMS5(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x5 And xCur < x5 + chkINSMS5(1).Size.Width And yCur > y5 And yCur < y5 + chkINSMS5(1).Size.Height Then
                If chkINSMS5In(1) = False Then
                    ToolTip6.Active = True
                    ToolTip6.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x5, y5 + 50, intTtpTime)
                    chkINSMS5In(1) = True
                End If
            Else
                ToolTip6.RemoveAll()
                ToolTip6.Active = False
                chkINSMS5In(1) = False
            End If
        End If


        ' Input 6 uses ToolTip7 and chkINSMS6In(1).
        If chkINSMS6(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x6 And xCur < x6 + chkINSMS6(1).Size.Width And yCur > y6 And yCur < y6 + chkINSMS6(1).Size.Height Then
                If chkINSMS6In(1) = False Then
                    ToolTip7.Active = True
                    ToolTip7.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x6, y6 + 50, intTtpTime)
                    chkINSMS6In(1) = True
                End If
            Else
                ToolTip7.RemoveAll()
                ToolTip7.Active = False
                chkINSMS6In(1) = False
            End If
        End If


        ' Input 7 uses ToolTip8 and chkINSMS7In(1).
        If chkINSMS7(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x7 And xCur < x7 + chkINSMS7(1).Size.Width And yCur > y7 And yCur < y7 + chkINSMS7(1).Size.Height Then
                If chkINSMS7In(1) = False Then
                    ToolTip8.Active = True
                    ToolTip8.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x7, y7 + 50, intTtpTime)
                    chkINSMS7In(1) = True
                End If
            Else
                ToolTip8.RemoveAll()
                ToolTip8.Active = False
                chkINSMS7In(1) = False
            End If
        End If


        ' Input 8 uses ToolTip9 and chkINSMS8In(1).
        If chkINSMS8(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x8 And xCur < x8 + chkINSMS8(1).Size.Width And yCur > y8 And yCur < y8 + chkINSMS8(1).Size.Height Then
                If chkINSMS8In(1) = False Then
                    ToolTip9.Active = True
                    ToolTip9.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x8, y8 + 50, intTtpTime)
                    chkINSMS8In(1) = True
                End If
            Else
                ToolTip9.RemoveAll()
                ToolTip9.Active = False
                chkINSMS8In(1) = False
            End If
        End If

        'SMS-1のToolTipText
        If chkTeikiSMS(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > xTeiki And xCur < xTeiki + chkTeikiSMS(1).Size.Width And yCur > yTeiki And yCur < yTeiki + chkTeikiSMS(1).Size.Height Then
                ' SMS-1 keeps its own flag array, chkTeikiSMSIn, indexed like the checkbox array.
                If chkTeikiSMSIn(1) = False Then
                    ToolTip10.Active = True
                    ' The same fixed first line is shown, but the second line is TTP_TEIKICHK
                    ' instead of TTP_INCHK.
                    ToolTip10.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIKICHK, Me, xTeiki, yTeiki + 50, intTtpTime)
                    chkTeikiSMSIn(1) = True
                End If
            Else
                ToolTip10.RemoveAll()
                ToolTip10.Active = False
                chkTeikiSMSIn(1) = False
            End If
        End If

        'SMS-2のToolTipText
        If chkTeihukuSMS(1).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > xTeihuku And xCur < xTeihuku + chkTeihukuSMS(1).Size.Width And yCur > yTeihuku And yCur < yTeihuku + chkTeihukuSMS(1).Size.Height Then
                ' The SMS-2 flag array is spelled chkTeihukuSMSIN, with a capital N, and that
                ' spelling must be kept when it is referenced.
                If chkTeihukuSMSIN(1) = False Then
                    ToolTip11.Active = True
                    ' The second line of this tooltip is TTP_TEIHUKUCHK.
                    ToolTip11.Show("通報先２のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIHUKUCHK, Me, xTeihuku, yTeihuku + 50, intTtpTime)
                    chkTeihukuSMSIN(1) = True
                End If
            Else
                ToolTip11.RemoveAll()
                ToolTip11.Active = False
                chkTeihukuSMSIN(1) = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when the cursor leaves the destination 3 group box. It hides all ten shared tooltips,
    ''' whichever group showed them, and leaves the "In" flags untouched. A flag left True is
    ''' cleared by the next MouseMove that finds the cursor outside that checkbox.
    ''' </summary>
    Private Sub gpbSMSTel3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gpbSMSTel3.MouseLeave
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
    ''' Hover handler for destination 3, identical to the destination 2 handler except that it uses
    ''' gpbSMSTel3 offsets and index 2 of every checkbox and flag array. The same ToolTip2 to
    ''' ToolTip11 instances are reused, so a tooltip shown from one group can be replaced from
    ''' another.
    ''' </summary>
    Private Sub gpbSMSTel3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel3.MouseMove
        '通報先３
        Dim x1, y1 As Integer   '入力1
        Dim x2, y2 As Integer   '入力2
        Dim x3, y3 As Integer   '入力3
        Dim x4, y4 As Integer   '入力4
        Dim x5, y5 As Integer   '入力5
        Dim x6, y6 As Integer   '入力6
        Dim x7, y7 As Integer   '入力7
        Dim x8, y8 As Integer   '入力8
        Dim xTeiki, yTeiki As Integer       'SMS-1
        Dim xTeihuku, yTeihuku As Integer   'SMS-2
        Dim xCur, yCur As Integer
        '入力１～８
        x1 = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS1(2).Location.X
        ' The offset sum gives form-client coordinates and needs the same nesting as destination
        ' 2. For example, group box (10,320), pnlSMS (5,40) and checkbox (20,30) give x1=35,
        ' y1=390.
        y1 = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS1(2).Location.Y
        x2 = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS2(2).Location.X
        y2 = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS2(2).Location.Y
        x3 = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS3(2).Location.X
        y3 = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS3(2).Location.Y
        x4 = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS4(2).Location.X
        y4 = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS4(2).Location.Y
        x5 = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS5(2).Location.X
        y5 = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS5(2).Location.Y
        x6 = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS6(2).Location.X
        y6 = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS6(2).Location.Y
        x7 = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS7(2).Location.X
        y7 = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS7(2).Location.Y
        x8 = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkINSMS8(2).Location.X
        y8 = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkINSMS8(2).Location.Y

        'SMS-1・SMS-2
        xTeiki = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkTeikiSMS(2).Location.X
        yTeiki = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkTeikiSMS(2).Location.Y
        xTeihuku = gpbSMSTel3.Location.X + pnlSMS.Location.X + chkTeihukuSMS(2).Location.X
        yTeihuku = gpbSMSTel3.Location.Y + pnlSMS.Location.Y + chkTeihukuSMS(2).Location.Y

        ' The cursor is read in screen coordinates and moved into form-client space so that it can
        ' be compared with the sums above.
        xCur = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
        yCur = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y

        '入力１～8のツールチップ
        If chkINSMS1(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x1 And xCur < x1 + chkINSMS1(2).Size.Width And yCur > y1 And yCur < y1 + chkINSMS1(2).Size.Height Then
                ' The index 2 flag gives destination 3 its own shown-state for input 1, separate
                ' from destination 2's index 1 flag.
                If chkINSMS1In(2) = False Then
                    ToolTip2.Active = True
                    ' The text names destination 3, and the anchor is the checkbox's left edge and
                    ' 50 pixels below its top. With x1=35 and y1=390, the tooltip appears at
                    ' (35,440).
                    ToolTip2.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x1, y1 + 50, intTtpTime)
                    chkINSMS1In(2) = True
                End If
            Else
                ' Once the cursor is outside, ToolTip2 is cleared even if destination 2 showed it,
                ' because both groups share it.
                ToolTip2.RemoveAll()
                ToolTip2.Active = False
                chkINSMS1In(2) = False
            End If
        End If

        ' Input 2 uses ToolTip3 and chkINSMS2In(2). Each later block moves one ToolTip number
        ' further along.
        If chkINSMS2(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x2 And xCur < x2 + chkINSMS2(2).Size.Width And yCur > y2 And yCur < y2 + chkINSMS2(2).Size.Height Then
                If chkINSMS2In(2) = False Then
                    ToolTip3.Active = True
                    ToolTip3.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x2, y2 + 50, intTtpTime)
                    chkINSMS2In(2) = True
                End If
            Else
                ToolTip3.RemoveAll()
                ToolTip3.Active = False
                chkINSMS2In(2) = False
            End If
        End If


        ' Input 3 uses ToolTip4 and chkINSMS3In(2).
        If chkINSMS3(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x3 And xCur < x3 + chkINSMS3(2).Size.Width And yCur > y3 And yCur < y3 + chkINSMS3(2).Size.Height Then
                If chkINSMS3In(2) = False Then
                    ToolTip4.Active = True
                    ToolTip4.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x3, y3 + 50, intTtpTime)
                    chkINSMS3In(2) = True
                End If
            Else
                ToolTip4.RemoveAll()
                ToolTip4.Active = False
                chkINSMS3In(2) = False
            End If
        End If


        ' Input 4 uses ToolTip5 and chkINSMS4In(2).
        If chkINSMS4(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x4 And xCur < x4 + chkINSMS4(2).Size.Width And yCur > y4 And yCur < y4 + chkINSMS4(2).Size.Height Then
                If chkINSMS4In(2) = False Then
                    ToolTip5.Active = True
                    ToolTip5.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x4, y4 + 50, intTtpTime)
                    chkINSMS4In(2) = True
                End If
            Else
                ToolTip5.RemoveAll()
                ToolTip5.Active = False
                chkINSMS4In(2) = False
            End If
        End If


        ' Input 5 uses ToolTip6 and chkINSMS5In(2).
        If chkINSMS5(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x5 And xCur < x5 + chkINSMS5(2).Size.Width And yCur > y5 And yCur < y5 + chkINSMS5(2).Size.Height Then
                If chkINSMS5In(2) = False Then
                    ToolTip6.Active = True
                    ToolTip6.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x5, y5 + 50, intTtpTime)
                    chkINSMS5In(2) = True
                End If
            Else
                ToolTip6.RemoveAll()
                ToolTip6.Active = False
                chkINSMS5In(2) = False
            End If
        End If


        ' Input 6 uses ToolTip7 and chkINSMS6In(2).
        If chkINSMS6(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x6 And xCur < x6 + chkINSMS6(2).Size.Width And yCur > y6 And yCur < y6 + chkINSMS6(2).Size.Height Then
                If chkINSMS6In(2) = False Then
                    ToolTip7.Active = True
                    ToolTip7.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x6, y6 + 50, intTtpTime)
                    chkINSMS6In(2) = True
                End If
            Else
                ToolTip7.RemoveAll()
                ToolTip7.Active = False
                chkINSMS6In(2) = False
            End If
        End If


        ' Input 7 uses ToolTip8 and chkINSMS7In(2).
        If chkINSMS7(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x7 And xCur < x7 + chkINSMS7(2).Size.Width And yCur > y7 And yCur < y7 + chkINSMS7(2).Size.Height Then
                If chkINSMS7In(2) = False Then
                    ToolTip8.Active = True
                    ToolTip8.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x7, y7 + 50, intTtpTime)
                    chkINSMS7In(2) = True
                End If
            Else
                ToolTip8.RemoveAll()
                ToolTip8.Active = False
                chkINSMS7In(2) = False
            End If
        End If


        ' Input 8 uses ToolTip9 and chkINSMS8In(2).
        If chkINSMS8(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > x8 And xCur < x8 + chkINSMS8(2).Size.Width And yCur > y8 And yCur < y8 + chkINSMS8(2).Size.Height Then
                If chkINSMS8In(2) = False Then
                    ToolTip9.Active = True
                    ToolTip9.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x8, y8 + 50, intTtpTime)
                    chkINSMS8In(2) = True
                End If
            Else
                ToolTip9.RemoveAll()
                ToolTip9.Active = False
                chkINSMS8In(2) = False
            End If
        End If

        'SMS-1のToolTipText
        If chkTeikiSMS(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > xTeiki And xCur < xTeiki + chkTeikiSMS(2).Size.Width And yCur > yTeiki And yCur < yTeiki + chkTeikiSMS(2).Size.Height Then
                ' SMS-1 for destination 3 uses chkTeikiSMSIn(2) and ToolTip10, with TTP_TEIKICHK
                ' as the second line.
                If chkTeikiSMSIn(2) = False Then
                    ToolTip10.Active = True
                    ToolTip10.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIKICHK, Me, xTeiki, yTeiki + 50, intTtpTime)
                    chkTeikiSMSIn(2) = True
                End If
            Else
                ToolTip10.RemoveAll()
                ToolTip10.Active = False
                chkTeikiSMSIn(2) = False
            End If
        End If

        'SMS-2のToolTipText
        If chkTeihukuSMS(2).Enabled = False Then
            'DisabledなのはSMS通報disableの時のみだから
            If xCur > xTeihuku And xCur < xTeihuku + chkTeihukuSMS(2).Size.Width And yCur > yTeihuku And yCur < yTeihuku + chkTeihukuSMS(2).Size.Height Then
                ' SMS-2 for destination 3 uses chkTeihukuSMSIN(2) and ToolTip11, with
                ' TTP_TEIHUKUCHK as the second line.
                If chkTeihukuSMSIN(2) = False Then
                    ToolTip11.Active = True
                    ToolTip11.Show("通報先３のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIHUKUCHK, Me, xTeihuku, yTeihuku + 50, intTtpTime)
                    chkTeihukuSMSIN(2) = True
                End If
            Else
                ToolTip11.RemoveAll()
                ToolTip11.Active = False
                chkTeihukuSMSIN(2) = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when the cursor leaves the destination 4 group box and hides all ten shared tooltips,
    ''' like the destination 3 handler. RemoveAll drops any shown text, and setting Active to False
    ''' keeps the tooltips hidden until a MouseMove handler turns one back on.
    ''' </summary>
    Private Sub gpbSMSTel4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gpbSMSTel4.MouseLeave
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
#End Region

End Class
