' Shows the device configuration held in mdlWL100FileIO.udtWL21HWNowCfg on the form, checks it,
' and starts sending it to the device. viewSetData copies the shared configuration into the
' controls and calls viewOtherSet and viewQcastMsg; while it runs, IsUpdateControls is cleared so
' that change handlers such as txtTelNum_TextChanged do not write values back into the
' configuration. Edits go the other way: the handlers store control text in the same structure and
' call UpdateControls. mnuSendData_Click runs a chain of checks, ending in chkSetting unless
' GetIgnoreErrors is set, and only then hides the form and opens frmSendData21w modally. TabStrip1
' events switch which panel is shown for each of the five tabs.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmWL21HW
	Inherits System.Windows.Forms.Form
	
	'２１ＨＷＶｅｒ１．０３の設定を読み込んで表示する
	Private Sub viewSetData()
		
		Dim a As Short
		Dim lngUbound As Integer
		
		' Cleared for the whole refresh because TextChanged handlers return early while it is
		' False, so they do not copy control values back into the configuration; it is set again
		' at the end.
		IsUpdateControls = False
		
		' Slots run from 1 to 6 in the configuration arrays. txtTelNum uses the same numbering,
		' while the check box arrays and txtTelNumSMS start at 0, hence a - 1.
		For a = 1 To 6
			'通報先電話番号
			txtTelNum(a).Text = mdlWL100FileIO.udtWL21HWNowCfg.strTelNumb(a)
			chkIN1(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnIN1(a)
			chkIN2(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnIN2(a)
			chkIN3(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnIN3(a)
			chkIN4(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnIN4(a)
			chkIN5(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnIN5(a)
			chkIN6(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnIN6(a)
			chkIN7(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnIN7(a)
			chkIN8(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnIN8(a)
			chkZenOrTei(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnZenkaijo(a)
			chkTeihuku(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnTeihuku(a)
			
			chkINSMS1(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnINSMS1(a)
			chkINSMS2(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnINSMS2(a)
			chkINSMS3(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnINSMS3(a)
			chkINSMS4(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnINSMS4(a)
			chkINSMS5(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnINSMS5(a)
			chkINSMS6(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnINSMS6(a)
			chkINSMS7(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnINSMS7(a)
			chkINSMS8(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnINSMS8(a)
			chkTeikiSMS(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnTeikiSMS(a)
			chkTeihukuSMS(a - 1).Checked = mdlWL100FileIO.udtWL21HWNowCfg.blnTeihukuSMS(a)
			txtTelNumSMS(a - 1).Text = mdlWL100FileIO.udtWL21HWNowCfg.strTelNumbSMS(a)
			
		Next 
		
		' The number of authentication boxes follows the array bound, not a fixed count;
		' txtJidouNo starts at 0, so slot 1 goes to txtJidouNo(0).
		lngUbound = UBound(mdlWL100FileIO.udtWL21HWNowCfg.strAuthNumb)
		For a = 1 To lngUbound
			txtJidouNo(a - 1).Text = Trim(mdlWL100FileIO.udtWL21HWNowCfg.strAuthNumb(a))
		Next 
		
		' These run while IsUpdateControls is still False, so their control updates are not
		' written back either.
		Call viewOtherSet()
		
		Call viewQcastMsg()
		
		IsUpdateControls = True
		
	End Sub
	
	'２１ＨＷ（２１ＨＷＶｅｒ１．０３）設定の「その他設定」を表示する
	Private Sub viewOtherSet()
		Dim n As Short
		Dim i As Short
		Dim j As Short
		Dim k As Short
		Dim m As Short
		Dim l As Short
		Dim p As Short
		Dim q As Short
		
		'単一宛て呼び出し
		chkSMSKobetu.CheckState = IIf(mdlWL100FileIO.udtWL21HWNowCfg.blnOneOffCall, 1, 0)
		' A value of 1 selects rdbTuujouKobetu; any other value selects rdbTuuhouAll.
		If mdlWL100FileIO.udtWL21HWNowCfg.intOnseiEnd = 1 Then
			rdbTuujouKobetu.Checked = True
		Else
			rdbTuuhouAll.Checked = True
		End If
		
		'自動受信
		If mdlWL100FileIO.udtWL21HWNowCfg.intJidouTyakusin = 0 Then '指定あり
			
			' Mode 0 is the only mode that leaves the txtJidouNo boxes editable. Modes 1, 2 and 3
			' disable them, and any other value leaves both the radio buttons and the boxes as
			' they were.
			rdbJidouSitei.Checked = True
			
			k = UBound(mdlWL100FileIO.udtWL21HWNowCfg.strAuthNumb)
			For m = 1 To k
				txtJidouNo(m - 1).Enabled = True '移動 アクセス制限 2011/05/24
			Next 
			
		ElseIf mdlWL100FileIO.udtWL21HWNowCfg.intJidouTyakusin = 1 Then  '１分毎
			
			rdbJidou1min.Checked = True
			
			n = UBound(mdlWL100FileIO.udtWL21HWNowCfg.strAuthNumb)
			For p = 1 To n
				txtJidouNo(p - 1).Enabled = False '移動 アクセス制限 2011/05/24
			Next 
			
		ElseIf mdlWL100FileIO.udtWL21HWNowCfg.intJidouTyakusin = 2 Then  'どこでも
			
			rdbJidouAny.Checked = True
			
			l = UBound(mdlWL100FileIO.udtWL21HWNowCfg.strAuthNumb)
			For q = 1 To l
				txtJidouNo(q - 1).Enabled = False '移動 アクセス制限 2011/05/24
			Next 
			
		ElseIf mdlWL100FileIO.udtWL21HWNowCfg.intJidouTyakusin = 3 Then  '自動受信無し
			
			rdbNoJidou.Checked = True
			
			j = UBound(mdlWL100FileIO.udtWL21HWNowCfg.strAuthNumb)
			For i = 1 To j
				txtJidouNo(i - 1).Enabled = False '移動 アクセス制限 2011/05/24
			Next 
			
		End If
		
		For i = 1 To UBound(mdlWL100FileIO.udtWL21HWNowCfg.intSettenType)
			' A value of 0 shows as unchecked, which the tooltip calls an a contact; any other
			' value shows as checked, a b contact.
			chkInAB(i - 1).CheckState = IIf(mdlWL100FileIO.udtWL21HWNowCfg.intSettenType(i) = 0, System.Windows.Forms.CheckState.Unchecked, System.Windows.Forms.CheckState.Checked)
		Next 
		
		For i = 1 To UBound(mdlWL100FileIO.udtWL21HWNowCfg.lngChatTime)
			' NumericUpDown.Value throws if the stored time lies outside the control's Minimum to
			' Maximum range.
			nudIN(i - 1).Value = mdlWL100FileIO.udtWL21HWNowCfg.lngChatTime(i)
		Next 
		
		For i = 1 To UBound(mdlWL100FileIO.udtWL21HWNowCfg.lngChatTime)
			mdlWL100FileIO.udtWL21HWNowCfg.lngChatTime(i) = nudIN(i - 1).Value
		Next 
		
		nudITeiFuku.Value = mdlWL100FileIO.udtWL21HWNowCfg.lngPowerCutTime
		
		'SMS定期通報日
		If mdlWL100FileIO.udtWL21HWNowCfg.intSiteibi = 0 Then
			' A stored 0 means no day is chosen and is shown as an empty selection.
			cmbTeikiDay.SelectedItem = ""
		Else
			cmbTeikiDay.SelectedItem = mdlWL100FileIO.udtWL21HWNowCfg.intSiteibi
		End If
		
		'SMS定期通報時刻
		If mdlWL100FileIO.udtWL21HWNowCfg.intSiteiji = -1 Then
			' A stored -1 means no time is set and is shown as an empty selection.
			cmbTeikiTime.SelectedItem = ""
		Else
			cmbTeikiTime.SelectedItem = mdlWL100FileIO.udtWL21HWNowCfg.intSiteiji
		End If
		
	End Sub
	
	'QCast用メッセージを設定する
	Private Sub viewQcastMsg()
		
		Dim a As Short
		
		Dim bufQcastMassege As String
		
		'所在地
		bufQcastMassege = mdlWL100FileIO.udtWL21HWNowCfg.strSyozaiti
		' Stored text may contain a NUL character. Only the part before the first NUL is kept, and
		' trailing spaces are then removed; for example, ABC followed by a NUL and padding shows
		' as ABC.
		If InStr(1, bufQcastMassege, vbNullChar) > 0 Then
			bufQcastMassege = Mid(bufQcastMassege, 1, InStr(1, bufQcastMassege, vbNullChar) - 1)
		End If
		txtSyozaiti.Text = RTrim(bufQcastMassege)
		
		'警報発生ヘッダ
		bufQcastMassege = mdlWL100FileIO.udtWL21HWNowCfg.strKeihouOnHd
		If InStr(1, bufQcastMassege, vbNullChar) > 0 Then
			bufQcastMassege = Mid(bufQcastMassege, 1, InStr(1, bufQcastMassege, vbNullChar) - 1)
		End If
		txtHassei.Text = RTrim(bufQcastMassege)
		
		'警報解除
		bufQcastMassege = mdlWL100FileIO.udtWL21HWNowCfg.strKeihouOffHd
		If InStr(1, bufQcastMassege, vbNullChar) > 0 Then
			bufQcastMassege = Mid(bufQcastMassege, 1, InStr(1, bufQcastMassege, vbNullChar) - 1)
		End If
		txtKaijo.Text = RTrim(bufQcastMassege)
		
		'設定１
		For a = 1 To UBound(mdlWL100FileIO.udtWL21HWNowCfg.strSettenInputMsg)
			
			bufQcastMassege = mdlWL100FileIO.udtWL21HWNowCfg.strSettenInputMsg(a)
			If InStr(1, bufQcastMassege, vbNullChar) > 0 Then
				bufQcastMassege = Mid(bufQcastMassege, 1, InStr(1, bufQcastMassege, vbNullChar) - 1)
			End If
			' txtMessage starts at 1, like strSettenInputMsg, unlike most other control arrays on
			' this form.
			txtMessage(a).Text = RTrim(bufQcastMassege)
			
		Next 
		
		
	End Sub
	
	'機器に書き込む
	Public Sub mnuSendData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSendData.Click
		'送信先が設定されているか確認
		If chkTelSetting = - 1 Then
			' The checks run in order and stop at the first failure: no destination number, no
			' notification selection (chkSettingNew returns 1 or 2, and each has its own message),
			' an SMS destination with an empty message, and then an unset periodic SMS time.
			MsgBox(G_NOTELNO_MESS)
			Exit Sub
		End If
		
		If chkSettingNew() = 1 Then
			MsgBox(G_NOTUUHOCHK_MESS)
			Exit Sub
		ElseIf chkSettingNew() = 2 Then 
			MsgBox(G_NOTUUHOCHKSMS_MESS)
			Exit Sub
		End If
		
		'SMSでメッセージ空のものがあるか確認
		If chkSMSMess() <> "" Then
			' chkSMSMess returns an empty string when every SMS message is filled in; otherwise
			' its text is put in front of the message shown.
			MsgBox(chkSMSMess() & G_NOTSMSMESS_MESS)
			Exit Sub
		End If
		
		'SMS定期通報時刻が未設定か確認
		If chkTeikiTimeSetting = - 1 Then
			MsgBox(G_NOTEIKITIME_MESS)
			Exit Sub
		End If
		
		'エラーチェックにあたらなければ、この機器に送る
		If GetIgnoreErrors() Then
			' With GetIgnoreErrors set, chkSetting is skipped and the data is sent without the
			' detailed field checks.
			Me.Visible = False
			' The flag is set before ShowDialog so the dialog opens for writing rather than
			' reading. This form stays hidden while the modal dialog runs.
			My.Forms.frmSendData21w.M_IsReadMode = False
			Call My.Forms.frmSendData21w.ShowDialog()
		Else
			'エラーをチェックする
			If chkSetting = 0 Then
				Me.Visible = False
				My.Forms.frmSendData21w.M_IsReadMode = False
				Call My.Forms.frmSendData21w.ShowDialog()
			Else
				Exit Sub
			End If
		End If
	End Sub
	
	''' <summary>
	''' Tabs numbers its tabs from 1. chkSetting uses these helpers to bring the tab holding the
	''' first faulty field into view before focusing that field.
	''' </summary>
	Private Sub SelectTab1()
		TabStrip1.SelectedItem = TabStrip1.Tabs(1)
	End Sub
	
	Private Sub SelectTab2()
		TabStrip1.SelectedItem = TabStrip1.Tabs(2)
	End Sub
	
	Private Sub SelectTab3()
		TabStrip1.SelectedItem = TabStrip1.Tabs(3)
	End Sub
	
	Private Sub SelectTab4()
		TabStrip1.SelectedItem = TabStrip1.Tabs(4)
	End Sub
	
	Private Sub SelectTab5()
		TabStrip1.SelectedItem = TabStrip1.Tabs(5)
	End Sub
	
	Private Function chkSetting() As Short
		
		Dim a, m, bufMojisu As Short
		Dim flgError, flgSyozaitiError As Boolean
		Dim strERRinput, bufTelNum As String
		
		' Every failing check adds a line to strERRinput, but only the first failure selects its
		' tab and takes focus, because flgError is still False at that point.
		flgError = False
		' flgSyozaitiError is not changed in this function, so the message checks below run on
		' every call.
		flgSyozaitiError = False '所在地空白でないエラー
		
		strERRinput = "以下の内容に誤りがあります" & vbCrLf & vbCrLf
		
		'通報先電話番号
		For a = 1 To 6
			
			bufTelNum = mdlWL100FileIO.udtWL21HWNowCfg.strTelNumb(a)
			
			' Empty numbers are allowed and numbers longer than 24 characters are rejected.
			' Otherwise the last 8 characters are looked up in G_slstIgnoreList; for example,
			' 0312345678 is checked as 12345678.
			If Len(bufTelNum) = 0 Then
			ElseIf Len(bufTelNum) > 24 Then 
				strERRinput = strERRinput & "通報先" & a & "：電話番号は" 
				strERRinput = strERRinput & 24 & "桁まで設定できます。" & vbCrLf
				If flgError = False Then
					SelectTab1()
					txtTelNum(a).Focus()
				End If
				flgError = True
			Else
				If G_slstIgnoreList.IndexOf(VB.Right(bufTelNum, 8)) <> - 1 Then
					strERRinput = strERRinput & "通報先" & a & "：この電話番号は登録できません。" & vbCrLf
					If flgError = False Then
						SelectTab1()
						txtTelNum(a).Focus()
					End If
					flgError = True
				End If
			End If
			
		Next 
		
		'SMS通報先電話番号
		For a = 1 To 6
			
			' SMS numbers follow the same rules, but the SMS text boxes start at 0, so slot a
			' focuses txtTelNumSMS(a - 1) on tab 3.
			bufTelNum = mdlWL100FileIO.udtWL21HWNowCfg.strTelNumbSMS(a)
			
			If Len(bufTelNum) = 0 Then
			ElseIf Len(bufTelNum) > 24 Then 
				strERRinput = strERRinput & "通報先" & a & "：電話番号は" 
				strERRinput = strERRinput & 24 & "桁まで設定できます。" & vbCrLf
				If flgError = False Then
					SelectTab3()
					txtTelNumSMS(a - 1).Focus()
				End If
				flgError = True
			Else
				If G_slstIgnoreList.IndexOf(VB.Right(bufTelNum, 8)) <> - 1 Then
					strERRinput = strERRinput & "通報先" & a & "：この電話番号は登録できません。" & vbCrLf
					If flgError = False Then
						SelectTab3()
						txtTelNumSMS(a - 1).Focus()
					End If
					flgError = True
				End If
			End If
			
		Next 
		
		If flgSyozaitiError = False Then
			
			'所在地
			If Not CanConvMessageCode(mdlWL100FileIO.udtWL21HWNowCfg.strSyozaiti, False, False, True) Then
				strERRinput = strERRinput & "所在地情報：使用できない文字があります。" & vbCrLf
				If flgError = False Then
					SelectTab4()
					txtSyozaiti.Focus()
				End If
				flgError = True
			End If
			
			'警報発生ヘッダ
			If Not CanConvMessageCode(mdlWL100FileIO.udtWL21HWNowCfg.strKeihouOnHd, False, False, True) Then
				strERRinput = strERRinput & "警報発生ヘッダ：使用できない文字があります。" & vbCrLf
				If flgError = False Then
					SelectTab4()
					txtHassei.Focus()
				End If
				flgError = True
			End If
			
			'警報解除
			If Not CanConvMessageCode(mdlWL100FileIO.udtWL21HWNowCfg.strKeihouOffHd, False, False, True) Then
				strERRinput = strERRinput & "警報解除ヘッダ：使用できない文字があります。" & vbCrLf
				If flgError = False Then
					SelectTab4()
					txtKaijo.Focus()
				End If
				flgError = True
			End If
			
			'設定１から３を１つにする 21HWVer1.03   2011/05/25
			For a = 1 To UBound(mdlWL100FileIO.udtWL21HWNowCfg.strSettenInputMsg)
				
				If Not CanConvMessageCode(mdlWL100FileIO.udtWL21HWNowCfg.strSettenInputMsg(a), False, False, True) Then
					strERRinput = strERRinput & lblMes(a).Text & "：使用できない文字があります。" & vbCrLf
					If flgError = False Then
						SelectTab4()
						txtMessage(a).Focus()
					End If
					flgError = True
				End If
				
			Next 
			
			
			' CountMojiSuu gives each count, which is shown in its label even when within limits.
			' The limits are 25 for the location and 8 for each header, matching the tooltips.
			bufMojisu = CountMojiSuu(mdlWL100FileIO.udtWL21HWNowCfg.strSyozaiti)
			lblNoSyozaiti.Text = CStr(bufMojisu)
			If bufMojisu > 25 Then 
				strERRinput = strERRinput & lblSyozaiti.Text & "：文字数が設定数を超えています。" & vbCrLf
				If flgError = False Then
					SelectTab4()
					txtSyozaiti.Focus()
				End If
				flgError = True
			End If
			
			bufMojisu = CountMojiSuu(mdlWL100FileIO.udtWL21HWNowCfg.strKeihouOnHd)
			lblNoHassei.Text = CStr(bufMojisu)
			If bufMojisu > 8 Then 
				strERRinput = strERRinput & lblHassei.Text & "：文字数が設定数を超えています。" & vbCrLf
				If flgError = False Then
					SelectTab4()
					txtHassei.Focus()
				End If
				flgError = True
			End If
			
			bufMojisu = CountMojiSuu(mdlWL100FileIO.udtWL21HWNowCfg.strKeihouOffHd)
			lblNoKaijo.Text = CStr(bufMojisu)
			If bufMojisu > 8 Then 
				strERRinput = strERRinput & lblKaijo.Text & "：文字数が設定数を超えています。" & vbCrLf
				If flgError = False Then
					SelectTab4()
					txtKaijo.Focus()
				End If
				flgError = True
			End If
			
			
			
			' The counts for each message are only displayed; no limit is enforced for them here.
			For a = 1 To UBound(mdlWL100FileIO.udtWL21HWNowCfg.strSettenInputMsg)
				
				bufMojisu = m + CountMojiSuu(mdlWL100FileIO.udtWL21HWNowCfg.strSettenInputMsg(a))
				lblMojiSuu(a).Text = CStr(bufMojisu)
			Next 
		End If
		
		
		strERRinput = strERRinput & vbCrLf
		strERRinput = strERRinput & "[OK]ボタンを選択して、設定内容を修正して下さい。"
		
		' Returns -1 after showing all collected errors in one message box, or 0 when no check
		' failed.
		If flgError Then
			Call MsgBox(strERRinput, MsgBoxStyle.Exclamation, "設定エラー")
			chkSetting = -1
			Exit Function
		End If
		
		chkSetting = 0
		
	End Function
	
	Private Function updateConfigFile() As Short
		
		' Any runtime error jumps to errTrap, which returns -1, the same as Cancel.
		On Error GoTo errTrap
		
		Dim intAns As Short
		Dim msg As String

		' Returns 1 when the user chose to save, 0 when nothing changed or the user declined, and
		' -1 on Cancel or an error.
		If UpdateWlCfg() Then
			msg = "設定内容の変更があります。" & vbCrLf
			msg = msg & "現在の設定を保存しますか？"

			intAns = MsgBox(msg, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "設定内容の保存")

			If intAns = MsgBoxResult.Yes Then
				' Yes saves through the same handler as the overwrite menu item before returning
				' 1.
				Call mnuOverwriteFile_Click(mnuOverwriteFile, New System.EventArgs())
				updateConfigFile = 1
			ElseIf intAns = MsgBoxResult.No Then
				updateConfigFile = 0
			Else
				updateConfigFile = -1
			End If
		Else
			updateConfigFile = 0
		End If

exitFunction:
		Exit Function
errTrap:
		' Error number 2 is neither reported nor logged, but it still makes the function return
		' -1.
		If Err.Number <> 2 Then
			Call ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
			Call My.Forms.frmDontShow.G_showLogMsg()
		End If
		updateConfigFile = -1
		Resume exitFunction
		
	End Function

	Private Sub setToolTipText()
		
		ToolTip1.SetToolTip(lblVersion, "設定を読み書きした時に得られる本体のチップバージョンを表示します")
		
		Dim i As Short
		Dim baseStr As String
		
		'電話番号
		baseStr = "市外局番から電話番号を入力します。"
		' This same text becomes the tooltip of all six voice number boxes.
		baseStr = baseStr & "'-'(ﾊｲﾌﾝ)は入力不要です"
		For i = 1 To 6
			ToolTip1.SetToolTip(txtTelNum(i), baseStr)
		Next 
		
		'外部信号入力検知
		baseStr = "外部信号入力に接続する信号を選択します。"
		baseStr = baseStr & "a接点はチェック無し、b接点はチェックを入れます。"
		baseStr = baseStr & vbCrLf & "チェックを入れた信号は警報無しのとき、短絡状態でなければなりません"
		
		' chkInAB starts at 0, so i - 1 covers the eight inputs.
		For i = 1 To 8
			ToolTip1.SetToolTip(chkInAB(i - 1), baseStr)
		Next 
		
		'警報発生時メッセージ
		baseStr = "入力信号が警報時に送信する内容、全角30文字以内で設定して下さい"
		' txtMessage 1 to 8 share the alarm tooltip; boxes 9 to 12 each get their own.
		ToolTip1.SetToolTip(txtMessage(1), baseStr)
		ToolTip1.SetToolTip(txtMessage(3), baseStr)
		ToolTip1.SetToolTip(txtMessage(5), baseStr)
		ToolTip1.SetToolTip(txtMessage(7), baseStr)
		
		ToolTip1.SetToolTip(txtMessage(2), baseStr)
		ToolTip1.SetToolTip(txtMessage(4), baseStr)
		ToolTip1.SetToolTip(txtMessage(6), baseStr)
		ToolTip1.SetToolTip(txtMessage(8), baseStr)
		
		'停電及び復電　定期通報
		ToolTip1.SetToolTip(txtMessage(9), "停電及び復電(電源復帰)時に送信する内容、全角30文字以内で設定して下さい")
		ToolTip1.SetToolTip(txtMessage(10), "定期通報で送信する内容、全角30文字以内で設定して下さい")
		ToolTip1.SetToolTip(txtMessage(11), "復電の時、送信するﾒｯｾｰｼﾞ")
		ToolTip1.SetToolTip(txtMessage(12), "定期通報の時、送信するﾒｯｾｰｼﾞ")
		
		'警報発生　文頭
		ToolTip1.SetToolTip(txtHassei, "警報発生時に文頭に付く文字、全角8文字以内で設定して下さい")
		'警報解除　文頭
		ToolTip1.SetToolTip(txtKaijo, "警報解除時に文頭に付く文字、全角8文字以内で設定して下さい")
		
		'所在地
		ToolTip1.SetToolTip(txtSyozaiti, "警報発生の所在地情報、全角25文字以内で設定して下さい")
		
	End Sub
	
	''' <summary>
	''' Index is passed ByRef but is not changed. The result is simply the stored message for that
	''' slot, numbered from 1.
	''' </summary>
	Private Function MakeMessage(ByRef Index As Short) As String
		
		Dim strMsg As String
		
		strMsg = ""
		strMsg = strMsg & mdlWL100FileIO.udtWL21HWNowCfg.strSettenInputMsg(Index)
		
		MakeMessage = strMsg
		
	End Function
	
	
	Private Sub TabStrip1_BeforeClick(ByVal sender As System.Object, ByVal e As AxMSComctlLib.ITabStripEvents_BeforeClickEvent) Handles TabStrip1.BeforeClick
		
		Dim l As Short
		
		'全角入力ﾓｰﾄﾞをOFFに
		txtHassei.Focus()
		' Each box is focused and then has its ImeMode set to Off and back to Hiragana. This runs
		' before the tab changes, and the loop covers txtMessage 1 to 10 only.
		txtHassei.ImeMode = System.Windows.Forms.ImeMode.Off
		txtHassei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		
		txtKaijo.Focus()
		txtKaijo.ImeMode = System.Windows.Forms.ImeMode.Off
		txtKaijo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		
		txtSyozaiti.Focus()
		txtSyozaiti.ImeMode = System.Windows.Forms.ImeMode.Off
		txtSyozaiti.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		
		For l = 1 To 10
			txtMessage(l).Focus()
			txtMessage(l).ImeMode = System.Windows.Forms.ImeMode.Off
			txtMessage(l).ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Next 
	End Sub
	
	Private Sub TabStrip1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabStrip1.ClickEvent
		
		'SMSでの通報指定がなければメッセージの設定はできない 

		Dim bufSmsCanUse As Boolean
		Dim bufIdx As Short
		
		'暫定
		bufSmsCanUse = True
		
		' When this applies, M_intPrevTab, which is saved at the end of each click, lets the
		' previous tab be selected again.
		If Not bufSmsCanUse And TabStrip1.SelectedItem.Index = 4 Then
			MsgBox("SMSの通報先が設定されていないためメッセージの設定はできません")
			TabStrip1.Tabs(M_intPrevTab).Selected = True
			Exit Sub
		End If
		
		bufIdx = TabStrip1.SelectedItem.Index
		
		' Tab numbers 1 to 5 each bring one panel to the front; any other number changes no panel
		' but still updates M_intPrevTab.
		Select Case bufIdx
			Case 1
				pnlZentai.Enabled = True
				pnlZentai.BringToFront()
				
			Case 2
				Picture1(0).Enabled = True
				Picture1(0).BringToFront()
				
			Case 3
				pnlSMS.Enabled = True
				pnlSMS.BringToFront()
				
			Case 4
				' Opening tab 4 resets M_intNowMessage to 0.
				M_intNowMessage = 0
				Picture1(2).Enabled = True
				Picture1(2).BringToFront()
				
			Case 5
				pnlKakuninn.Enabled = True
				pnlKakuninn.BringToFront()
				
		End Select
		
		M_intPrevTab = TabStrip1.SelectedItem.Index
		
		Call UpdateControls()
	End Sub
	
	Private Sub txtTelNum_Leave(ByVal eventSender As System.Object, ByVal e As System.EventArgs) Handles txtTelNum.Leave
		
		Dim i As Short
		' GetIndex returns the slot number, which is also the configuration index because
		' txtTelNum starts at 1.
		i = txtTelNum.GetIndex(eventSender)
		
		' Emptying a number also clears that slot's voice alarm, Zenkaijo and Teihuku flags; the
		' SMS flags are left as they are. viewSetData then refreshes the check boxes with
		' IsUpdateControls off.
		If mdlWL100FileIO.udtWL21HWNowCfg.strTelNumb(i) = "" Then
			mdlWL100FileIO.udtWL21HWNowCfg.blnIN1(i) = False
			mdlWL100FileIO.udtWL21HWNowCfg.blnIN2(i) = False
			mdlWL100FileIO.udtWL21HWNowCfg.blnIN3(i) = False
			mdlWL100FileIO.udtWL21HWNowCfg.blnIN4(i) = False
			mdlWL100FileIO.udtWL21HWNowCfg.blnIN5(i) = False
			mdlWL100FileIO.udtWL21HWNowCfg.blnIN6(i) = False
			mdlWL100FileIO.udtWL21HWNowCfg.blnIN7(i) = False
			mdlWL100FileIO.udtWL21HWNowCfg.blnIN8(i) = False
			
			mdlWL100FileIO.udtWL21HWNowCfg.blnZenkaijo(i) = False
			mdlWL100FileIO.udtWL21HWNowCfg.blnTeihuku(i) = False
		End If
		Call viewSetData()
		Call UpdateControls()
	End Sub
	
	Private Sub txtTelNum_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTelNum.TextChanged
		
		Dim a As Short
		
		a = txtTelNum.GetIndex(eventSender)
		
		Dim bufOK As Boolean
		' The number check runs even during a refresh; only the write-back below is skipped while
		' IsUpdateControls is False.
		bufOK = fTextBoxNumberCheck(txtTelNum(a))
		
		If Not IsUpdateControls Then Exit Sub
		
		' The raw text is stored as typed; the length and ignore-list checks happen later, in
		' chkSetting.
		mdlWL100FileIO.udtWL21HWNowCfg.strTelNumb(a) = txtTelNum(a).Text
		
		Call UpdateControls()
		
	End Sub
End Class
