' Shows explanatory tooltips over disabled check boxes, for destination 6's SMS settings and
' destination 1's settings. A disabled check box does not get its own mouse events in Windows
' Forms, so the enclosing container's MouseMove does the hit test. It sums the container chain's
' Location offsets to put each box in form client coordinates and compares them with the cursor.
' Each box has its own ToolTip component and a Boolean "In" flag per index, so a tooltip is shown
' once on entry and cleared on exit. The frames' MouseLeave handlers hide all ten tooltips.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmWL21HW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each mouse move over gpbSMSTel6 and checks ten boxes in a fixed order: the eight
    ''' chkINSMS boxes, then chkTeikiSMS and chkTeihukuSMS. All use index 5, the element the tooltip
    ''' text ties to destination 6. Each box is tested on its own. Only a box with Enabled False is
    ''' considered; an enabled box is skipped, and its flag and tooltip stay as they were.
    ''' </summary>
    Private Sub gpbSMSTel6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel6.MouseMove
        ' Each position is gpbSMSTel6's Location plus pnlSMS's Location plus the box's Location.
        ' This equals the box's top-left corner in the form's client area only when the containers
        ' are nested on the form with no other offset between them. For example, with pnlSMS at
        ' (5, 100), gpbSMSTel6 at (10, 20) and chkINSMS1(5) at (30, 40), IN1x is 45 and IN1y is
        ' 160. gpbX only shortens the first X sum; the other lines repeat the full addition.
        Dim gpbX As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X
        Dim IN1x As Integer = gpbX + chkINSMS1(5).Location.X
        Dim IN1y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS1(5).Location.Y
        Dim IN2x As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS2(5).Location.X
        Dim IN2y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS2(5).Location.Y
        Dim IN3x As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS3(5).Location.X
        Dim IN3y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS3(5).Location.Y
        Dim IN4x As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS4(5).Location.X
        Dim IN4y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS4(5).Location.Y
        Dim IN5x As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS5(5).Location.X
        Dim IN5y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS5(5).Location.Y
        Dim IN6x As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS6(5).Location.X
        Dim IN6y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS6(5).Location.Y
        Dim IN7x As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS7(5).Location.X
        Dim IN7y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS7(5).Location.Y
        Dim IN8x As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkINSMS8(5).Location.X
        Dim IN8y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkINSMS8(5).Location.Y

        Dim Zen1x As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkTeikiSMS(5).Location.X
        Dim Zen1y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkTeikiSMS(5).Location.Y
        Dim Tei1x As Integer = gpbSMSTel6.Location.X + pnlSMS.Location.X + chkTeihukuSMS(5).Location.X
        Dim Tei1y As Integer = gpbSMSTel6.Location.Y + pnlSMS.Location.Y + chkTeihukuSMS(5).Location.Y
        ' The cursor is read from Cursor.Position and converted with the form's PointToClient
        ' rather than taken from e. The values in e are relative to gpbSMSTel6, while the box
        ' positions above are relative to the form.
        Dim MouseX As Integer = PointToClient(System.Windows.Forms.Cursor.Position).X
        Dim MouseY As Integer = PointToClient(System.Windows.Forms.Cursor.Position).Y
        ' The whole block is guarded by Enabled False, so a tooltip appears only while the box
        ' cannot be clicked.
        If chkINSMS1(5).Enabled = False Then
            ' The comparison is strict on all four sides, so the box's left and top edge pixels,
            ' and X equal to left plus width, count as outside. With the example above and a 100
            ' by 20 box, X must be 46 to 144 and Y 161 to 179. And does not short-circuit, so all
            ' four comparisons are always evaluated.
            If MouseX > IN1x And MouseX < IN1x + chkINSMS1(5).Size.Width And MouseY > IN1y And MouseY < IN1y + chkINSMS1(5).Size.Height Then
                ' chkINSMS1In(5) records that the tooltip is already up for this box, so moves
                ' that stay inside the box do not call Show again on every event.
                If chkINSMS1In(5) = False Then

                    ToolTip2.Active = True
                    ' Show places the tooltip relative to Me, the form, so the same client
                    ' coordinates used for the hit test can be passed. They are moved 50 pixels
                    ' down, which puts the example's tooltip at (45, 210). The text says the box
                    ' is usable when destination 6's SMS phone number is set, followed by
                    ' TTP_INCHK. intTtpTime is passed as the display duration in milliseconds.
                    ToolTip2.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN1x, IN1y + 50, intTtpTime)
                    chkINSMS1In(5) = True
                End If
            Else
                ' Moving out of the box's rectangle while still over gpbSMSTel6 empties and
                ' deactivates this box's tooltip and clears the flag, so the next entry shows it
                ' again. Each box uses its own ToolTip component, so this does not touch the other
                ' boxes' tooltips.
                ToolTip2.RemoveAll()
                ToolTip2.Active = False
                chkINSMS1In(5) = False
            End If
        End If
        If chkINSMS2(5).Enabled = False Then
            If MouseX > IN2x And MouseX < IN2x + chkINSMS2(5).Size.Width And MouseY > IN2y And MouseY < IN2y + chkINSMS2(5).Size.Height Then
                If chkINSMS2In(5) = False Then
                    ToolTip3.Active = True
                    ToolTip3.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN2x, IN2y + 50, intTtpTime)
                    chkINSMS2In(5) = True
                End If
            Else
                ToolTip3.RemoveAll()
                ToolTip3.Active = False
                chkINSMS2In(5) = False
            End If
        End If
        If chkINSMS3(5).Enabled = False Then
            If MouseX > IN3x And MouseX < IN3x + chkINSMS3(5).Size.Width And MouseY > IN3y And MouseY < IN3y + chkINSMS3(5).Size.Height Then
                If chkINSMS3In(5) = False Then
                    ToolTip4.Active = True
                    ToolTip4.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN3x, IN3y + 50, intTtpTime)
                    chkINSMS3In(5) = True
                End If
            Else
                ToolTip4.RemoveAll()
                ToolTip4.Active = False
                chkINSMS3In(5) = False
            End If
        End If
        If chkINSMS4(5).Enabled = False Then
            If MouseX > IN4x And MouseX < IN4x + chkINSMS4(5).Size.Width And MouseY > IN4y And MouseY < IN4y + chkINSMS4(5).Size.Height Then
                If chkINSMS4In(5) = False Then
                    ToolTip5.Active = True
                    ToolTip5.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN4x, IN4y + 50, intTtpTime)
                    chkINSMS4In(5) = True
                End If
            Else
                ToolTip5.RemoveAll()
                ToolTip5.Active = False
                chkINSMS4In(5) = False
            End If
        End If
        If chkINSMS5(5).Enabled = False Then
            If MouseX > IN5x And MouseX < IN5x + chkINSMS5(5).Size.Width And MouseY > IN5y And MouseY < IN5y + chkINSMS5(5).Size.Height Then
                If chkINSMS5In(5) = False Then
                    ToolTip6.Active = True
                    ToolTip6.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN5x, IN5y + 50, intTtpTime)
                    chkINSMS5In(5) = True
                End If
            Else
                ToolTip6.RemoveAll()
                ToolTip6.Active = False
                chkINSMS5In(5) = False
            End If
        End If
        If chkINSMS6(5).Enabled = False Then
            If MouseX > IN6x And MouseX < IN6x + chkINSMS6(5).Size.Width And MouseY > IN6y And MouseY < IN6y + chkINSMS6(5).Size.Height Then
                If chkINSMS6In(5) = False Then
                    ToolTip7.Active = True
                    ToolTip7.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN6x, IN6y + 50, intTtpTime)
                    chkINSMS6In(5) = True
                End If
            Else
                ToolTip7.RemoveAll()
                ToolTip7.Active = False
                chkINSMS6In(5) = False
            End If
        End If
        If chkINSMS7(5).Enabled = False Then
            If MouseX > IN7x And MouseX < IN7x + chkINSMS7(5).Size.Width And MouseY > IN7y And MouseY < IN7y + chkINSMS7(5).Size.Height Then
                If chkINSMS7In(5) = False Then
                    ToolTip8.Active = True
                    ToolTip8.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN7x, IN7y + 50, intTtpTime)
                    chkINSMS7In(5) = True
                End If
            Else
                ToolTip8.RemoveAll()
                ToolTip8.Active = False
                chkINSMS7In(5) = False
            End If
        End If
        If chkINSMS8(5).Enabled = False Then
            If MouseX > IN8x And MouseX < IN8x + chkINSMS8(5).Size.Width And MouseY > IN8y And MouseY < IN8y + chkINSMS8(5).Size.Height Then
                If chkINSMS8In(5) = False Then
                    ToolTip9.Active = True
                    ToolTip9.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN8x, IN8y + 50, intTtpTime)
                    chkINSMS8In(5) = True
                End If
            Else
                ToolTip9.RemoveAll()
                ToolTip9.Active = False
                chkINSMS8In(5) = False
            End If
        End If

        ' The last two boxes follow the same pattern but use ToolTip10 and ToolTip11. They append
        ' TTP_TEIKICHK for chkTeikiSMS and TTP_TEIHUKUCHK for chkTeihukuSMS instead of TTP_INCHK.
        If chkTeikiSMS(5).Enabled = False Then
            If MouseX > Zen1x And MouseX < Zen1x + chkTeikiSMS(5).Size.Width And MouseY > Zen1y And MouseY < Zen1y + chkTeikiSMS(5).Size.Height Then
                If chkTeikiSMSIn(5) = False Then
                    ToolTip10.Active = True
                    ToolTip10.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIKICHK, Me, Zen1x, Zen1y + 50, intTtpTime)
                    chkTeikiSMSIn(5) = True
                End If
            Else
                ToolTip10.RemoveAll()
                ToolTip10.Active = False
                chkTeikiSMSIn(5) = False
            End If
        End If
        ' The flag array for this box is spelled chkTeihukuSMSIN, with a capital IN, and is
        ' separate from chkTeikiSMSIn.
        If chkTeihukuSMS(5).Enabled = False Then
            If MouseX > Tei1x And MouseX < Tei1x + chkTeihukuSMS(5).Size.Width And MouseY > Tei1y And MouseY < Tei1y + chkTeihukuSMS(5).Size.Height Then
                If chkTeihukuSMSIN(5) = False Then
                    ToolTip11.Active = True
                    ToolTip11.Show("通報先６のSMS電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIHUKUCHK, Me, Tei1x, Tei1y + 50, intTtpTime)
                    chkTeihukuSMSIN(5) = True
                End If
            Else
                ToolTip11.RemoveAll()
                ToolTip11.Active = False
                chkTeihukuSMSIN(5) = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Does the same hit test as gpbSMSTel6_MouseMove for the boxes over Frame2(1), using index 0
    ''' of each check box array and flag array and the destination 1 wording. It reuses ToolTip2
    ''' through ToolTip11, the same components as the SMS handler. A box here and its counterpart
    ''' there therefore share one tooltip while keeping separate flags.
    ''' </summary>
    Private Sub _Frame2_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Frame2_1.MouseMove
        ' Positions add Frame2(1).Location, Picture1(0).Location and the box's Location. The
        ' result matches the form client coordinates from PointToClient only when those containers
        ' sit on the form with no further offset.
        Dim gpbX As Integer = Frame2(1).Location.X + Picture1(0).Location.X
        Dim IN1x As Integer = gpbX + chkIN1(0).Location.X
        Dim IN1y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkIN1(0).Location.Y
        Dim IN2x As Integer = Frame2(1).Location.X + Picture1(0).Location.X + chkIN2(0).Location.X
        Dim IN2y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkIN2(0).Location.Y
        Dim IN3x As Integer = Frame2(1).Location.X + Picture1(0).Location.X + chkIN3(0).Location.X
        Dim IN3y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkIN3(0).Location.Y
        Dim IN4x As Integer = Frame2(1).Location.X + Picture1(0).Location.X + chkIN4(0).Location.X
        Dim IN4y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkIN4(0).Location.Y
        Dim IN5x As Integer = Frame2(1).Location.X + Picture1(0).Location.X + chkIN5(0).Location.X
        Dim IN5y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkIN5(0).Location.Y
        Dim IN6x As Integer = Frame2(1).Location.X + Picture1(0).Location.X + chkIN6(0).Location.X
        Dim IN6y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkIN6(0).Location.Y
        Dim IN7x As Integer = Frame2(1).Location.X + Picture1(0).Location.X + chkIN7(0).Location.X
        Dim IN7y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkIN7(0).Location.Y
        Dim IN8x As Integer = Frame2(1).Location.X + Picture1(0).Location.X + chkIN8(0).Location.X
        Dim IN8y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkIN8(0).Location.Y

        Dim Zen1x As Integer = Frame2(1).Location.X + Picture1(0).Location.X + chkZenOrTei(0).Location.X
        Dim Zen1y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkZenOrTei(0).Location.Y
        Dim Tei1x As Integer = Frame2(1).Location.X + Picture1(0).Location.X + chkTeihuku(0).Location.X
        Dim Tei1y As Integer = Frame2(1).Location.Y + Picture1(0).Location.Y + chkTeihuku(0).Location.Y
        Dim MouseX As Integer = PointToClient(System.Windows.Forms.Cursor.Position).X
        Dim MouseY As Integer = PointToClient(System.Windows.Forms.Cursor.Position).Y
        ' As in the SMS handler, only a disabled box is tested, and the chkIN1In(0) flag keeps
        ' Show from being called on every move inside it.
        If chkIN1(0).Enabled = False Then
            If MouseX > IN1x And MouseX < IN1x + chkIN1(0).Size.Width And MouseY > IN1y And MouseY < IN1y + chkIN1(0).Size.Height Then
                If chkIN1In(0) = False Then

                    ToolTip2.Active = True
                    ToolTip2.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN1x, IN1y + 50, intTtpTime)
                    chkIN1In(0) = True
                End If
            Else
                ToolTip2.RemoveAll()
                ToolTip2.Active = False
                chkIN1In(0) = False
            End If
        End If
        If chkIN2(0).Enabled = False Then
            If MouseX > IN2x And MouseX < IN2x + chkIN2(0).Size.Width And MouseY > IN2y And MouseY < IN2y + chkIN2(0).Size.Height Then
                If chkIN2In(0) = False Then
                    ToolTip3.Active = True
                    ToolTip3.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN2x, IN2y + 50, intTtpTime)
                    chkIN2In(0) = True
                End If
            Else
                ToolTip3.RemoveAll()
                ToolTip3.Active = False
                chkIN2In(0) = False
            End If
        End If
        If chkIN3(0).Enabled = False Then
            If MouseX > IN3x And MouseX < IN3x + chkIN3(0).Size.Width And MouseY > IN3y And MouseY < IN3y + chkIN3(0).Size.Height Then
                If chkIN3In(0) = False Then
                    ToolTip4.Active = True
                    ToolTip4.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN3x, IN3y + 50, intTtpTime)
                    chkIN3In(0) = True
                End If
            Else
                ToolTip4.RemoveAll()
                ToolTip4.Active = False
                chkIN3In(0) = False
            End If
        End If
        If chkIN4(0).Enabled = False Then
            If MouseX > IN4x And MouseX < IN4x + chkIN4(0).Size.Width And MouseY > IN4y And MouseY < IN4y + chkIN4(0).Size.Height Then
                If chkIN4In(0) = False Then
                    ToolTip5.Active = True
                    ToolTip5.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN4x, IN4y + 50, intTtpTime)
                    chkIN4In(0) = True
                End If
            Else
                ToolTip5.RemoveAll()
                ToolTip5.Active = False
                chkIN4In(0) = False
            End If
        End If
        If chkIN5(0).Enabled = False Then
            If MouseX > IN5x And MouseX < IN5x + chkIN5(0).Size.Width And MouseY > IN5y And MouseY < IN5y + chkIN5(0).Size.Height Then
                If chkIN5In(0) = False Then
                    ToolTip6.Active = True
                    ToolTip6.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN5x, IN5y + 50, intTtpTime)
                    chkIN5In(0) = True
                End If
            Else
                ToolTip6.RemoveAll()
                ToolTip6.Active = False
                chkIN5In(0) = False
            End If
        End If
        If chkIN6(0).Enabled = False Then
            If MouseX > IN6x And MouseX < IN6x + chkIN6(0).Size.Width And MouseY > IN6y And MouseY < IN6y + chkIN6(0).Size.Height Then
                If chkIN6In(0) = False Then
                    ToolTip7.Active = True
                    ToolTip7.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN6x, IN6y + 50, intTtpTime)
                    chkIN6In(0) = True
                End If
            Else
                ToolTip7.RemoveAll()
                ToolTip7.Active = False
                chkIN6In(0) = False
            End If
        End If
        If chkIN7(0).Enabled = False Then
            If MouseX > IN7x And MouseX < IN7x + chkIN7(0).Size.Width And MouseY > IN7y And MouseY < IN7y + chkIN7(0).Size.Height Then
                If chkIN7In(0) = False Then
                    ToolTip8.Active = True
                    ToolTip8.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN7x, IN7y + 50, intTtpTime)
                    chkIN7In(0) = True
                End If
            Else
                ToolTip8.RemoveAll()
                ToolTip8.Active = False
                chkIN7In(0) = False
            End If
        End If
        If chkIN8(0).Enabled = False Then
            If MouseX > IN8x And MouseX < IN8x + chkIN8(0).Size.Width And MouseY > IN8y And MouseY < IN8y + chkIN8(0).Size.Height Then
                If chkIN8In(0) = False Then
                    ToolTip9.Active = True
                    ToolTip9.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, IN8x, IN8y + 50, intTtpTime)
                    chkIN8In(0) = True
                End If
            Else
                ToolTip9.RemoveAll()
                ToolTip9.Active = False
                chkIN8In(0) = False
            End If
        End If

        ' chkZenOrTei(0) takes the place of chkTeikiSMS here. It appends TTP_ZENKAIJOCHK and keeps
        ' its state in the chkZenOrTeiIn flag array.
        If chkZenOrTei(0).Enabled = False Then
            If MouseX > Zen1x And MouseX < Zen1x + chkZenOrTei(0).Size.Width And MouseY > Zen1y And MouseY < Zen1y + chkZenOrTei(0).Size.Height Then
                If chkZenOrTeiIn(0) = False Then
                    ToolTip10.Active = True
                    ToolTip10.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_ZENKAIJOCHK, Me, Zen1x, Zen1y + 50, intTtpTime)
                    chkZenOrTeiIn(0) = True
                End If
            Else
                ToolTip10.RemoveAll()
                ToolTip10.Active = False
                chkZenOrTeiIn(0) = False
            End If
        End If
        ' chkTeihuku(0) uses ToolTip11 and the chkTeihukuIN flag array, mirroring chkTeihukuSMS in
        ' the SMS handler.
        If chkTeihuku(0).Enabled = False Then
            If MouseX > Tei1x And MouseX < Tei1x + chkTeihuku(0).Size.Width And MouseY > Tei1y And MouseY < Tei1y + chkTeihuku(0).Size.Height Then
                If chkTeihukuIN(0) = False Then
                    ToolTip11.Active = True
                    ToolTip11.Show("通報先１の電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIHUKUCHK, Me, Tei1x, Tei1y + 50, intTtpTime)
                    chkTeihukuIN(0) = True
                End If
            Else
                ToolTip11.RemoveAll()
                ToolTip11.Active = False
                chkTeihukuIN(0) = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Hides all ten tooltips when the cursor leaves _Frame2_2, emptying each component with
    ''' RemoveAll and then deactivating it. The In flags are not touched, so a flag left True stays
    ''' True until a later MouseMove finds the cursor outside that box.
    ''' </summary>
    Private Sub _Frame2_2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Frame2_2.MouseLeave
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
    ''' Does the same clean-up for _Frame2_1, whose MouseMove above shows these tooltips. The flags
    ''' are kept, so if the last move before leaving was inside a box, re-entering that box does not
    ''' show its tooltip again. It shows again only after a move inside the frame has first found
    ''' the cursor outside the box.
    ''' </summary>
    Private Sub _Frame2_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Frame2_1.MouseLeave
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
