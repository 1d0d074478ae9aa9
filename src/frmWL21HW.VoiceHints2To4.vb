' Shows explanatory tooltips over disabled checkboxes in the rows for notification destinations 2
' and 3. Disabled WinForms controls raise no mouse events of their own, so the MouseMove handler
' of the containing frame hit-tests the cursor against each disabled checkbox in its row. The
' tooltip says the option becomes usable once that destination's phone number is set. ToolTip2
' through ToolTip11 each serve one checkbox column and are shared by both rows, while per-row
' Boolean arrays such as chkIN1In record whether a tip is already showing. The MouseLeave handlers
' hide and deactivate all ten tooltips when the cursor leaves a frame.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmWL21HW
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "

#End Region


	''' <summary>
	''' Handles the destination 2 row, where every control array is read at index 1 and every
	''' message names destination 2. Each of the ten checkboxes is handled in its own independent
	''' block, so several tips can be hidden during a single move event.
	''' </summary>
	Private Sub _Frame2_2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Frame2_2.MouseMove


		' A checkbox's top-left corner comes from adding the locations of Frame2(2), Picture1(0)
		' and the checkbox, to match the form-client cursor coordinates. For example, a frame at
		' (10,20), Picture1(0) at (5,5) and chkIN1(1) at (30,40) give X=45 and Y=65.
		Dim X As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkIN1(1).Location.X
		Dim Y As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkIN1(1).Location.Y
		Dim X1 As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkIN2(1).Location.X
		Dim Y1 As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkIN2(1).Location.Y
		Dim X2 As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkIN3(1).Location.X
		Dim Y2 As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkIN3(1).Location.Y
		Dim X3 As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkIN4(1).Location.X
		Dim Y3 As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkIN4(1).Location.Y
		Dim X4 As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkIN5(1).Location.X
		Dim Y4 As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkIN5(1).Location.Y
		Dim X5 As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkIN6(1).Location.X
		Dim Y5 As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkIN6(1).Location.Y
		Dim X6 As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkIN7(1).Location.X
		Dim Y6 As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkIN7(1).Location.Y
		Dim X7 As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkIN8(1).Location.X
		Dim Y7 As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkIN8(1).Location.Y

		' chkZenOrTei and chkTeihuku use the same corner sum but get their own tooltips and
		' message suffixes below.
		Dim X8 As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkZenOrTei(1).Location.X
		Dim Y8 As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkZenOrTei(1).Location.Y
		Dim X9 As Integer = Frame2(2).Location.X + Picture1(0).Location.X + chkTeihuku(1).Location.X
		Dim Y9 As Integer = Frame2(2).Location.Y + Picture1(0).Location.Y + chkTeihuku(1).Location.Y

		' The cursor is converted from screen to form-client coordinates rather than read from e,
		' whose location is relative to the frame. This keeps the hit test and ToolTip.Show, which
		' is anchored to Me, in one coordinate space.
		Dim M_X As Integer = Me.PointToClient(Cursor.Position).X
		Dim M_Y As Integer = Me.PointToClient(Cursor.Position).Y

		' Only a disabled checkbox gets the hint. While the checkbox is enabled, this block
		' neither shows nor hides ToolTip2 and leaves chkIN1In(1) as it is.
		If ((chkIN1(1).Enabled = False)) Then
			' The bounds are strict on every side. With X=45 and a width of 80, the cursor counts
			' as inside only for M_X from 46 to 124, so a cursor exactly on an edge hides the tip.
			If M_X > X And M_X < X + chkIN1(1).Size.Width And M_Y > Y And M_Y < Y + chkIN1(1).Size.Height Then
				' chkIN1In(1) acts as a latch so Show runs once when the cursor enters, rather
				' than on every MouseMove inside the checkbox, which would restart the tip and its
				' timer each time.
				If chkIN1In(1) = False Then
					ToolTip2.Active = True
					' The tip is placed 50 pixels below the checkbox's top edge, for example at
					' (45,115) in the example above. It stays visible for intTtpTime milliseconds,
					' and the second line adds the shared TTP_INCHK text.
					ToolTip2.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X, Y + 50, intTtpTime)
					chkIN1In(1) = True
				End If
			Else
				' Once the cursor is inside the frame but outside this checkbox, the tip is
				' cleared and the latch is reset, so the next entry shows it again. This branch
				' runs on every such move event.
				ToolTip2.RemoveAll()
				ToolTip2.Active = False
				chkIN1In(1) = False
			End If
		End If
		' The same show/hide/latch pattern repeats for chkIN2 through chkIN8, each tied to its own
		' tooltip from ToolTip3 through ToolTip9 and its own flag array.
		If ((chkIN2(1).Enabled = False)) Then
			If M_X > X1 And M_X < X1 + chkIN2(1).Size.Width And M_Y > Y1 And M_Y < Y1 + chkIN2(1).Size.Height Then
				If chkIN2In(1) = False Then
					ToolTip3.Active = True
					ToolTip3.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X1, Y1 + 50, intTtpTime)
					chkIN2In(1) = True
				End If
			Else
				ToolTip3.RemoveAll()
				ToolTip3.Active = False
				chkIN2In(1) = False
			End If
		End If
		If ((chkIN3(1).Enabled = False)) Then
			If M_X > X2 And M_X < X2 + chkIN3(1).Size.Width And M_Y > Y2 And M_Y < Y2 + chkIN3(1).Size.Height Then
				If chkIN3In(1) = False Then
					ToolTip4.Active = True
					ToolTip4.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X2, Y2 + 50, intTtpTime)
					chkIN3In(1) = True
				End If
			Else
				ToolTip4.RemoveAll()
				ToolTip4.Active = False
				chkIN3In(1) = False
			End If
		End If
		If ((chkIN4(1).Enabled = False)) Then
			If M_X > X3 And M_X < X3 + chkIN4(1).Size.Width And M_Y > Y3 And M_Y < Y3 + chkIN4(1).Size.Height Then
				If chkIN4In(1) = False Then
					ToolTip5.Active = True
					ToolTip5.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X3, Y3 + 50, intTtpTime)
					chkIN4In(1) = True
				End If
			Else
				ToolTip5.RemoveAll()
				ToolTip5.Active = False
				chkIN4In(1) = False
			End If
		End If
		If ((chkIN5(1).Enabled = False)) Then
			If M_X > X4 And M_X < X4 + chkIN5(1).Size.Width And M_Y > Y4 And M_Y < Y4 + chkIN5(1).Size.Height Then
				If chkIN5In(1) = False Then
					ToolTip6.Active = True
					ToolTip6.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X4, Y4 + 50, intTtpTime)
					chkIN5In(1) = True
				End If
			Else
				ToolTip6.RemoveAll()
				ToolTip6.Active = False
				chkIN5In(1) = False
			End If
		End If
		If ((chkIN6(1).Enabled = False)) Then
			If M_X > X5 And M_X < X5 + chkIN6(1).Size.Width And M_Y > Y5 And M_Y < Y5 + chkIN6(1).Size.Height Then
				If chkIN6In(1) = False Then
					ToolTip7.Active = True
					ToolTip7.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X5, Y5 + 50, intTtpTime)
					chkIN6In(1) = True
				End If
			Else
				ToolTip7.RemoveAll()
				ToolTip7.Active = False
				chkIN6In(1) = False
			End If
		End If
		If ((chkIN7(1).Enabled = False)) Then
			If M_X > X6 And M_X < X6 + chkIN7(1).Size.Width And M_Y > Y6 And M_Y < Y6 + chkIN7(1).Size.Height Then
				If chkIN7In(1) = False Then
					ToolTip8.Active = True
					ToolTip8.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X6, Y6 + 50, intTtpTime)
					chkIN7In(1) = True
				End If
			Else
				ToolTip8.RemoveAll()
				ToolTip8.Active = False
				chkIN7In(1) = False
			End If
		End If
		If ((chkIN8(1).Enabled = False)) Then
			If M_X > X7 And M_X < X7 + chkIN8(1).Size.Width And M_Y > Y7 And M_Y < Y7 + chkIN8(1).Size.Height Then
				If chkIN8In(1) = False Then
					ToolTip9.Active = True
					ToolTip9.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X7, Y7 + 50, intTtpTime)
					chkIN8In(1) = True
				End If
			Else
				ToolTip9.RemoveAll()
				ToolTip9.Active = False
				chkIN8In(1) = False
			End If
		End If
		' chkZenOrTei follows the same pattern with ToolTip10, but its flag array is
		' chkZenOrTeiIn.
		If ((chkZenOrTei(1).Enabled = False)) Then
			If M_X > X8 And M_X < X8 + chkZenOrTei(1).Size.Width And M_Y > Y8 And M_Y < Y8 + chkZenOrTei(1).Size.Height Then
				If chkZenOrTeiIn(1) = False Then
					ToolTip10.Active = True
					' The second line here is TTP_ZENKAIJOCHK instead of TTP_INCHK, so this
					' checkbox gets its own explanation below the common first line.
					ToolTip10.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_ZENKAIJOCHK, Me, X8, Y8 + 50, intTtpTime)
					chkZenOrTeiIn(1) = True
				End If
			Else
				ToolTip10.RemoveAll()
				ToolTip10.Active = False
				chkZenOrTeiIn(1) = False
			End If
		End If
		' chkTeihuku uses ToolTip11 and a flag array spelled chkTeihukuIN with capital IN, and its
		' message ends with TTP_TEIHUKUCHK.
		If ((chkTeihuku(1).Enabled = False)) Then
			If M_X > X9 And M_X < X9 + chkTeihuku(1).Size.Width And M_Y > Y9 And M_Y < Y9 + chkTeihuku(1).Size.Height Then
				If chkTeihukuIN(1) = False Then
					ToolTip11.Active = True
					ToolTip11.Show("通報先２の電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIHUKUCHK, Me, X9, Y9 + 50, intTtpTime)
					chkTeihukuIN(1) = True
				End If
			Else
				ToolTip11.RemoveAll()
				ToolTip11.Active = False
				chkTeihukuIN(1) = False
			End If
		End If

	End Sub

	''' <summary>
	''' The MouseMove hide branch only runs while the cursor is still over a frame. Leaving the
	''' frame directly from a checkbox would otherwise leave a tip on screen, so every tooltip is
	''' cleared here regardless of which checkbox showed it.
	''' </summary>
	Private Sub _Frame2_3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Frame2_3.MouseLeave

		' RemoveAll drops any tip currently shown, and Active = False stops the component from
		' displaying anything until a MouseMove handler sets Active back to True. The In flag
		' arrays are not changed here.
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
	''' Mirrors the destination 2 handler for the destination 3 row, reading every control array and
	''' flag array at index 2 and reusing the same ten ToolTip components.
	''' </summary>
	Private Sub _Frame2_3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Frame2_3.MouseMove

		' The corners are offset by Frame2(3) instead of Frame2(2), with Picture1(0) added as
		' before.
		Dim X As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkIN1(2).Location.X
		Dim Y As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkIN1(2).Location.Y
		Dim X1 As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkIN2(2).Location.X
		Dim Y1 As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkIN2(2).Location.Y
		Dim X2 As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkIN3(2).Location.X
		Dim Y2 As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkIN3(2).Location.Y
		Dim X3 As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkIN4(2).Location.X
		Dim Y3 As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkIN4(2).Location.Y
		Dim X4 As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkIN5(2).Location.X
		Dim Y4 As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkIN5(2).Location.Y
		Dim X5 As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkIN6(2).Location.X
		Dim Y5 As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkIN6(2).Location.Y
		Dim X6 As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkIN7(2).Location.X
		Dim Y6 As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkIN7(2).Location.Y
		Dim X7 As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkIN8(2).Location.X
		Dim Y7 As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkIN8(2).Location.Y

		Dim X8 As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkZenOrTei(2).Location.X
		Dim Y8 As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkZenOrTei(2).Location.Y
		Dim X9 As Integer = Frame2(3).Location.X + Picture1(0).Location.X + chkTeihuku(2).Location.X
		Dim Y9 As Integer = Frame2(3).Location.Y + Picture1(0).Location.Y + chkTeihuku(2).Location.Y

		Dim M_X As Integer = Me.PointToClient(Cursor.Position).X
		Dim M_Y As Integer = Me.PointToClient(Cursor.Position).Y

		' Each block writes only to the index-2 flag, so the latch states of the destination 2 and
		' destination 3 rows are tracked separately even though they share tooltip components.
		If ((chkIN1(2).Enabled = False)) Then
			If M_X > X And M_X < X + chkIN1(2).Size.Width And M_Y > Y And M_Y < Y + chkIN1(2).Size.Height Then
				If chkIN1In(2) = False Then
					ToolTip2.Active = True
					ToolTip2.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X, Y + 50, intTtpTime)
					chkIN1In(2) = True
				End If
			Else
				ToolTip2.RemoveAll()
				ToolTip2.Active = False
				chkIN1In(2) = False
			End If
		End If
		If ((chkIN2(2).Enabled = False)) Then
			If M_X > X1 And M_X < X1 + chkIN2(2).Size.Width And M_Y > Y1 And M_Y < Y1 + chkIN2(2).Size.Height Then
				If chkIN2In(2) = False Then
					ToolTip3.Active = True
					ToolTip3.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X1, Y1 + 50, intTtpTime)
					chkIN2In(2) = True
				End If
			Else
				ToolTip3.RemoveAll()
				ToolTip3.Active = False
				chkIN2In(2) = False
			End If
		End If
		If ((chkIN3(2).Enabled = False)) Then
			If M_X > X2 And M_X < X2 + chkIN3(2).Size.Width And M_Y > Y2 And M_Y < Y2 + chkIN3(2).Size.Height Then
				If chkIN3In(2) = False Then
					ToolTip4.Active = True
					ToolTip4.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X2, Y2 + 50, intTtpTime)
					chkIN3In(2) = True
				End If
			Else
				ToolTip4.RemoveAll()
				ToolTip4.Active = False
				chkIN3In(2) = False
			End If
		End If
		If ((chkIN4(2).Enabled = False)) Then
			If M_X > X3 And M_X < X3 + chkIN4(2).Size.Width And M_Y > Y3 And M_Y < Y3 + chkIN4(2).Size.Height Then
				If chkIN4In(2) = False Then
					ToolTip5.Active = True
					ToolTip5.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X3, Y3 + 50, intTtpTime)
					chkIN4In(2) = True
				End If
			Else
				ToolTip5.RemoveAll()
				ToolTip5.Active = False
				chkIN4In(2) = False
			End If
		End If
		If ((chkIN5(2).Enabled = False)) Then
			If M_X > X4 And M_X < X4 + chkIN5(2).Size.Width And M_Y > Y4 And M_Y < Y4 + chkIN5(2).Size.Height Then
				If chkIN5In(2) = False Then
					ToolTip6.Active = True
					ToolTip6.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X4, Y4 + 50, intTtpTime)
					chkIN5In(2) = True
				End If
			Else
				ToolTip6.RemoveAll()
				ToolTip6.Active = False
				chkIN5In(2) = False
			End If
		End If
		If ((chkIN6(2).Enabled = False)) Then
			If M_X > X5 And M_X < X5 + chkIN6(2).Size.Width And M_Y > Y5 And M_Y < Y5 + chkIN6(2).Size.Height Then
				If chkIN6In(2) = False Then
					ToolTip7.Active = True
					ToolTip7.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X5, Y5 + 50, intTtpTime)
					chkIN6In(2) = True
				End If
			Else
				ToolTip7.RemoveAll()
				ToolTip7.Active = False
				chkIN6In(2) = False
			End If
		End If
		If ((chkIN7(2).Enabled = False)) Then
			If M_X > X6 And M_X < X6 + chkIN7(2).Size.Width And M_Y > Y6 And M_Y < Y6 + chkIN7(2).Size.Height Then
				If chkIN7In(2) = False Then
					ToolTip8.Active = True
					ToolTip8.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X6, Y6 + 50, intTtpTime)
					chkIN7In(2) = True
				End If
			Else
				ToolTip8.RemoveAll()
				ToolTip8.Active = False
				chkIN7In(2) = False
			End If
		End If
		If ((chkIN8(2).Enabled = False)) Then
			If M_X > X7 And M_X < X7 + chkIN8(2).Size.Width And M_Y > Y7 And M_Y < Y7 + chkIN8(2).Size.Height Then
				If chkIN8In(2) = False Then
					ToolTip9.Active = True
					ToolTip9.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, X7, Y7 + 50, intTtpTime)
					chkIN8In(2) = True
				End If
			Else
				ToolTip9.RemoveAll()
				ToolTip9.Active = False
				chkIN8In(2) = False
			End If
		End If
		' As in the destination 2 row, chkZenOrTei is paired with ToolTip10 and the
		' TTP_ZENKAIJOCHK suffix.
		If ((chkZenOrTei(2).Enabled = False)) Then
			If M_X > X8 And M_X < X8 + chkZenOrTei(2).Size.Width And M_Y > Y8 And M_Y < Y8 + chkZenOrTei(2).Size.Height Then
				If chkZenOrTeiIn(2) = False Then
					ToolTip10.Active = True
					ToolTip10.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_ZENKAIJOCHK, Me, X8, Y8 + 50, intTtpTime)
					chkZenOrTeiIn(2) = True
				End If
			Else
				ToolTip10.RemoveAll()
				ToolTip10.Active = False
				chkZenOrTeiIn(2) = False
			End If
		End If
		' chkTeihuku(2) uses ToolTip11 with the TTP_TEIHUKUCHK suffix and latches through
		' chkTeihukuIN(2).
		If ((chkTeihuku(2).Enabled = False)) Then
			If M_X > X9 And M_X < X9 + chkTeihuku(2).Size.Width And M_Y > Y9 And M_Y < Y9 + chkTeihuku(2).Size.Height Then
				If chkTeihukuIN(2) = False Then
					ToolTip11.Active = True
					ToolTip11.Show("通報先３の電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIHUKUCHK, Me, X9, Y9 + 50, intTtpTime)
					chkTeihukuIN(2) = True
				End If
			Else
				ToolTip11.RemoveAll()
				ToolTip11.Active = False
				chkTeihukuIN(2) = False
			End If
		End If


	End Sub

	''' <summary>
	''' Performs the same full clear as the _Frame2_3 leave handler, hiding and deactivating all ten
	''' tooltips.
	''' </summary>
	Private Sub _Frame2_4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Frame2_4.MouseLeave

		' Because the tooltips are shared by both rows, clearing all of them also removes any tip
		' still showing from the other row.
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
