' Event handlers of the configuration editing form: most copy one edited value into a field of
' udtWL21HWNowCfg and then call UpdateControls so the rest of the screen reflects it. Focus
' handlers only record a number in M_intNowMessage and refresh. The outer line button positions
' and shows frmOuter modally and writes the chosen number back into a text box. DataReaded and
' DataWrited are public refresh entry points: after a read, the title, the two configuration
' records, the lists, the screen and the control states are redone in a fixed order. The MouseMove
' handlers hit-test disabled controls by hand and show a hint once per entry, using per-control
' flags and ToolTip2 to ToolTip11, which the groups share; the MouseLeave handlers hide those
' hints.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmWL21HW
	Inherits System.Windows.Forms.Form
	
	'**********************************************************************************
	'　関数名     : cmdOuter_Click
	'　機能       : 
	'　返り値     : なし
	'　引数       : intIndex ・・・・コントロール配列のインデックス
	'　機能説明   : (外線)ボタンクリック時の処理を行う
	'　備考       :
	'**********************************************************************************
	Private Sub cmdOuter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOuter.Click
		' GetIndex gives the position of the clicked button within the cmdOuter control array; the
		' same index then picks the stored phone number and the txtTelNum box, so those arrays
		' must line up with cmdOuter.
		Dim intIndex As Short = cmdOuter.GetIndex(eventSender)
		Dim strTemp As String
		
		' フォームの移動
		Dim FPosX As Single
		Dim FPosY As Single
		With cmdOuter(intIndex)
			' The button's Left and those of three ancestor levels are each converted from pixels
			' to twips and added, then converted back to pixels below. Apart from rounding this is
			' the plain pixel sum: Left values 10, 20, 30 and 40 put the dialog at x = 100. The
			' chain needs at least three parents above the button, or .Parent.Parent.Parent fails.
			FPosX = VB6.PixelsToTwipsX(.Left) + VB6.PixelsToTwipsX(.Parent.Left) + VB6.PixelsToTwipsX(.Parent.Parent.Left) + VB6.PixelsToTwipsX(.Parent.Parent.Parent.Left)
			FPosY = VB6.PixelsToTwipsY(.Top) + VB6.PixelsToTwipsY(.Parent.Top) + VB6.PixelsToTwipsY(.Parent.Parent.Top) + VB6.PixelsToTwipsY(.Parent.Parent.Parent.Top)
		End With
		' With BoundsSpecified X Or Y, the zero width and height are ignored and only the dialog's
		' position changes.
		frmOuter.SetBounds(VB6.TwipsToPixelsX(FPosX), VB6.TwipsToPixelsY(FPosY), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
		
		'子フォーム表示
		VB6.ShowForm(frmOuter, 1, Me)
		
		' 番号をセット・取得
		strTemp = udtWL21HWNowCfg.strTelNumb(intIndex)
		' This runs only after frmOuter closes, because ShowForm with style 1 shows it modally.
		' ClickedNumber read below therefore holds the user's final choice.
		Call GetOuterNumber(strTemp)
		' -1 marks a cancelled dialog; the text box is then left untouched.
		If frmOuter.ClickedNumber = -1 Then
			' キャンセル時
		Else
			' Any value below 10 other than -1 is prefixed with the digit and two commas. A choice
			' of 3 with "0312345678" stored gives "0,,0312345678"; a value of 10 or more writes
			' the stored number back unchanged.
			If frmOuter.ClickedNumber < 10 Then
				strTemp = CStr(frmOuter.ClickedNumber) & ",," & strTemp
			End If
			' Only the text box is written here; the stored number in udtWL21HWNowCfg is not
			' changed by this handler.
			txtTelNum(intIndex).Text = strTemp
		End If
	End Sub
	
	'**********************************************************************************
	'　関数名     : txtSyozaiti_Enter
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 所在地にfocusがあたった時の処理を行う
	'　備考       :
	'**********************************************************************************
	Private Sub txtSyozaiti_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSyozaiti.Enter
		' The three single fields use fixed codes 13, 14 and 15, while txtMessage boxes use their
		' array index. The codes stay distinct only while txtMessage has fewer than 13 elements.
		M_intNowMessage = 13
		
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : txtHassei_Enter
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 発生接点にfocusがあたった時の処理を行う
	'　備考       :
	'**********************************************************************************
	Private Sub txtHassei_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHassei.Enter
		M_intNowMessage = 14
		
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : txtKaijo_Enter
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 解除接点にfocusがあたった時の処理を行う
	'　備考       :
	'**********************************************************************************
	Private Sub txtKaijo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKaijo.Enter
		M_intNowMessage = 15
		
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : txtSyozaiti_textChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 所在地が変化した時の処理を行う
	'　備考       :
	'**********************************************************************************
	Private Sub txtSyozaiti_textChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSyozaiti.TextChanged
		Dim blnFlag As Boolean
		
		' The check's result is kept in blnFlag but never tested, so the text is copied below
		' whatever the check returns. Because Text is read after the check, the record gets the
		' box's contents as they stand once the check has run.
		blnFlag = fTextBoxNumberCheckZ(txtSyozaiti)
		udtWL21HWNowCfg.strSyozaiti = txtSyozaiti.Text
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : txtHassei_textChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 発生接点が変化した時の処理を行う
	'　備考       :
	'**********************************************************************************
	Private Sub txtHassei_textChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHassei.TextChanged
		Dim blnFlag As Boolean
		
		blnFlag = fTextBoxNumberCheckZ(txtHassei)
		' Same pattern as the location field: check, copy into strKeihouOnHd, refresh.
		udtWL21HWNowCfg.strKeihouOnHd = txtHassei.Text
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : txtKaijo_textChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 解除接点が変化した時の処理を行う
	'　備考       :
	'**********************************************************************************
	Private Sub txtKaijo_textChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKaijo.TextChanged
		Dim blnFlag As Boolean
		
		blnFlag = fTextBoxNumberCheckZ(txtKaijo)
		' Same pattern, copying into strKeihouOffHd.
		udtWL21HWNowCfg.strKeihouOffHd = txtKaijo.Text
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : txtMessage_textChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 各項目が変化した時の処理を行う
	'　備考       :
	'**********************************************************************************
	Private Sub txtMessage_textChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
		' The control array index is used directly as the index into strSettenInputMsg, so box i
		' always feeds element i.
		Dim intIndex As Short = txtMessage.GetIndex(sender)
		Dim blnFlag As Boolean
		
		blnFlag = fTextBoxNumberCheckZ(txtMessage(intIndex))
		udtWL21HWNowCfg.strSettenInputMsg(intIndex) = txtMessage(intIndex).Text
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : txtMessage_Enter
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : focusが当たった時の処理を行う
	'　備考       :
	'**********************************************************************************
	Private Sub txtMessage_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMessage.Enter
		Dim intIndex As Short = txtMessage.GetIndex(eventSender)
		
		' The box's array index becomes the current message number; compare the fixed codes 13 to
		' 15 used by the other fields.
		M_intNowMessage = intIndex
		
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : mnuReadTransFile_Click
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 読込モードでデータ送受信画面を表示する
	'　備考       :
	'**********************************************************************************
	Public Sub mnuReadTransFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReadTransFile.Click
		' The form is hidden before the modal dialog opens, and ShowDialog blocks until
		' frmSendData21w closes. M_IsReadMode must be set before ShowDialog so the dialog is
		' already in read mode when it loads.
		Me.Visible = False                          '自身を非表示
		frmSendData21w.M_IsReadMode = True           '読込モードで移行
		frmSendData21w.ShowDialog()                  'SendDataFormを前面モードで移行
	End Sub
	
	'**********************************************************************************
	'　関数名     : DataReaded
	'　機能       : 
	'　返り値     : なし
	'　引数       : なし
	'　機能説明   : データ読込後の画面更新を行う
	'　備考       :
	'**********************************************************************************
	Public Sub DataReaded()
		' The file name is cleared before SetTitleBar so the title is rebuilt without the old
		' name.
		G_strEditFileName = ""                      '保存ファイル名
		Call SetTitleBar()                          'TitleBarを変更
		' Run right after a read, this brings the current and previous configuration records in
		' step, so the freshly read data is the starting point for later edits.
		Call WL21HWCfgCopy(udtWL21HWNowCfg, udtWL21HWOldCfg)
		
		' The lists and settings are loaded before viewSetData pushes the variables onto the
		' screen, and UpdateControls runs last so control states follow the values just shown.
		Call ReadMailCenterList()                   '対応メールセンタ一覧読込
		Call ReadAnswerList()                       '応答メッセージ読込
		Call ReadSettings()                         '各種設定読込
		
		Call viewSetData()                          ' 変数->画面
		
		Call UpdateControls()                       '画面状態を更新する
	End Sub
	
	'**********************************************************************************
	'　関数名     : DataWrited
	'　機能       : 
	'　返り値     : なし
	'　引数       : なし
	'　機能説明   : データ書込後の画面更新を行う
	'　備考       :
	'**********************************************************************************
	Public Sub DataWrited()
		' After a write only the control states are refreshed; the title and records are left as
		' they are.
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : nudITeiFuku_ValueChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : i形停復電の停電時間を変更する
	'　備考       :
	'**********************************************************************************
	Private Sub nudITeiFuku_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudITeiFuku.ValueChanged
		' Option Strict Off lets the Decimal Value be assigned without an explicit conversion.
		' Unlike most handlers here, this one does not call UpdateControls.
		udtWL21HWNowCfg.lngPowerCutTime = nudITeiFuku.Value
	End Sub
	
	'**********************************************************************************
	'　関数名     : cmbTeikiDay_SelectedIndexChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 定期日を変更する
	'　備考       :
	'**********************************************************************************
	Private Sub cmbTeikiDay_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTeikiDay.SelectedIndexChanged
		' Entry 0 is the blank "no date" item and maps to 0. Any other entry is converted
		' implicitly from SelectedItem, so the items must be numeric text: selecting "15" stores
		' 15.
		If cmbTeikiDay.SelectedIndex = 0 Then
			udtWL21HWNowCfg.intSiteibi = 0
		Else
			udtWL21HWNowCfg.intSiteibi = cmbTeikiDay.SelectedItem
		End If
		
	End Sub
	
	'**********************************************************************************
	'　関数名     : cmbTeikiTime_SelectedIndexChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 定期時刻を変更する
	'　備考       :
	'**********************************************************************************
	Private Sub cmbTeikiTime_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTeikiTime.SelectedIndexChanged
		' The blank entry maps to -1 rather than 0, because 0 is a valid hour. Selecting "0"
		' stores 0, while the blank stores -1.
		If cmbTeikiTime.SelectedIndex = 0 Then
			udtWL21HWNowCfg.intSiteiji = -1
		Else
			udtWL21HWNowCfg.intSiteiji = cmbTeikiTime.SelectedItem
		End If
		
	End Sub
	
	'**********************************************************************************
	'　関数名     : chkSMSKobetu_CheckStateChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 通報先の設定SMS・個別にチェックが入った/はづされた時
	'　備考       :
	'**********************************************************************************
	Private Sub chkSMSKobetu_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSMSKobetu.CheckStateChanged
		' Only Checked gives True; both Unchecked and Indeterminate store False.
		udtWL21HWNowCfg.blnOneOffCall = (System.Windows.Forms.CheckState.Checked = chkSMSKobetu.CheckState)
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : rdbTuujouKobetu_CheckedChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 終話動作・通常/個別が選択された時
	'　備考       :
	'**********************************************************************************
	Private Sub rdbTuujouKobetu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbTuujouKobetu.CheckedChanged
		' CheckedChanged fires both when this button is selected and when it is cleared. The
		' handler writes 1 or 0 either way, so intOnseiEnd always follows this one button.
		If rdbTuujouKobetu.Checked Then
			udtWL21HWNowCfg.intOnseiEnd = 1
		Else
			udtWL21HWNowCfg.intOnseiEnd = 0
		End If
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : rdbJidouSitei_CheckedChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 着信種別・自動応答を指定/1分応答/誰でも応答が選択された時
	'　備考       :
	'**********************************************************************************
	Private Sub rdbJidouSitei_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbJidouSitei.CheckedChanged
		Dim intCnt1 As Integer
		
		' CheckedChanged is raised on unchecking as well. If these four buttons share a container,
		' this handler also runs when another of them takes the selection, writing 0 and enabling
		' the boxes. The newly checked button's handler must run after it for its code and enable
		' state to stand.
		udtWL21HWNowCfg.intJidouTyakusin = 0
		' The loop is 1-based over strAuthNumb but touches txtJidouNo(0) to txtJidouNo(UBound -
		' 1). With UBound 6, boxes 0 to 5 change. txtJidouNo must therefore have at least
		' UBound(strAuthNumb) elements.
		For intCnt1 = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
			txtJidouNo(intCnt1 - 1).Enabled = True
		Next 
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : rdbJidou1min_CheckedChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 着信種別・自動応答を指定/1分応答/誰でも応答が選択された時
	'　備考       :
	'**********************************************************************************
	Private Sub rdbJidou1min_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbJidou1min.CheckedChanged
		Dim intCnt1 As Integer
		
		' Code 1 is written and the number boxes are disabled; the next two handlers do the same
		' with codes 2 and 3.
		udtWL21HWNowCfg.intJidouTyakusin = 1
		For intCnt1 = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
			txtJidouNo(intCnt1 - 1).Enabled = False
		Next 
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : rdbJidouAny_CheckedChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 着信種別・自動応答を指定/1分応答/誰でも応答が選択された時
	'　備考       :
	'**********************************************************************************
	Private Sub rdbJidouAny_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbJidouAny.CheckedChanged
		Dim intCnt1 As Integer
		
		udtWL21HWNowCfg.intJidouTyakusin = 2
		For intCnt1 = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
			txtJidouNo(intCnt1 - 1).Enabled = False
		Next 
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : rdbNoJidou_CheckedChanged
	'　機能       : 
	'　返り値     : なし
	'　引数       : eventSender ・・・呼び出し元
	'                eventArgs ・・・・状態
	'　機能説明   : 着信種別・自動応答を指定/1分応答/誰でも応答が選択された時
	'　備考       :
	'**********************************************************************************
	Private Sub rdbNoJidou_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbNoJidou.CheckedChanged
		Dim intCnt1 As Integer
		
		udtWL21HWNowCfg.intJidouTyakusin = 3
		For intCnt1 = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
			txtJidouNo(intCnt1 - 1).Enabled = False
		Next 
		Call UpdateControls()
	End Sub
	
	'**********************************************************************************
	'　関数名     : GroupBox4_MouseLeave
	'　機能       : 
	'　返り値     : なし
	'　引数       : sender ・・・イベント発生元
	'              : e ・・・・状態
	'　機能説明   : グループボックス4上でマウスカーソルが範囲外に移動された時のイベント関数
	'　備考       :
	'**********************************************************************************
	Private Sub GroupBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.MouseLeave
		' chkSMSKobetuIn is not reset here. It is cleared only by MouseMove while the cursor is in
		' the group but off the checkbox, so leaving straight from the checkbox keeps the hint
		' suppressed until that happens.
		ToolTip2.RemoveAll()
		ToolTip2.Active = False
	End Sub
	
	'**********************************************************************************
	'　関数名     : GroupBox4_MouseMove
	'　機能       : 
	'　返り値     : なし
	'　引数       : sender ・・・イベント発生元
	'              : e ・・・・状態
	'　機能説明   : グループボックス4上でマウスカーソルが移動された時のイベント関数
	'　備考       :
	'**********************************************************************************
	Private Sub GroupBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseMove
		Dim x As Integer
		Dim y As Integer
		Dim ctrlX As Integer
		Dim ctrlY As Integer
		
		' Disabled controls raise no mouse events, so the hint for a disabled chkSMSKobetu is
		' driven from the group box's MouseMove by hit-testing by hand. The control's origin in
		' form client coordinates is built by adding three Locations. That sum holds only while
		' chkSMSKobetu sits directly in GroupBox4, GroupBox4 directly in pnlZentai, and pnlZentai
		' directly on the form.
		ctrlX = GroupBox4.Location.X + pnlZentai.Location.X + chkSMSKobetu.Location.X
		' The cursor is converted below to the same form client coordinates as this sum.
		ctrlY = GroupBox4.Location.Y + pnlZentai.Location.Y + chkSMSKobetu.Location.Y
		
		' Cursor.Position is in screen coordinates; PointToClient makes it comparable with the
		' summed Locations.
		x = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
		y = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y
		
		' Nothing is done while the checkbox is enabled, because an enabled control raises its own
		' mouse events.
		If chkSMSKobetu.Enabled = False Then
			' The comparisons are strict, so border pixels count as outside. With ctrlX 100 and
			' width 80, only x from 101 to 179 is a hit.
			If x > ctrlX And x < ctrlX + chkSMSKobetu.Size.Width And y > ctrlY And y < ctrlY + chkSMSKobetu.Size.Height Then
				' The flag makes Show run once per entry. Without it, every mouse move would show
				' the tip again and restart its display time.
				If chkSMSKobetuIn = False Then
					' An inactive ToolTip displays nothing, so Active is set back to True before
					' Show. The tip appears 50 pixels below the control's top-left corner for
					' intTtpTime milliseconds.
					ToolTip2.Active = True
					ToolTip2.Show("SMS通報先の設定が無いときはチェックできません。", Me, ctrlX, ctrlY + 50, intTtpTime)
					chkSMSKobetuIn = True
				End If
			Else
				' Off the control the tip is removed and deactivated, and the flag is cleared so
				' the next entry shows it again.
				ToolTip2.RemoveAll()
				ToolTip2.Active = False
				chkSMSKobetuIn = False
			End If
		End If
	End Sub
	
	'**********************************************************************************
	'　関数名     : GroupBox2_MouseLeave
	'　機能       : 
	'　返り値     : なし
	'　引数       : sender ・・・イベント発生元
	'              : e ・・・・状態
	'　機能説明   : グループボックス2上でマウスカーソルが範囲外に移動された時のイベント関数
	'　備考       :
	'**********************************************************************************
	Private Sub GroupBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.MouseLeave
		' Both tooltips this group may have shown are hidden. cmbTeikiDayIn and cmbTeikiTimeIn are
		' not reset here.
		ToolTip2.RemoveAll()
		ToolTip2.Active = False
		
		ToolTip3.RemoveAll()
		ToolTip3.Active = False
		
	End Sub
	
	'**********************************************************************************
	'　関数名     : GroupBox2_MouseMove
	'　機能       : 
	'　返り値     : なし
	'　引数       : sender ・・・イベント発生元
	'              : e ・・・・状態
	'　機能説明   : グループボックス2上でマウスカーソルが移動された時のイベント関数
	'　備考       :
	'**********************************************************************************
	Private Sub GroupBox2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox2.MouseMove
		Dim x As Integer
		Dim y As Integer
		Dim ctrlX As Integer
		Dim ctrlY As Integer
		Dim CursolX As Integer
		Dim CursolY As Integer
		
		
		' As in GroupBox4, these sums hold only while each combo sits directly in GroupBox2,
		' GroupBox2 directly in pnlZentai, and pnlZentai directly on the form.
		ctrlX = GroupBox2.Location.X + pnlZentai.Location.X + cmbTeikiDay.Location.X
		ctrlY = GroupBox2.Location.Y + pnlZentai.Location.Y + cmbTeikiDay.Location.Y
		
		' Despite their names, CursolX and CursolY hold the origin of cmbTeikiTime, not the
		' cursor.
		CursolX = GroupBox2.Location.X + pnlZentai.Location.X + cmbTeikiTime.Location.X
		CursolY = GroupBox2.Location.Y + pnlZentai.Location.Y + cmbTeikiTime.Location.Y
		
		x = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
		y = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y
		
		
		' Each combo has its own tooltip and flag (ToolTip2 for the day, ToolTip3 for the hour),
		' so one hint can be hidden without closing the other.
		If cmbTeikiDay.Enabled = False Then
			If x > ctrlX And x < ctrlX + cmbTeikiDay.Size.Width And y > ctrlY And y < ctrlY + cmbTeikiDay.Size.Height Then
				If cmbTeikiDayIn = False Then
					ToolTip2.Active = True
					ToolTip2.Show("通報先の設定(SMS)で、定期通報にチェックがあるときに有効です。" & Chr(13) & Chr(10) & "1日～28日または日付を指定しないときは空白を選択します。", Me, ctrlX, ctrlY + 50, intTtpTime)
					cmbTeikiDayIn = True
				End If
			Else
				ToolTip2.RemoveAll()
				ToolTip2.Active = False
				cmbTeikiDayIn = False
			End If
		End If
		
		If cmbTeikiTime.Enabled = False Then
			If x > CursolX And x < CursolX + cmbTeikiTime.Size.Width And y > CursolY And y < CursolY + cmbTeikiTime.Size.Height Then
				If cmbTeikiTimeIn = False Then
					ToolTip3.Active = True
					ToolTip3.Show("通報先の設定(SMS)で、定期通報にチェックがあるときに有効です。" & Chr(13) & Chr(10) & "0時～23時から選択します。", Me, CursolX, CursolY + 50, intTtpTime)
					cmbTeikiTimeIn = True
				End If
			Else
				ToolTip3.RemoveAll()
				ToolTip3.Active = False
				cmbTeikiTimeIn = False
			End If
		End If
	End Sub
	
	'**********************************************************************************
	'　関数名     : GroupBox7_MouseLeave
	'　機能       : 
	'　返り値     : なし
	'　引数       : sender ・・・イベント発生元
	'              : e ・・・・状態
	'　機能説明   : グループボックス7上でマウスカーソルが範囲外に移動された時のイベント関数
	'　備考       :
	'**********************************************************************************
	Private Sub GroupBox7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox7.MouseLeave
		' ToolTip2 to ToolTip7 are the six tooltips GroupBox7_MouseMove may use; the txtJidouNoIn
		' flags are left as they are.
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
	End Sub
	
	'**********************************************************************************
	'　関数名     : GroupBox7_MouseMove
	'　機能       : 
	'　返り値     : なし
	'　引数       : sender ・・・イベント発生元
	'              : e ・・・・状態
	'　機能説明   : グループボックス7上でマウスカーソルが移動された時のイベント関数
	'　備考       :
	'**********************************************************************************
	Private Sub GroupBox7_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox7.MouseMove
		Dim i As Integer
		Dim x As Integer
		Dim y As Integer
		Dim ctrlX As Integer
		Dim ctrlY As Integer
		
		x = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
		y = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y
		
		' Every number box is tested on each move; txtJidouNoIn must have at least as many
		' elements as txtJidouNo.
		For i = 0 To UBound(txtJidouNo)
			' Same three-level sum as the other groups, recomputed per box, since each box has its
			' own Location.
			ctrlX = GroupBox7.Location.X + pnlZentai.Location.X + txtJidouNo(i).Location.X
			ctrlY = GroupBox7.Location.Y + pnlZentai.Location.Y + txtJidouNo(i).Location.Y
			
			
			' Enabled boxes are skipped; the radio handlers above disable the boxes for codes 1 to
			' 3.
			If txtJidouNo(i).Enabled = False Then
				If x > ctrlX And x < ctrlX + txtJidouNo(i).Size.Width And y > ctrlY And y < ctrlY + txtJidouNo(i).Size.Height Then
					If txtJidouNoIn(i) = False Then
						' Box i uses ToolTip(i + 2), so each box's hint can be shown and hidden on
						' its own. Only indexes 0 to 5 have a tooltip: a larger index would set
						' its flag but show nothing.
						If i = 0 Then
							ToolTip2.Active = True
							ToolTip2.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" & Chr(13) & Chr(10) & "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", Me, ctrlX, ctrlY + 50, intTtpTime)
						ElseIf i = 1 Then 
							ToolTip3.Active = True
							ToolTip3.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" & Chr(13) & Chr(10) & "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", Me, ctrlX, ctrlY + 50, intTtpTime)
						ElseIf i = 2 Then 
							ToolTip4.Active = True
							ToolTip4.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" & Chr(13) & Chr(10) & "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", Me, ctrlX, ctrlY + 50, intTtpTime)
						ElseIf i = 3 Then 
							ToolTip5.Active = True
							ToolTip5.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" & Chr(13) & Chr(10) & "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", Me, ctrlX, ctrlY + 50, intTtpTime)
						ElseIf i = 4 Then 
							ToolTip6.Active = True
							ToolTip6.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" & Chr(13) & Chr(10) & "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", Me, ctrlX, ctrlY + 50, intTtpTime)
						ElseIf i = 5 Then 
							ToolTip7.Active = True
							ToolTip7.Show("「着信を許可した電話番号のみ着信する」にチェックがあるとき有効です。" & Chr(13) & Chr(10) & "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。", Me, ctrlX, ctrlY + 50, intTtpTime)
						End If
						' The flag is set whether or not a tooltip matched the index.
						txtJidouNoIn(i) = True
					End If
				Else
					' Leaving a box hides only that box's own tooltip, leaving hints of other
					' boxes untouched.
					If i = 0 Then
						ToolTip2.RemoveAll()
						ToolTip2.Active = False
					ElseIf i = 1 Then 
						ToolTip3.RemoveAll()
						ToolTip3.Active = False
					ElseIf i = 2 Then 
						ToolTip4.RemoveAll()
						ToolTip4.Active = False
					ElseIf i = 3 Then 
						ToolTip5.RemoveAll()
						ToolTip5.Active = False
					ElseIf i = 4 Then 
						ToolTip6.RemoveAll()
						ToolTip6.Active = False
					ElseIf i = 5 Then 
						ToolTip7.RemoveAll()
						ToolTip7.Active = False
					End If
					txtJidouNoIn(i) = False
				End If
			End If
		Next 
	End Sub
	
	'**********************************************************************************
	'　関数名     : gpbSMSTel1_MouseLeave
	'　機能       : 
	'　返り値     : なし
	'　引数       : sender ・・・イベント発生元
	'              : e ・・・・状態
	'　機能説明   : SMS通報先1-2上でマウスカーソルが範囲外に移動された時のイベント関数
	'　備考       :
	'**********************************************************************************
	Private Sub gpbSMSTel1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gpbSMSTel1.MouseLeave
		' All ten tooltips ToolTip2 to ToolTip11 are hidden, since gpbSMSTel1_MouseMove may use
		' any of them. The per-checkbox In flags are not reset here.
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
	
	'**********************************************************************************
	'　関数名     : gpbSMSTel1_MouseMove
	'　機能       : 
	'　返り値     : なし
	'　引数       : sender ・・・イベント発生元
	'              : e ・・・・状態
	'　機能説明   : SMS通報先1-2上でマウスカーソルが移動された時のイベント関数
	'　備考       :
	'**********************************************************************************
	Private Sub gpbSMSTel1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gpbSMSTel1.MouseMove
		Dim x As Integer
		Dim y As Integer
		Dim ctrlXA As Integer
		Dim ctrlYA As Integer
		Dim ctrlXB As Integer
		Dim ctrlYB As Integer
		Dim ctrlXC As Integer
		Dim ctrlYC As Integer
		Dim ctrlXD As Integer
		Dim ctrlYD As Integer
		Dim ctrlXE As Integer
		Dim ctrlYE As Integer
		Dim ctrlXF As Integer
		Dim ctrlYF As Integer
		Dim ctrlXG As Integer
		Dim ctrlYG As Integer
		Dim ctrlXH As Integer
		Dim ctrlYH As Integer
		Dim ctrlXI As Integer
		Dim ctrlYI As Integer
		Dim ctrlXJ As Integer
		Dim ctrlYJ As Integer
		Dim StartX As Integer
		Dim StartY As Integer
		
		' The cursor position is read once in form client coordinates and reused for all ten hit
		' tests below.
		x = Me.PointToClient(System.Windows.Forms.Cursor.Position).X
		y = Me.PointToClient(System.Windows.Forms.Cursor.Position).Y
		
		' This origin adds only two levels: gpbSMSTel1 must sit directly in pnlSMS, and pnlSMS
		' directly on the form, for the hit tests to line up.
		StartX = gpbSMSTel1.Location.X + pnlSMS.Location.X
		StartY = gpbSMSTel1.Location.Y + pnlSMS.Location.Y
		
		' Only element 0 of each checkbox array is tested, and each gets its own origin from its
		' own Location.
		ctrlXA = StartX + chkINSMS1(0).Location.X
		ctrlYA = StartY + chkINSMS1(0).Location.Y
		
		ctrlXB = StartX + chkINSMS2(0).Location.X
		ctrlYB = StartY + chkINSMS2(0).Location.Y
		
		ctrlXC = StartX + chkINSMS3(0).Location.X
		ctrlYC = StartY + chkINSMS3(0).Location.Y
		
		ctrlXD = StartX + chkINSMS4(0).Location.X
		ctrlYD = StartY + chkINSMS4(0).Location.Y
		
		ctrlXE = StartX + chkINSMS5(0).Location.X
		ctrlYE = StartY + chkINSMS5(0).Location.Y
		
		ctrlXF = StartX + chkINSMS6(0).Location.X
		ctrlYF = StartY + chkINSMS6(0).Location.Y
		
		ctrlXG = StartX + chkINSMS7(0).Location.X
		ctrlYG = StartY + chkINSMS7(0).Location.Y
		
		ctrlXH = StartX + chkINSMS8(0).Location.X
		ctrlYH = StartY + chkINSMS8(0).Location.Y
		
		ctrlXI = StartX + chkTeikiSMS(0).Location.X
		ctrlYI = StartY + chkTeikiSMS(0).Location.Y
		
		ctrlXJ = StartX + chkTeihukuSMS(0).Location.X
		ctrlYJ = StartY + chkTeihukuSMS(0).Location.Y
		
		
		'SMS通報先
		If chkINSMS1(0).Enabled = False Then
			If x > ctrlXA And x < ctrlXA + chkINSMS1(0).Size.Width And y > ctrlYA And y < ctrlYA + chkINSMS1(0).Size.Height Then
				If chkINSMS1In(0) = False Then
					ToolTip2.Active = True
					' The fixed first line is joined by CR LF to the shared text TTP_INCHK; the
					' scheduled and power items below use TTP_TEIKICHK and TTP_TEIHUKUCHK instead.
					ToolTip2.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_INCHK, Me, ctrlXA, ctrlYA + 50, intTtpTime)
					chkINSMS1In(0) = True
				End If
			Else
				ToolTip2.RemoveAll()
				ToolTip2.Active = False
				chkINSMS1In(0) = False
			End If
		End If
		
		' The same test is repeated per checkbox; each branch touches only its own tooltip, so
		' several hints can stay open at once.
		If chkINSMS2(0).Enabled = False Then
			If x > ctrlXB And x < ctrlXB + chkINSMS2(0).Size.Width And y > ctrlYB And y < ctrlYB + chkINSMS2(0).Size.Height Then
				If chkINSMS2In(0) = False Then
					ToolTip3.Active = True
					ToolTip3.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_INCHK, Me, ctrlXB, ctrlYB + 50, intTtpTime)
					chkINSMS2In(0) = True
				End If
			Else
				ToolTip3.RemoveAll()
				ToolTip3.Active = False
				chkINSMS2In(0) = False
			End If
		End If
		
		If chkINSMS3(0).Enabled = False Then
			If x > ctrlXC And x < ctrlXC + chkINSMS3(0).Size.Width And y > ctrlYC And y < ctrlYC + chkINSMS3(0).Size.Height Then
				If chkINSMS3In(0) = False Then
					ToolTip4.Active = True
					ToolTip4.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_INCHK, Me, ctrlXC, ctrlYC + 50, intTtpTime)
					chkINSMS3In(0) = True
				End If
			Else
				ToolTip4.RemoveAll()
				ToolTip4.Active = False
				chkINSMS3In(0) = False
			End If
		End If
		
		If chkINSMS4(0).Enabled = False Then
			If x > ctrlXD And x < ctrlXD + chkINSMS4(0).Size.Width And y > ctrlYD And y < ctrlYD + chkINSMS4(0).Size.Height Then
				If chkINSMS4In(0) = False Then
					ToolTip5.Active = True
					ToolTip5.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_INCHK, Me, ctrlXD, ctrlYD + 50, intTtpTime)
					chkINSMS4In(0) = True
				End If
			Else
				ToolTip5.RemoveAll()
				ToolTip5.Active = False
				chkINSMS4In(0) = False
			End If
		End If
		
		If chkINSMS5(0).Enabled = False Then
			If x > ctrlXE And x < ctrlXE + chkINSMS5(0).Size.Width And y > ctrlYE And y < ctrlYE + chkINSMS5(0).Size.Height Then
				If chkINSMS5In(0) = False Then
					ToolTip6.Active = True
					ToolTip6.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_INCHK, Me, ctrlXE, ctrlYE + 50, intTtpTime)
					chkINSMS5In(0) = True
				End If
			Else
				ToolTip6.RemoveAll()
				ToolTip6.Active = False
				chkINSMS5In(0) = False
			End If
		End If
		
		If chkINSMS6(0).Enabled = False Then
			If x > ctrlXF And x < ctrlXF + chkINSMS6(0).Size.Width And y > ctrlYF And y < ctrlYF + chkINSMS6(0).Size.Height Then
				If chkINSMS6In(0) = False Then
					ToolTip7.Active = True
					ToolTip7.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_INCHK, Me, ctrlXF, ctrlYF + 50, intTtpTime)
					chkINSMS6In(0) = True
				End If
			Else
				ToolTip7.RemoveAll()
				ToolTip7.Active = False
				chkINSMS6In(0) = False
			End If
		End If
		
		If chkINSMS7(0).Enabled = False Then
			If x > ctrlXG And x < ctrlXG + chkINSMS7(0).Size.Width And y > ctrlYG And y < ctrlYG + chkINSMS7(0).Size.Height Then
				If chkINSMS7In(0) = False Then
					ToolTip8.Active = True
					ToolTip8.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_INCHK, Me, ctrlXG, ctrlYG + 50, intTtpTime)
					chkINSMS7In(0) = True
				End If
			Else
				ToolTip8.RemoveAll()
				ToolTip8.Active = False
				chkINSMS7In(0) = False
			End If
		End If
		
		If chkINSMS8(0).Enabled = False Then
			If x > ctrlXH And x < ctrlXH + chkINSMS8(0).Size.Width And y > ctrlYH And y < ctrlYH + chkINSMS8(0).Size.Height Then
				If chkINSMS8In(0) = False Then
					ToolTip9.Active = True
					ToolTip9.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_INCHK, Me, ctrlXH, ctrlYH + 50, intTtpTime)
					chkINSMS8In(0) = True
				End If
			Else
				ToolTip9.RemoveAll()
				ToolTip9.Active = False
				chkINSMS8In(0) = False
			End If
		End If
		
		'定期通報
		If chkTeikiSMS(0).Enabled = False Then
			If x > ctrlXI And x < ctrlXI + chkTeikiSMS(0).Size.Width And y > ctrlYI And y < ctrlYI + chkTeikiSMS(0).Size.Height Then
				If chkTeikiSMSIn(0) = False Then
					ToolTip10.Active = True
					ToolTip10.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_TEIKICHK, Me, ctrlXI, ctrlYI + 50, intTtpTime)
					chkTeikiSMSIn(0) = True
				End If
			Else
				ToolTip10.RemoveAll()
				ToolTip10.Active = False
				chkTeikiSMSIn(0) = False
			End If
		End If
		
		' Its flag array is named chkTeihukuSMSIN, with a capital N; the name is used as it
		' stands.
		If chkTeihukuSMS(0).Enabled = False Then
			If x > ctrlXJ And x < ctrlXJ + chkTeihukuSMS(0).Size.Width And y > ctrlYJ And y < ctrlYJ + chkTeihukuSMS(0).Size.Height Then
				If chkTeihukuSMSIN(0) = False Then
					ToolTip11.Active = True
					ToolTip11.Show("通報先１のSMS電話番号が設定されているときに有効です。" & Chr(13) & Chr(10) & TTP_TEIHUKUCHK, Me, ctrlXJ, ctrlYJ + 50, intTtpTime)
					chkTeihukuSMSIN(0) = True
				End If
			Else
				ToolTip11.RemoveAll()
				ToolTip11.Active = False
				chkTeihukuSMSIN(0) = False
			End If
		End If
	End Sub
	
	'**********************************************************************************
	'　関数名     : gpbSMSTel2_MouseLeave
	'　機能       : 
	'　返り値     : なし
	'　引数       : sender ・・・イベント発生元
	'              : e ・・・・状態
	'　機能説明   : SMS通報先3-4上でマウスカーソルが範囲外に移動された時のイベント関数
	'　備考       :
	'**********************************************************************************
	Private Sub gpbSMSTel2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gpbSMSTel2.MouseLeave
		' All ten shared tooltips ToolTip2 to ToolTip11 are hidden on leaving this group,
		' whichever group showed them; the per-control In flags are left unchanged.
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
