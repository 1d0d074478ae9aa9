' Shows explanatory tooltips when the mouse rests over check boxes and radio buttons that are
' currently disabled, and removes them when the mouse moves off. The handlers are attached to the
' surrounding frame and group box rather than to the controls themselves. Each handler converts
' control positions into form client coordinates and hit-tests the cursor against them. A
' per-control boolean flag makes each tooltip show once on entry instead of on every mouse move.
' ToolTip2 and ToolTip3 serve both the sixth destination frame and the notification-type group
' box, and a timer tick handler only restarts its timer.
Partial Friend Class frmWL21HW
	Inherits System.Windows.Forms.Form

#Region " ｸﾗｽ変数領域 "
	'*** クラス変数 ***

	'*** クラス配列 ***

	'*** クラス－定数 ***
#End Region

#Region " 通報先６ "
	''' <summary>
	''' Handles mouse movement over the sixth destination frame, which is Frame2(6), while every
	''' check box in it uses index 5 of its control array. Hit testing is done at frame level
	''' because a disabled check box does not raise its own mouse events. Only disabled boxes are
	''' tested; enabled ones keep their normal behaviour.
	''' </summary>
	Private Sub _Frame2_6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Frame2_6.MouseMove
		'*** 外枠座標取得 ***
		Dim intPosX As Integer = Frame2(6).Left
		Dim intPosY As Integer = Frame2(6).Top

		'*** チェックボックス座標取得 ***
		Dim intChkIN1PosX As Integer = intPosX + Picture1(0).Left + chkIN1(5).Left
		' A box's client position is the sum of the frame offset, the Picture1(0) offset and its
		' own offset. For example, a frame at 10, the picture at 5 and the box at 40 give 55.
		Dim intChkIN1PosY As Integer = intPosY + Picture1(0).Top + chkIN1(5).Top

		Dim intChkIN2PosX As Integer = intPosX + Picture1(0).Left + chkIN2(5).Left
		Dim intChkIN2PosY As Integer = intPosY + Picture1(0).Top + chkIN2(5).Top

		Dim intChkIN3PosX As Integer = intPosX + Picture1(0).Left + chkIN3(5).Left
		Dim intChkIN3PosY As Integer = intPosY + Picture1(0).Top + chkIN3(5).Top

		Dim intChkIN4PosX As Integer = intPosX + Picture1(0).Left + chkIN4(5).Left
		Dim intChkIN4PosY As Integer = intPosY + Picture1(0).Top + chkIN4(5).Top

		Dim intChkIN5PosX As Integer = intPosX + Picture1(0).Left + chkIN5(5).Left
		Dim intChkIN5PosY As Integer = intPosY + Picture1(0).Top + chkIN5(5).Top

		Dim intChkIN6PosX As Integer = intPosX + Picture1(0).Left + chkIN6(5).Left
		Dim intChkIN6PosY As Integer = intPosY + Picture1(0).Top + chkIN6(5).Top

		Dim intChkIN7PosX As Integer = intPosX + Picture1(0).Left + chkIN7(5).Left
		Dim intChkIN7PosY As Integer = intPosY + Picture1(0).Top + chkIN7(5).Top

		Dim intChkIN8PosX As Integer = intPosX + Picture1(0).Left + chkIN8(5).Left
		Dim intChkIN8PosY As Integer = intPosY + Picture1(0).Top + chkIN8(5).Top

		Dim intChkZenOrTeiPosX As Integer = intPosX + Picture1(0).Left + chkZenOrTei(5).Left
		Dim intChkZenOrTeiPosY As Integer = intPosY + Picture1(0).Top + chkZenOrTei(5).Top

		Dim intTeihukuPosX As Integer = intPosX + Picture1(0).Left + chkTeihuku(5).Left
		Dim intTeihukuPosY As Integer = intPosY + Picture1(0).Top + chkTeihuku(5).Top

		'*** 現在のカーソル座標取得 ***
		Dim intPosNowX As Integer = Me.PointToClient(Cursor.Position).X
		' The cursor is converted from screen to form client coordinates so it can be compared
		' directly with the summed positions above.
		Dim intPosNowY As Integer = Me.PointToClient(Cursor.Position).Y

		'*** 短絡 ***
		If Not chkIN1(5).Enabled Then
			' The comparisons are strict, so a cursor exactly on an edge counts as outside. A box
			' at X 55 with width 20 matches X values 56 through 74 only.
			If intPosNowX > intChkIN1PosX And intPosNowX < (intChkIN1PosX + chkIN1(5).Size.Width) _
				And intPosNowY > intChkIN1PosY And intPosNowY < (intChkIN1PosY + chkIN1(5).Size.Height) Then
				' The flag limits Show to the first move inside the box; without it, Show would be
				' called again on each mouse move while the cursor stays over the box.
				If Not chkIN1In(5) Then
					ToolTip2.Active = True
					' The tooltip appears 50 pixels below the box's top-left corner and lasts
					' intTtpTime milliseconds. It says the box becomes usable once destination 6
					' has a phone number, followed on a new line by the TTP_INCHK text.
					ToolTip2.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_INCHK, _
							Me, intChkIN1PosX, intChkIN1PosY + 50, intTtpTime)
					chkIN1In(5) = True
				End If
			Else
				' Any move in the frame outside this box hides and deactivates the tooltip and
				' clears the flag, so the next entry shows it again.
				ToolTip2.RemoveAll()
				ToolTip2.Active = False
				chkIN1In(5) = False
			End If
		End If

		'*** 開放 ***
		If Not chkIN2(5).Enabled Then
			If intPosNowX > intChkIN2PosX And intPosNowX < (intChkIN2PosX + chkIN2(5).Size.Width) _
				And intPosNowY > intChkIN2PosY And intPosNowY < (intChkIN2PosY + chkIN2(5).Size.Height) Then
				If Not chkIN2In(5) Then
					ToolTip3.Active = True
					ToolTip3.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_INCHK, _
							Me, intChkIN2PosX, intChkIN2PosY + 50, intTtpTime)
				End If
				' In this block the flag is set on every move inside the box, not only right after
				' Show, which still leaves it true while the cursor stays inside.
				chkIN2In(5) = True
			Else
				ToolTip3.RemoveAll()
				ToolTip3.Active = False
				chkIN2In(5) = False
			End If
		End If

		'*** 警報１ ***
		If Not chkIN3(5).Enabled Then
			If intPosNowX > intChkIN3PosX And intPosNowX < (intChkIN3PosX + chkIN3(5).Size.Width) _
				And intPosNowY > intChkIN3PosY And intPosNowY < (intChkIN3PosY + chkIN3(5).Size.Height) Then
				If Not chkIN3In(5) Then
					ToolTip4.Active = True
					ToolTip4.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_INCHK, _
							Me, intChkIN3PosX, intChkIN3PosY + 50, intTtpTime)
					chkIN3In(5) = True
				End If
			Else
				ToolTip4.RemoveAll()
				ToolTip4.Active = False
				chkIN3In(5) = False
			End If
		End If

		'*** 警報２ ***
		If Not chkIN4(5).Enabled Then
			If intPosNowX > intChkIN4PosX And intPosNowX < (intChkIN4PosX + chkIN4(5).Size.Width) _
				And intPosNowY > intChkIN4PosY And intPosNowY < (intChkIN4PosY + chkIN4(5).Size.Height) Then
				If Not chkIN4In(5) Then
					ToolTip5.Active = True
					ToolTip5.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_INCHK, _
							Me, intChkIN4PosX, intChkIN4PosY + 50, intTtpTime)
					chkIN4In(5) = True
				End If
			Else
				ToolTip5.RemoveAll()
				ToolTip5.Active = False
				chkIN4In(5) = False
			End If
		End If

		'*** 警報３ ***
		If Not chkIN5(5).Enabled Then
			If intPosNowX > intChkIN5PosX And intPosNowX < (intChkIN5PosX + chkIN5(5).Size.Width) _
				And intPosNowY > intChkIN5PosY And intPosNowY < (intChkIN5PosY + chkIN5(5).Size.Height) Then
				If Not chkIN5In(5) Then
					ToolTip6.Active = True
					ToolTip6.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_INCHK, _
							Me, intChkIN5PosX, intChkIN5PosY + 50, intTtpTime)
					chkIN5In(5) = True
				End If
			Else
				ToolTip6.RemoveAll()
				ToolTip6.Active = False
				chkIN5In(5) = False
			End If
		End If

		'*** 警報４ ***
		If Not chkIN6(5).Enabled Then
			If intPosNowX > intChkIN6PosX And intPosNowX < (intChkIN6PosX + chkIN6(5).Size.Width) _
				And intPosNowY > intChkIN6PosY And intPosNowY < (intChkIN6PosY + chkIN6(5).Size.Height) Then
				If Not chkIN6In(5) Then
					ToolTip7.Active = True
					ToolTip7.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_INCHK, _
							Me, intChkIN6PosX, intChkIN6PosY + 50, intTtpTime)
					chkIN6In(5) = True
				End If
			Else
				ToolTip7.RemoveAll()
				ToolTip7.Active = False
				chkIN6In(5) = False
			End If
		End If

		'*** 警報５ ***
		If Not chkIN7(5).Enabled Then
			If intPosNowX > intChkIN7PosX And intPosNowX < (intChkIN7PosX + chkIN7(5).Size.Width) _
				And intPosNowY > intChkIN7PosY And intPosNowY < (intChkIN7PosY + chkIN7(5).Size.Height) Then
				If Not chkIN7In(5) Then
					ToolTip8.Active = True
					ToolTip8.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_INCHK, _
							Me, intChkIN7PosX, intChkIN7PosY + 50, intTtpTime)
					chkIN7In(5) = True
				End If
			Else
				ToolTip8.RemoveAll()
				ToolTip8.Active = False
				chkIN7In(5) = False
			End If
		End If

		'*** 警報６ ***
		If Not chkIN8(5).Enabled Then
			If intPosNowX > intChkIN8PosX And intPosNowX < (intChkIN8PosX + chkIN8(5).Size.Width) _
				And intPosNowY > intChkIN8PosY And intPosNowY < (intChkIN8PosY + chkIN8(5).Size.Height) Then
				If Not chkIN8In(5) Then
					ToolTip9.Active = True
					ToolTip9.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_INCHK, _
							Me, intChkIN8PosX, intChkIN8PosY + 50, intTtpTime)
					chkIN8In(5) = True
				End If
			Else
				ToolTip9.RemoveAll()
				ToolTip9.Active = False
				chkIN8In(5) = False
			End If
		End If


		'*** 全解除 ***
		If Not chkZenOrTei(5).Enabled Then
			If intPosNowX > intChkZenOrTeiPosX And intPosNowX < (intChkZenOrTeiPosX + chkZenOrTei(5).Size.Width) _
				And intPosNowY > intChkZenOrTeiPosY And intPosNowY < (intChkZenOrTeiPosY + chkZenOrTei(5).Size.Height) Then
				If Not chkZenOrTeiIn(5) Then
					ToolTip10.Active = True
					' The all-release box uses the same first line but ends its message with
					' TTP_ZENKAIJOCHK instead of TTP_INCHK.
					ToolTip10.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_ZENKAIJOCHK, _
							Me, intChkZenOrTeiPosX, intChkZenOrTeiPosY + 50, intTtpTime)
					chkZenOrTeiIn(5) = True
				End If
			Else
				ToolTip10.RemoveAll()
				ToolTip10.Active = False
				chkZenOrTeiIn(5) = False
			End If
		End If

		'*** 停電復電 ***
		If Not chkTeihuku(5).Enabled Then
			If intPosNowX > intTeihukuPosX And intPosNowX < (intTeihukuPosX + chkTeihuku(5).Size.Width) _
				And intPosNowY > intTeihukuPosY And intPosNowY < (intTeihukuPosY + chkTeihuku(5).Size.Height) Then
				If Not chkTeihukuIN(5) Then
					ToolTip11.Active = True
					' The power failure and restoration box ends its message with TTP_TEIHUKUCHK.
					ToolTip11.Show("通報先６の電話番号が設定されているときに有効です。" + vbCrLf + TTP_TEIHUKUCHK, _
							Me, intTeihukuPosX, intTeihukuPosY + 50, intTtpTime)
					chkTeihukuIN(5) = True
				End If
			Else
				ToolTip11.RemoveAll()
				ToolTip11.Active = False
				chkTeihukuIN(5) = False
			End If
		End If
	End Sub
