Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmWL21HW
	Inherits System.Windows.Forms.Form
	
	'入力選択用のTagの設定（各5回線）
	'全解除・停電復電用のTag（各5件）
	'ツールチップ表示時間設定
	'2001.04.25追加_s ここから
	'入力コントロールを配列で定義
	'2001.04.25追加_e ここまで
	Private Sub _Frame2_4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Frame2_4.MouseMove
		
		' Each x/y pair will hold one check box's top-left corner in form client coordinates, and
		' x17 and y15 hold the cursor in the same coordinates, so the two can be compared
		' directly.
		Dim intX As Integer
		Dim x1 As Integer
		Dim x2 As Integer
		Dim x3 As Integer
		Dim x4 As Integer
		Dim x5 As Integer
		Dim x6 As Integer
		Dim x7 As Integer
		Dim x8 As Integer
		Dim x11 As Integer
		Dim x12 As Integer
		Dim x17 As Integer
		Dim y1 As Integer
		Dim y2 As Integer
		Dim y3 As Integer
		Dim y4 As Integer
		Dim y5 As Integer
		Dim y6 As Integer
		Dim y7 As Integer
		Dim y8 As Integer
		Dim y11 As Integer
		Dim y12 As Integer
		Dim y15 As Integer
		
		
		' The horizontal offset shared by every box in this frame is the frame's Left plus the
		' picture's Left. Each box's own Left is added to it below, and each y value repeats the
		' same sum using Top.
		intX = Frame2(4).Left + Picture1(0).Left
		
		'通知先1用
		x1 = intX + chkIN1(3).Left
		' Example: with Frame2(4).Top = 200, Picture1(0).Top = 10 and chkIN1(3).Top = 40, y1 is
		' 250 and the tooltip below is shown at y = 300.
		y1 = Frame2(4).Top + Picture1(0).Top + chkIN1(3).Top
		x2 = Frame2(4).Left + Picture1(0).Left + chkIN2(3).Left
		y2 = Frame2(4).Top + Picture1(0).Top + chkIN2(3).Top
		x3 = Frame2(4).Left + Picture1(0).Left + chkIN3(3).Left
		y3 = Frame2(4).Top + Picture1(0).Top + chkIN3(3).Top
		x4 = Frame2(4).Left + Picture1(0).Left + chkIN4(3).Left
		y4 = Frame2(4).Top + Picture1(0).Top + chkIN4(3).Top
		x5 = Frame2(4).Left + Picture1(0).Left + chkIN5(3).Left
		y5 = Frame2(4).Top + Picture1(0).Top + chkIN5(3).Top
		x6 = Frame2(4).Left + Picture1(0).Left + chkIN6(3).Left
		y6 = Frame2(4).Top + Picture1(0).Top + chkIN6(3).Top
		x7 = Frame2(4).Left + Picture1(0).Left + chkIN7(3).Left
		y7 = Frame2(4).Top + Picture1(0).Top + chkIN7(3).Top
		x8 = Frame2(4).Left + Picture1(0).Left + chkIN8(3).Left
		y8 = Frame2(4).Top + Picture1(0).Top + chkIN8(3).Top
		' The all-release and power-outage/restore check boxes use slot 3 of their own arrays, the
		' same slot as chkIN1 to chkIN8, so this handler only tests the controls whose index
		' matches this frame.
		x11 = Frame2(4).Left + Picture1(0).Left + chkZenOrTei(3).Left
		y11 = Frame2(4).Top + Picture1(0).Top + chkZenOrTei(3).Top
		x12 = Frame2(4).Left + Picture1(0).Left + chkTeihuku(3).Left
		y12 = Frame2(4).Top + Picture1(0).Top + chkTeihuku(3).Top
		
		' The cursor is read from Cursor.Position and converted to form coordinates instead of
		' being taken from e. That is because e.X and e.Y are relative to the frame that raised
		' the event, while the corners above are summed up to form level.
		x17 = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
		y15 = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y
		
		
		
		
		
		' Only disabled boxes are tested, because a disabled control raises no mouse events of its
		' own, so the frame must detect the hover by hand. The hit test uses strict inequalities:
		' with x1 = 150 and a width of 80, only cursor X values 151 to 229 count, and a cursor
		' exactly on an edge is treated as outside.
		If chkIN1(3).Enabled = False Then
			'通知先選択１用
			If x17 > x1 And x17 < x1 + chkIN1(3).Width And y15 > y1 And y15 < y1 + chkIN1(3).Height Then
				'まだツールチップで表示していない場合
				If chkIN1In(3) = False Then
					' The In flag for this slot makes Show run once per entry into the box;
					' without it every pixel of movement would call Show again and restart the
					' display timer. Active is set True first because the leave branch and the
					' MouseLeave handlers turn it off.
					ToolTip2.Active = True
					' The first line says the box becomes usable when destination 4's phone number
					' is set, and TTP_INCHK follows on a second line. The tip is placed 50 units
					' below the box's top edge and lasts intTtpTime milliseconds.
					ToolTip2.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x1, y1 + 50, intTtpTime)
					chkIN1In(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip2.RemoveAll()
				' This branch runs on every move over the frame outside the box, whether or not a
				' tip was showing. As a result, the tip disappears as soon as the cursor crosses
				' out of the box rather than waiting for the frame's MouseLeave.
				ToolTip2.Active = False
				' Clearing the flag lets the next entry into the same box show the tip again.
				chkIN1In(3) = False
			End If
		End If
		
		' The same pattern repeats for chkIN2 with ToolTip3. Each box has its own ToolTip
		' component (ToolTip2 to ToolTip9 for chkIN1 to chkIN8, ToolTip10 and ToolTip11 for the
		' last two), so hiding one tip never clears another box's tip.
		If chkIN2(3).Enabled = False Then
			'通知先選択１用
			If x17 > x2 And x17 < x2 + chkIN2(3).Width And y15 > y2 And y15 < y2 + chkIN2(3).Height Then
				'まだツールチップで表示していない場合
				If chkIN2In(3) = False Then
					ToolTip3.Active = True
					ToolTip3.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x2, y2 + 50, intTtpTime)
					chkIN2In(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip3.RemoveAll()
				ToolTip3.Active = False
				chkIN2In(3) = False
			End If
		End If
		
		
		If chkIN3(3).Enabled = False Then
			'通知先選択１用
			If x17 > x3 And x17 < x3 + chkIN3(3).Width And y15 > y3 And y15 < y3 + chkIN3(3).Height Then
				'まだツールチップで表示していない場合
				If chkIN3In(3) = False Then
					ToolTip4.Active = True
					ToolTip4.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x3, y3 + 50, intTtpTime)
					chkIN3In(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip4.RemoveAll()
				ToolTip4.Active = False
				chkIN3In(3) = False
			End If
		End If
		
		
		If chkIN4(3).Enabled = False Then
			'通知先選択１用
			If x17 > x4 And x17 < x4 + chkIN4(3).Width And y15 > y4 And y15 < y4 + chkIN4(3).Height Then
				'まだツールチップで表示していない場合
				If chkIN4In(3) = False Then
					ToolTip5.Active = True
					ToolTip5.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x4, y4 + 50, intTtpTime)
					chkIN4In(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip5.RemoveAll()
				ToolTip5.Active = False
				chkIN4In(3) = False
			End If
		End If
		
		
		If chkIN5(3).Enabled = False Then
			'通知先選択１用
			If x17 > x5 And x17 < x5 + chkIN5(3).Width And y15 > y5 And y15 < y5 + chkIN5(3).Height Then
				'まだツールチップで表示していない場合
				If chkIN5In(3) = False Then
					ToolTip6.Active = True
					ToolTip6.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x5, y5 + 50, intTtpTime)
					chkIN5In(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip6.RemoveAll()
				ToolTip6.Active = False
				chkIN5In(3) = False
			End If
		End If
		
		If chkIN6(3).Enabled = False Then
			'通知先選択１用
			If x17 > x6 And x17 < x6 + chkIN6(3).Width And y15 > y6 And y15 < y6 + chkIN6(3).Height Then
				'まだツールチップで表示していない場合
				If chkIN6In(3) = False Then
					ToolTip7.Active = True
					ToolTip7.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x6, y6 + 50, intTtpTime)
					chkIN6In(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip7.RemoveAll()
				ToolTip7.Active = False
				chkIN6In(3) = False
			End If
		End If
		
		If chkIN7(3).Enabled = False Then
			'通知先選択１用
			If x17 > x7 And x17 < x7 + chkIN7(3).Width And y15 > y7 And y15 < y7 + chkIN7(3).Height Then
				'まだツールチップで表示していない場合
				If chkIN7In(3) = False Then
					ToolTip8.Active = True
					ToolTip8.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x7, y7 + 50, intTtpTime)
					chkIN7In(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip8.RemoveAll()
				ToolTip8.Active = False
				chkIN7In(3) = False
			End If
		End If
		
		' chkIN8 is the last of the eight input boxes and pairs with ToolTip9. The two boxes that
		' follow use different second-line texts and their own flag arrays.
		If chkIN8(3).Enabled = False Then
			'通知先選択１用
			If x17 > x8 And x17 < x8 + chkIN8(3).Width And y15 > y8 And y15 < y8 + chkIN8(3).Height Then
				'まだツールチップで表示していない場合
				If chkIN8In(3) = False Then
					ToolTip9.Active = True
					ToolTip9.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x8, y8 + 50, intTtpTime)
					chkIN8In(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip9.RemoveAll()
				ToolTip9.Active = False
				chkIN8In(3) = False
			End If
		End If
		
		
		'全解除
		If chkZenOrTei(3).Enabled = False Then
			'通知先選択１用
			If x17 > x11 And x17 < x11 + chkZenOrTei(3).Width And y15 > y11 And y15 < y11 + chkZenOrTei(3).Height Then
				'まだツールチップで表示していない場合
				If chkZenOrTeiIn(3) = False Then
					ToolTip10.Active = True
					' The second line is TTP_ZENKAIJOCHK instead of TTP_INCHK, and the shown state
					' is kept in chkZenOrTeiIn rather than the chkINnIn arrays.
					ToolTip10.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_ZENKAIJOCHK, Me, x11, y11 + 50, intTtpTime)
					chkZenOrTeiIn(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip10.RemoveAll()
				ToolTip10.Active = False
				chkZenOrTeiIn(3) = False
			End If
		End If
		
		'停電復電
		If chkTeihuku(3).Enabled = False Then
			'通知先選択１用
			If x17 > x12 And x17 < x12 + chkTeihuku(3).Width And y15 > y12 And y15 < y12 + chkTeihuku(3).Height Then
				'まだツールチップで表示していない場合
				If chkTeihukuIN(3) = False Then
					ToolTip11.Active = True
					' The second line is TTP_TEIHUKUCHK. The flag array for this box is spelled
					' chkTeihukuIN, with a capital N, unlike the other flag arrays.
					ToolTip11.Show("通報先４の電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIHUKUCHK, Me, x12, y12 + 50, intTtpTime)
					chkTeihukuIN(3) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip11.RemoveAll()
				ToolTip11.Active = False
				chkTeihukuIN(3) = False
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' This hides and deactivates all ten tooltips when the cursor leaves _Frame2_5. It covers the
	''' case where the cursor exits the frame straight from inside a box, so the per-box leave
	''' branch in MouseMove never got a chance to run.
	''' </summary>
	Private Sub _Frame2_5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Frame2_5.MouseLeave
		
		'MouseMoveイベントで表示させていたツールチップを開放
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
	''' This mirrors the frame 4 handler but works on array slot 4, which the message text calls
	''' destination 5. The slot number is one less than the destination number shown to the user.
	''' Both handlers share ToolTip2 to ToolTip11 and differ only in index and text.
	''' </summary>
	Private Sub _Frame2_5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Frame2_5.MouseMove
		
		Dim intX As Integer
		Dim x1 As Integer
		Dim x2 As Integer
		Dim x3 As Integer
		Dim x4 As Integer
		Dim x5 As Integer
		Dim x6 As Integer
		Dim x7 As Integer
		Dim x8 As Integer
		Dim x11 As Integer
		Dim x12 As Integer
		Dim x17 As Integer
		Dim y1 As Integer
		Dim y2 As Integer
		Dim y3 As Integer
		Dim y4 As Integer
		Dim y5 As Integer
		Dim y6 As Integer
		Dim y7 As Integer
		Dim y8 As Integer
		Dim y11 As Integer
		Dim y12 As Integer
		Dim y15 As Integer
		
		
		' This uses Frame2(5) for the frame offset, while the boxes come from slot 4 of each
		' array; keep this pairing if frames or slots are renumbered.
		intX = Frame2(5).Left + Picture1(0).Left
		
		'通知先1用
		x1 = intX + chkIN1(4).Left
		y1 = Frame2(5).Top + Picture1(0).Top + chkIN1(4).Top
		x2 = Frame2(5).Left + Picture1(0).Left + chkIN2(4).Left
		y2 = Frame2(5).Top + Picture1(0).Top + chkIN2(4).Top
		x3 = Frame2(5).Left + Picture1(0).Left + chkIN3(4).Left
		y3 = Frame2(5).Top + Picture1(0).Top + chkIN3(4).Top
		x4 = Frame2(5).Left + Picture1(0).Left + chkIN4(4).Left
		y4 = Frame2(5).Top + Picture1(0).Top + chkIN4(4).Top
		x5 = Frame2(5).Left + Picture1(0).Left + chkIN5(4).Left
		y5 = Frame2(5).Top + Picture1(0).Top + chkIN5(4).Top
		x6 = Frame2(5).Left + Picture1(0).Left + chkIN6(4).Left
		y6 = Frame2(5).Top + Picture1(0).Top + chkIN6(4).Top
		x7 = Frame2(5).Left + Picture1(0).Left + chkIN7(4).Left
		y7 = Frame2(5).Top + Picture1(0).Top + chkIN7(4).Top
		x8 = Frame2(5).Left + Picture1(0).Left + chkIN8(4).Left
		y8 = Frame2(5).Top + Picture1(0).Top + chkIN8(4).Top
		x11 = Frame2(5).Left + Picture1(0).Left + chkZenOrTei(4).Left
		y11 = Frame2(5).Top + Picture1(0).Top + chkZenOrTei(4).Top
		x12 = Frame2(5).Left + Picture1(0).Left + chkTeihuku(4).Left
		y12 = Frame2(5).Top + Picture1(0).Top + chkTeihuku(4).Top
		
		' As in the frame 4 handler, the cursor is converted to form coordinates so it matches the
		' summed offsets above, not the frame-relative e.X and e.Y.
		x17 = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
		y15 = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y
		
		
		
		
		
		' The hover is detected here only while chkIN1(4) is disabled; once it is enabled, this
		' whole block is skipped on every move.
		If chkIN1(4).Enabled = False Then
			'通知先選択１用
			If x17 > x1 And x17 < x1 + chkIN1(4).Width And y15 > y1 And y15 < y1 + chkIN1(4).Height Then
				'まだツールチップで表示していない場合
				If chkIN1In(4) = False Then
					ToolTip2.Active = True
					' The text names destination 5 to match slot 4, and the tip is again placed 50
					' units below the box's top edge for intTtpTime milliseconds.
					ToolTip2.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x1, y1 + 50, intTtpTime)
					chkIN1In(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip2.RemoveAll()
				' Deactivating ToolTip2 here also hides a tip raised for slot 3 by the frame 4
				' handler, since both frames drive the same component.
				ToolTip2.Active = False
				chkIN1In(4) = False
			End If
		End If
		
		If chkIN2(4).Enabled = False Then
			'通知先選択１用
			If x17 > x2 And x17 < x2 + chkIN2(4).Width And y15 > y2 And y15 < y2 + chkIN2(4).Height Then
				'まだツールチップで表示していない場合
				If chkIN2In(4) = False Then
					ToolTip3.Active = True
					' ToolTip3 serves chkIN2 in every frame, so only one chkIN2 tip can be visible
					' at a time across frames.
					ToolTip3.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x2, y2 + 50, intTtpTime)
					chkIN2In(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip3.RemoveAll()
				ToolTip3.Active = False
				chkIN2In(4) = False
			End If
		End If
		
		
		If chkIN3(4).Enabled = False Then
			'通知先選択１用
			If x17 > x3 And x17 < x3 + chkIN3(4).Width And y15 > y3 And y15 < y3 + chkIN3(4).Height Then
				'まだツールチップで表示していない場合
				If chkIN3In(4) = False Then
					ToolTip4.Active = True
					ToolTip4.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x3, y3 + 50, intTtpTime)
					chkIN3In(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip4.RemoveAll()
				ToolTip4.Active = False
				chkIN3In(4) = False
			End If
		End If
		
		
		If chkIN4(4).Enabled = False Then
			'通知先選択１用
			If x17 > x4 And x17 < x4 + chkIN4(4).Width And y15 > y4 And y15 < y4 + chkIN4(4).Height Then
				'まだツールチップで表示していない場合
				If chkIN4In(4) = False Then
					ToolTip5.Active = True
					' The box and its tooltip are still paired one-to-one here: chkIN4 is driven
					' by ToolTip5.
					ToolTip5.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x4, y4 + 50, intTtpTime)
					chkIN4In(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip5.RemoveAll()
				ToolTip5.Active = False
				chkIN4In(4) = False
			End If
		End If
		
		
		If chkIN5(4).Enabled = False Then
			'通知先選択１用
			If x17 > x5 And x17 < x5 + chkIN5(4).Width And y15 > y5 And y15 < y5 + chkIN5(4).Height Then
				'まだツールチップで表示していない場合
				If chkIN5In(4) = False Then
					ToolTip6.Active = True
					ToolTip6.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x5, y5 + 50, intTtpTime)
					chkIN5In(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip6.RemoveAll()
				ToolTip6.Active = False
				chkIN5In(4) = False
			End If
		End If
		
		If chkIN6(4).Enabled = False Then
			'通知先選択１用
			If x17 > x6 And x17 < x6 + chkIN6(4).Width And y15 > y6 And y15 < y6 + chkIN6(4).Height Then
				'まだツールチップで表示していない場合
				If chkIN6In(4) = False Then
					ToolTip7.Active = True
					' chkIN6 pairs with ToolTip7, following the same order that runs through
					' chkIN8 and ToolTip9.
					ToolTip7.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x6, y6 + 50, intTtpTime)
					chkIN6In(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip7.RemoveAll()
				ToolTip7.Active = False
				chkIN6In(4) = False
			End If
		End If
		
		If chkIN7(4).Enabled = False Then
			'通知先選択１用
			If x17 > x7 And x17 < x7 + chkIN7(4).Width And y15 > y7 And y15 < y7 + chkIN7(4).Height Then
				'まだツールチップで表示していない場合
				If chkIN7In(4) = False Then
					ToolTip8.Active = True
					ToolTip8.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x7, y7 + 50, intTtpTime)
					chkIN7In(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip8.RemoveAll()
				ToolTip8.Active = False
				chkIN7In(4) = False
			End If
		End If
		
		If chkIN8(4).Enabled = False Then
			'通知先選択１用
			If x17 > x8 And x17 < x8 + chkIN8(4).Width And y15 > y8 And y15 < y8 + chkIN8(4).Height Then
				'まだツールチップで表示していない場合
				If chkIN8In(4) = False Then
					ToolTip9.Active = True
					' This is the last of the eight input boxes for destination 5; the flag
					' chkIN8In(4) guards against repeated Show calls.
					ToolTip9.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_INCHK, Me, x8, y8 + 50, intTtpTime)
					chkIN8In(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip9.RemoveAll()
				ToolTip9.Active = False
				chkIN8In(4) = False
			End If
		End If
		
		
		'全解除
		If chkZenOrTei(4).Enabled = False Then
			'通知先選択１用
			If x17 > x11 And x17 < x11 + chkZenOrTei(4).Width And y15 > y11 And y15 < y11 + chkZenOrTei(4).Height Then
				'まだツールチップで表示していない場合
				If chkZenOrTeiIn(4) = False Then
					ToolTip10.Active = True
					' This is the all-release box for destination 5, which uses the
					' TTP_ZENKAIJOCHK second line.
					ToolTip10.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_ZENKAIJOCHK, Me, x11, y11 + 50, intTtpTime)
					chkZenOrTeiIn(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip10.RemoveAll()
				ToolTip10.Active = False
				chkZenOrTeiIn(4) = False
			End If
		End If
		
		'停電復電
		If chkTeihuku(4).Enabled = False Then
			'通知先選択１用
			If x17 > x12 And x17 < x12 + chkTeihuku(4).Width And y15 > y12 And y15 < y12 + chkTeihuku(4).Height Then
				'まだツールチップで表示していない場合
				If chkTeihukuIN(4) = False Then
					ToolTip11.Active = True
					' This is the power-outage/restore box for destination 5, which uses the
					' TTP_TEIHUKUCHK second line.
					ToolTip11.Show("通報先５の電話番号が設定されているときに有効です。" & vbCrLf & TTP_TEIHUKUCHK, Me, x12, y12 + 50, intTtpTime)
					chkTeihukuIN(4) = True
				End If
			Else
				'マウスが外れた場合MouseLeaveイベントに移行するまえに解除
				ToolTip11.RemoveAll()
				ToolTip11.Active = False
				' The flag is reset so the tip can reappear the next time the cursor re-enters
				' this box.
				chkTeihukuIN(4) = False
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' This performs the same teardown when the cursor leaves _Frame2_6. Because the tooltip set is
	''' shared, it also hides any tip raised by another frame's MouseMove handler.
	''' </summary>
	Private Sub _Frame2_6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Frame2_6.MouseLeave
		
		'MouseMoveイベントで表示させていたツールチップを開放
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