#End Region

#Region " 通報区分 "
	''' <summary>
	''' Hides ToolTip2 and ToolTip3 when the mouse leaves the group box so a radio-button hint does
	''' not linger outside it. Because the same two components serve the first two destination 6
	''' check boxes, their tooltips are hidden here as well.
	''' </summary>
	Private Sub GroupBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox3.MouseLeave
		'*** ツールチップを消す ***
		ToolTip2.RemoveAll()
		ToolTip2.Active = False

		ToolTip3.RemoveAll()
		ToolTip3.Active = False
	End Sub

	''' <summary>
	''' Applies the same disabled-control hit testing to the two notification-type radio buttons,
	''' using the GroupBox3 and pnlZentai offsets instead of the frame and picture offsets.
	''' </summary>
	Private Sub GroupBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseMove
		'*** 外枠座標取得 ***
		Dim intPosX As Integer = GroupBox3.Left
		Dim intPosY As Integer = GroupBox3.Top

		'*** ラジオボタン座標取得 ***
		Dim intrdbTuujouKobetuPosX As Integer = intPosX + pnlZentai.Left + rdbTuujouKobetu.Left
		' Position is the group box offset plus the pnlZentai offset plus the button's own offset,
		' mirroring the check box calculation.
		Dim intrdbTuujouKobetuPosY As Integer = intPosY + pnlZentai.Top + rdbTuujouKobetu.Top

		Dim intrdbTuuhouAllPosX As Integer = intPosX + pnlZentai.Left + rdbTuuhouAll.Left
		Dim intrdbTuuhouAllPosY As Integer = intPosY + pnlZentai.Top + rdbTuuhouAll.Top

		'*** 現在のカーソル座標取得 ***
		Dim intPosNowX As Integer = Me.PointToClient(Cursor.Position).X
		Dim intPosNowY As Integer = Me.PointToClient(Cursor.Position).Y

		' The message explains that the button becomes selectable when several voice destinations
		' are set and one alarm input has two or more checks.
		If Not rdbTuujouKobetu.Enabled Then
			If intPosNowX > intrdbTuujouKobetuPosX And intPosNowX < (intrdbTuujouKobetuPosX + rdbTuujouKobetu.Size.Width) _
				And intPosNowY > intrdbTuujouKobetuPosY And intPosNowY < (intrdbTuujouKobetuPosY + rdbTuujouKobetu.Size.Height) Then
				' rdbTuujouKobetuIn and rdbTuuhouAllIn play the same show-once role as the
				' per-index check box flags.
				If Not rdbTuujouKobetuIn Then
					ToolTip2.Active = True
					ToolTip2.Show("音声通先が複数設定されていて、同じ警報入力に２つ以上チェックがあれば選択できるようになります。", _
							Me, intrdbTuujouKobetuPosX, intrdbTuujouKobetuPosY + 50, intTtpTime)
					rdbTuujouKobetuIn = True
				End If
			Else
				ToolTip2.RemoveAll()
				ToolTip2.Active = False
				rdbTuujouKobetuIn = False
			End If
		End If

		If Not rdbTuuhouAll.Enabled Then
			If intPosNowX > intrdbTuuhouAllPosX And intPosNowX < (intrdbTuuhouAllPosX + rdbTuuhouAll.Size.Width) _
				And intPosNowY > intrdbTuuhouAllPosY And intPosNowY < (intrdbTuuhouAllPosY + rdbTuuhouAll.Size.Height) Then
				If Not rdbTuuhouAllIn Then
					ToolTip3.Active = True
					ToolTip3.Show("音声通先が複数設定されていて、同じ警報入力に２つ以上チェックがあれば選択できるようになります。", _
							Me, intrdbTuuhouAllPosX, intrdbTuuhouAllPosY + 50, intTtpTime)
					rdbTuuhouAllIn = True
				End If
			Else
				ToolTip3.RemoveAll()
				ToolTip3.Active = False
				rdbTuuhouAllIn = False
			End If
		End If

	End Sub
#End Region

	''' <summary>
	''' Each tick stops and immediately restarts the timer, which resets its interval countdown; the
	''' handler does no other work.
	''' </summary>
	Private Sub sysTimer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles sysTimer1.Tick
		sysTimer1.Stop()
		sysTimer1.Start()
	End Sub

End Class
