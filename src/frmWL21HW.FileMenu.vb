' Keeps the form's working configuration, udtWL21HWNowCfg, in step with its controls, and runs the
' File menu. Control handlers turn the sender's TabIndex into an array slot, write the new value
' into the working configuration and usually call UpdateControls. UpdateControls refreshes only
' the page of TabStrip1 that is selected, and it is guarded by the shared IsUpdateControls flag so
' that control changes it causes do not feed back. Every successful new, open, save or overwrite
' copies the working configuration into udtWL21HWOldCfg through WL21HWCfgCopy, which resets the
' baseline. New, open and closing first call updateConfigFile and stop when it returns -1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmWL21HW
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The sender's TabIndex is used as-is to index the SMS arrays, with no +1 offset as the other
	''' handlers use.
	''' </summary>
	Private Sub txtTelNumSMS_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
		
		Dim idx As Short
        idx = CType(sender, System.Windows.Forms.TextBox).TabIndex
		' A blank SMS number keeps no notification settings: all ten per-slot flags are cleared,
		' so nothing is left switched on for an entry with no number.
		If udtWL21HWNowCfg.strTelNumbSMS(idx) = "" Then
			udtWL21HWNowCfg.blnINSMS1(idx) = False
            udtWL21HWNowCfg.blnINSMS2(idx) = False
            udtWL21HWNowCfg.blnINSMS3(idx) = False
            udtWL21HWNowCfg.blnINSMS4(idx) = False
            udtWL21HWNowCfg.blnINSMS5(idx) = False
            udtWL21HWNowCfg.blnINSMS6(idx) = False
            udtWL21HWNowCfg.blnINSMS7(idx) = False
            udtWL21HWNowCfg.blnINSMS8(idx) = False
            udtWL21HWNowCfg.blnTeikiSMS(idx) = False
            udtWL21HWNowCfg.blnTeihukuSMS(idx) = False
		End If
		
		' viewSetData comes first so the check boxes show the cleared flags before UpdateControls
		' re-evaluates which of them are enabled.
		viewSetData()
		UpdateControls()
		
	End Sub
	
	Private Sub nudIN_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		
		Dim nuIdx As Short
        nuIdx = CType(sender, System.Windows.Forms.NumericUpDown).TabIndex
        ' The configuration arrays start one slot after the control array. For example, the box
        ' with TabIndex 0 writes lngChatTime(1). This handler does not call UpdateControls.
        udtWL21HWNowCfg.lngChatTime(nuIdx + 1) = CType(nudIN(nuIdx).Value, Int32)
		
	End Sub
	
	Private Sub chkInAB_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim chkIdx As Short
        chkIdx = CType(sender, System.Windows.Forms.CheckBox).TabIndex
        ' Only Unchecked maps to 0; Checked and Indeterminate both store 1.
        If chkInAB(chkIdx).CheckState = System.Windows.Forms.CheckState.Unchecked Then
            udtWL21HWNowCfg.intSettenType(chkIdx + 1) = 0
        Else
            udtWL21HWNowCfg.intSettenType(chkIdx + 1) = 1
        End If

        UpdateControls()
	End Sub
	
	Private Sub txtJidouNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

		Dim chkStr As Boolean
		Dim idx As Short
        idx = CType(sender, System.Windows.Forms.TextBox).TabIndex
		' The number check runs on every change, but the write-back below is skipped while
		' IsUpdateControls is False. This is how resetConfigData loads this box without touching
		' strAuthNumb.
		chkStr = fTextBoxNumberCheck(txtJidouNo(idx))
		If Not IsUpdateControls Then Exit Sub
        ' The slot is idx + 1, matching resetConfigData, which fills txtJidouNo(i - 1) from
        ' strAuthNumb(i).
        udtWL21HWNowCfg.strAuthNumb(idx + 1) = txtJidouNo(idx).Text
		UpdateControls()
		
	End Sub
	
	''' <summary>
	''' Returns at once while the flag is False, so svIsUpdate is True whenever it is restored at
	''' the end. Clearing the flag makes handlers fired by the changes made here, such as
	''' txtJidouNo_TextChanged, leave early instead of writing back.
	''' </summary>
	Private Sub UpdateControls()
		If Not IsUpdateControls Then Exit Sub
		Dim svIsUpdate As Boolean
		svIsUpdate = IsUpdateControls
		IsUpdateControls = False
		
		Dim blnNOERROR As Boolean
		Dim i As Short
		Dim b As Boolean
		
		' Slot i of strTelNumb drives row i - 1 of the ten check box arrays. A row is enabled only
		' when its number is non-empty, and its tooltips, frame colour and chkZenOrTei caption are
		' set again on each refresh.
		If TabStrip1.SelectedItem.Index = 2 Then
			b = True
            For i = 1 To 6
                blnNOERROR = IsTelNumber(udtWL21HWNowCfg.strTelNumb(i))
                Frame2(i).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(64, 64, 128))
                If udtWL21HWNowCfg.strTelNumb(i) = "" Then
                    chkIN1(i - 1).Enabled = False
                    chkIN2(i - 1).Enabled = False
                    chkIN3(i - 1).Enabled = False
                    chkIN4(i - 1).Enabled = False
                    chkIN5(i - 1).Enabled = False
                    chkIN6(i - 1).Enabled = False
                    chkIN7(i - 1).Enabled = False
                    chkIN8(i - 1).Enabled = False
                    chkZenOrTei(i - 1).Enabled = False
                    chkTeihuku(i - 1).Enabled = False
                Else
                    chkIN1(i - 1).Enabled = True
                    chkIN2(i - 1).Enabled = True
                    chkIN3(i - 1).Enabled = True
                    chkIN4(i - 1).Enabled = True
                    chkIN5(i - 1).Enabled = True
                    chkIN6(i - 1).Enabled = True
                    chkIN7(i - 1).Enabled = True
                    chkIN8(i - 1).Enabled = True
                    chkZenOrTei(i - 1).Enabled = True
                    chkTeihuku(i - 1).Enabled = True
                End If
                ToolTip1.SetToolTip(chkIN1(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN2(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN3(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN4(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN5(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN6(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN7(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN8(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkZenOrTei(i - 1), TTP_ZENKAIJOCHK)
                ToolTip1.SetToolTip(chkTeihuku(i - 1), TTP_TEIHUKUCHK)
                chkZenOrTei(i - 1).Text = "全解除"
            Next
		End If
		
		' The same rule is applied to the six SMS numbers and their ten check box rows.
		If TabStrip1.SelectedItem.Index = 3 Then
			b = True
            For i = 1 To 6
                blnNOERROR = IsTelNumber(udtWL21HWNowCfg.strTelNumbSMS(i))
                If udtWL21HWNowCfg.strTelNumbSMS(i) = "" Then
                    chkINSMS1(i - 1).Enabled = False
                    chkINSMS2(i - 1).Enabled = False
                    chkINSMS3(i - 1).Enabled = False
                    chkINSMS4(i - 1).Enabled = False
                    chkINSMS5(i - 1).Enabled = False
                    chkINSMS6(i - 1).Enabled = False
                    chkINSMS7(i - 1).Enabled = False
                    chkINSMS8(i - 1).Enabled = False
                    chkTeikiSMS(i - 1).Enabled = False
                    chkTeihukuSMS(i - 1).Enabled = False
                Else
                    chkINSMS1(i - 1).Enabled = True
                    chkINSMS2(i - 1).Enabled = True
                    chkINSMS3(i - 1).Enabled = True
                    chkINSMS4(i - 1).Enabled = True
                    chkINSMS5(i - 1).Enabled = True
                    chkINSMS6(i - 1).Enabled = True
                    chkINSMS7(i - 1).Enabled = True
                    chkINSMS8(i - 1).Enabled = True
                    chkTeikiSMS(i - 1).Enabled = True
                    chkTeihukuSMS(i - 1).Enabled = True
                End If
                ToolTip1.SetToolTip(chkINSMS1(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS2(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS3(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS4(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS5(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS6(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS7(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS8(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkTeikiSMS(i - 1), TTP_TEIKICHK)
                ToolTip1.SetToolTip(chkTeihukuSMS(i - 1), TTP_TEIHUKUCHK)
            Next
		End If
		
		' chkSMSKobetu starts disabled and becomes enabled at the first SMS entry that has a
		' number and any of its ten flags set. For example, if slot 3 has a number and only
		' blnTeikiSMS is set, the loop enables it at i = 3 and stops.
		If TabStrip1.SelectedItem.Index = 1 Then
			chkSMSKobetu.Enabled = False
			
			cmbTeikiDay.Enabled = False
            cmbTeikiTime.Enabled = False
			
            For i = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
                If udtWL21HWNowCfg.strTelNumbSMS(i) <> "" Then
                    If udtWL21HWNowCfg.blnINSMS1(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                    If udtWL21HWNowCfg.blnINSMS2(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                    If udtWL21HWNowCfg.blnINSMS3(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                    If udtWL21HWNowCfg.blnINSMS4(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                    If udtWL21HWNowCfg.blnINSMS5(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                    If udtWL21HWNowCfg.blnINSMS6(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                    If udtWL21HWNowCfg.blnINSMS7(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                    If udtWL21HWNowCfg.blnINSMS8(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                    If udtWL21HWNowCfg.blnTeikiSMS(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                    If udtWL21HWNowCfg.blnTeihukuSMS(i) = True Then
                        chkSMSKobetu.Enabled = True
                        Exit For
                    End If
                End If
            Next

            ' The day and time combos are enabled only when some SMS entry with a number has
            ' blnTeikiSMS set. Flags on entries without a number are ignored.
            For i = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
                If udtWL21HWNowCfg.strTelNumbSMS(i) <> "" Then
                    If udtWL21HWNowCfg.blnTeikiSMS(i) = True Then
                        cmbTeikiDay.Enabled = True
                        cmbTeikiTime.Enabled = True
                        Exit For
                    End If
                End If
            Next
			
			If chkOnseiTelNo2 = False Then
				rdbTuujouKobetu.Enabled = False
				rdbTuuhouAll.Enabled = False
			Else
				rdbTuujouKobetu.Enabled = True
				rdbTuuhouAll.Enabled = True
			End If
			If G_intEditWlType = WL21HWA Then GoTo 7113
			
		End If
		
		
7113:
		
		' Each message label is bold only when M_intNowMessage equals its index. Values 13, 14 and
		' 15 select the location and the two header fields instead.
		If TabStrip1.SelectedItem.Index = 4 Then
			Dim len_Renamed As Short
			Dim S As String
            For i = 1 To UBound(udtWL21HWNowCfg.strSettenInputMsg)
                ' The count shown is the length of the text MakeMessage builds for slot i, not of
                ' what is typed in txtMessage.
                S = MakeMessage(i)
                lblMes(i).Font = VB6.FontChangeBold(lblMes(i).Font, M_intNowMessage = i)
                len_Renamed = CountMojiSuu(S)
                lblMojiSuu(i).Text = CStr(len_Renamed)
            Next i
            S = udtWL21HWNowCfg.strSyozaiti
            lblSyozaiti.Font = VB6.FontChangeBold(lblSyozaiti.Font, M_intNowMessage = 13)
            len_Renamed = CountMojiSuu(S)
            lblNoSyozaiti.Text = CStr(len_Renamed)
            ' The location field turns red above 25 characters; for example, 26 turns it red and
            ' 25 does not. The two header fields below use a limit of 8. The per-message counts
            ' get no colour check.
            If len_Renamed <= 25 Then
                lblNoSyozaiti.ForeColor = System.Drawing.SystemColors.ControlText
            Else
                lblNoSyozaiti.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
            End If
            S = udtWL21HWNowCfg.strKeihouOnHd
            lblHassei.Font = VB6.FontChangeBold(lblHassei.Font, M_intNowMessage = 14)
            len_Renamed = CountMojiSuu(S)
            lblNoHassei.Text = CStr(len_Renamed)
            If len_Renamed <= 8 Then
                lblNoHassei.ForeColor = System.Drawing.SystemColors.ControlText
            Else
                lblNoHassei.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
            End If
            S = udtWL21HWNowCfg.strKeihouOffHd
            lblKaijo.Font = VB6.FontChangeBold(lblKaijo.Font, M_intNowMessage = 15)
            len_Renamed = CountMojiSuu(S)
            lblNoKaijo.Text = CStr(len_Renamed)
            If len_Renamed <= 8 Then
                lblNoKaijo.ForeColor = System.Drawing.SystemColors.ControlText
            Else
                lblNoKaijo.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
            End If

		End If
		
		
		' Shows the device values held in simTel, um01Ser, um01Ver and wl21Ver. resetConfigData
		' clears these to empty.
		If TabStrip1.SelectedItem.Index = 5 Then
			lblSimTel.Text = "SIMｶｰﾄﾞの電話番号：" & simTel
			lblUM01Ser.Text = "無線モジュールの製造番号：" & um01Ser
			lblUM01Ver.Text = "無線モジュールのファームウェアバージョン：" & um01Ver
			lblWL21Ver.Text = "通報装置のソフトウェアバージョン：" & wl21Ver
			
		End If
		
		' The version label is refreshed whatever tab is selected. It shows ??? when
		' G_strTipVersion is empty, as it is after resetConfigData.
		If G_strTipVersion <> "" Then
			lblVersion.Text = "本体バージョン " & G_strTipVersion
		Else
			lblVersion.Text = "本体バージョン ???"
		End If
		
		IsUpdateControls = svIsUpdate
		
	End Sub
	
	''' <summary>
	''' Len counts characters, so a full-width character counts as one. The Object result becomes
	''' Short in the callers' assignments under Option Strict Off.
	''' </summary>
	Private Function CountMojiSuu(ByRef S As String) As Object
        CountMojiSuu = Len(S)
    End Function
	
	Private Sub frmWL21HW_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Cancel starts from the incoming value, so a close that was already cancelled stays
		' cancelled unless it is set here.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		Dim rc As Short
		' A return of -1 from updateConfigFile keeps the form open. Any other result lets the
		' close go ahead, and the file history is then written.
		rc = updateConfigFile()
		If rc = -1 Then
			Cancel = True
		Else
			' frmDontShow をUnloadする
            If G_blnEndOfApp = True Or UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
                frmDontShow.Close()
            End If
			WriteFileHistory()
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Public Sub mnuEndOfApp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEndOfApp.Click

		' The save question is left to FormClosing, which Me.Close raises.
		' This is set before Close so that FormClosing also closes frmDontShow.
		G_blnEndOfApp = True
		Me.Close()
		
	End Sub
	
	Public Sub mnuFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFile.Click
		
	End Sub
	
	''' <summary>
	''' Returns True only when ReadConfigFile does not return -1. UpdateControls is left to the
	''' callers, which run it on success. On an error the cursor is restored, the error is logged
	''' and the result stays False.
	''' </summary>
	Private Function DoFileOpen(ByRef sFile As String) As Boolean
		On Error GoTo Err_Renamed

        Dim rc As Short
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' Set before the read, so both a -1 return and the error path give False.
		DoFileOpen = False
		
        rc = ReadConfigFile(sFile, Me.Handle.ToInt32)
        If rc <> -1 Then
            G_strEditFileName = sFile
            ' The device type being edited is taken from the loaded file, not kept from the
            ' previous one.
            G_intEditWlType = udtWL21HWNowCfg.intWlType
            SetTitleBar()
            ' The loaded data becomes the baseline, so a file that has just been opened counts as
            ' unchanged.
            WL21HWCfgCopy(udtWL21HWNowCfg, udtWL21HWOldCfg)
            viewSetData()
            AddFileHistory(G_strEditFileName)
            UpdateFileHistoryMenu()
            DoFileOpen = True
        End If

Normal_Exit: 
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Exit Function

Err_Renamed: 
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ErrMsg(Err().Number, Err().Description, MODULE_NAME, Erl())
        frmDontShow.G_showLogMsg()

	End Function
	
	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
		
	End Sub
	
	Public Sub mnuViewVersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuViewVersion.Click
		
		frmAbout.ShowDialog()
		
		
	End Sub
	
	''' <summary>
	''' Save As. makeZenkaiTeidenTeiki runs on every save, before the dialog is shown.
	''' </summary>
	Public Sub mnuMakeConfigFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMakeConfigFile.Click
		
		Dim sFile As String
		
		makeZenkaiTeidenTeiki()
		On Error GoTo Err_Renamed
		
		' Both dialogs get the same filter, title and name, so whichever is shown next starts from
		' the current file.
		dlgFileActionOpen.DefaultExt = "*.INI"
		dlgFileActionSave.DefaultExt = "*.INI"
		dlgFileActionOpen.Filter = "設定ファイル (*.INI)|*.INI"
		dlgFileActionSave.Filter = "設定ファイル (*.INI)|*.INI"
		dlgFileActionOpen.Title = "名前をつけて保存"
		dlgFileActionSave.Title = "名前をつけて保存"
		If "" <> VB.Trim(G_strEditFileName) Then
			dlgFileActionOpen.FileName = G_strEditFileName
			dlgFileActionSave.FileName = G_strEditFileName
		End If
		dlgFileActionOpen.CheckFileExists = True 
		dlgFileActionOpen.CheckPathExists = True 
		dlgFileActionSave.CheckPathExists = True 
		dlgFileActionOpen.ShowReadOnly = False 
		
		' Cancel goes to Exit_Sub, which only resets the cursor.
		If (dlgFileActionSave.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then GoTo Exit_Sub
		
		' The chosen name is copied into the open dialog, so a later Open starts in the same
		' place.
		dlgFileActionOpen.FileName = dlgFileActionSave.FileName
		sFile = dlgFileActionOpen.FileName
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
        ' A return of 0 is success. Only then do the file name, title, baseline and history
        ' change, so a failed save keeps the old name.
        If 0 = SaveConfigFile(sFile, False, Me.Handle.ToInt32) Then
			' ファイル名変更
			G_strEditFileName = dlgFileActionOpen.FileName
			SetTitleBar()
            WL21HWCfgCopy(udtWL21HWNowCfg, udtWL21HWOldCfg)
            AddFileHistory(G_strEditFileName)
            UpdateFileHistoryMenu()
        End If

Exit_Sub: 
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub

Err_Renamed:
        ' Error number 2 ends the save without a message; any other error is logged and shown.
        If Err().Number <> 2 Then
            ErrMsg(Err().Number, Err().Description, MODULE_NAME, Erl())
            frmDontShow.G_showLogMsg()
        End If
        Resume Exit_Sub


    End Sub
	
	Public Sub mnuNewConfigFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewConfigFile.Click
		
		Dim rc As Short
		rc = updateConfigFile()
		' Cleared even when updateConfigFile returns -1, so no message label is bold after the
		' next refresh.
		M_intNowMessage = 0
		If rc <> -1 Then
			' resetConfigData reloads the fields and the baseline. viewSetData and UpdateControls
			' then redraw the rest, since resetConfigData calls neither.
			resetConfigData()
			viewSetData()
			UpdateControls()
		End If
		
	End Sub
	
	Public Sub mnuOpenConfigFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpenConfigFile.Click
		On Error GoTo Err_Renamed
		
		Dim rc As Short
		' Unsaved changes are handled before the dialog opens. A -1 return skips the whole open.
		rc = updateConfigFile()
		If rc <> -1 Then
            dlgFileActionOpen.DefaultExt = "*.INI"
            dlgFileActionSave.DefaultExt = "*.INI"
            dlgFileActionOpen.Filter = "設定ファイル (*.INI)|*.INI"
            dlgFileActionSave.Filter = "設定ファイル (*.INI)|*.INI"
            dlgFileActionOpen.Title = "ﾌｧｲﾙを開く"
            dlgFileActionSave.Title = "ﾌｧｲﾙを開く"
            If "" <> VB.Trim(G_strEditFileName) Then
                dlgFileActionOpen.FileName = G_strEditFileName
                dlgFileActionSave.FileName = G_strEditFileName
            End If
            dlgFileActionOpen.CheckFileExists = True
            dlgFileActionOpen.CheckPathExists = True
            dlgFileActionSave.CheckPathExists = True
            dlgFileActionOpen.ShowReadOnly = False

            ' Exit Sub is enough here because the cursor has not been changed yet.
            If (dlgFileActionOpen.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then Exit Sub

            ' Copies the chosen name into the save dialog so a later Save As offers it.
            dlgFileActionSave.FileName = dlgFileActionOpen.FileName
            If DoFileOpen(dlgFileActionOpen.FileName) Then
                UpdateControls()
            Else
                MsgBox(dlgFileActionOpen.FileName & "は開けませんでした", MsgBoxStyle.Exclamation, APPLICATION_TITLE)
            End If
		End If
		
Exit_Sub: 
        Exit Sub

Err_Renamed: 
        If Err().Number <> 2 Then
            ErrMsg(Err().Number, Err().Description, MODULE_NAME, Erl())
            frmDontShow.G_showLogMsg()
        End If
        Resume Exit_Sub

    End Sub
	
	Public Sub mnuOverwriteFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOverwriteFile.Click
		
		Dim sFile As String
		
		' Prepared before any overwrite, as in Save As.
		makeZenkaiTeidenTeiki()
		On Error GoTo Err_Renamed
		
		' Dir returns an empty string when no file with the current name is found.
		sFile = Dir(G_strEditFileName, VB.FileAttribute.Normal)
		
        ' With no current name, or with the file no longer on disk (for example, deleted since it
        ' was opened), the save goes through the Save As dialog instead.
        If "" = G_strEditFileName Or ("" = sFile And Not (sFile = ".")) And Not (sFile = "..") Then
			mnuMakeConfigFile_Click(mnuMakeConfigFile, New System.EventArgs())
		Else
			
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			
            ' The current name is kept, so only the baseline is refreshed on success. The title
            ' and history stay as they are.
            If 0 = SaveConfigFile(G_strEditFileName, True, Me.Handle.ToInt32) Then
                WL21HWCfgCopy(udtWL21HWNowCfg, udtWL21HWOldCfg)
            End If
        End If

Exit_Sub: 
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub

Err_Renamed:
        If Err().Number <> 2 Then
            ErrMsg(Err().Number, Err().Description, MODULE_NAME, Erl())
            frmDontShow.G_showLogMsg()
        End If
        Resume Exit_Sub

    End Sub
	
	''' <summary>
	''' ファイル履歴 (mnuFileRef) のクリック：そのファイルを開く。
	''' </summary>
	Public Sub mnuFileRef_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileRef.Click
		Dim sFile As String
		' DoFileOpen takes the name ByRef and AddFileHistory reorders the list, so the name is
		' copied out of M_slstFileHistory first.
		sFile = M_slstFileHistory(mnuFileRef.GetIndex(eventSender))
		' mnuFileRef.GetIndex turns the clicked item into its history slot, read above. Unsaved
		' changes are then dealt with, and -1 leaves the current file open.
		If updateConfigFile() = -1 Then Exit Sub
		If DoFileOpen(sFile) Then
			UpdateControls()
		Else
			MsgBox(sFile & "は開けませんでした", MsgBoxStyle.Exclamation, APPLICATION_TITLE)
		End If
	End Sub
	
	Public Sub mnuSelPort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSelPort.Click
		
		frmSelCommPort.ShowDialog()
		
	End Sub
	
	''' <summary>
	''' Returns the form to an empty configuration with no file name. Callers must run viewSetData
	''' and UpdateControls afterwards.
	''' </summary>
	Private Sub resetConfigData()
		
		Dim i As Short
		' Turned off before the text boxes are filled, so their change handlers do not write the
		' loaded text back into the configuration.
		IsUpdateControls = False
		ResetWL21HWCfg(udtWL21HWNowCfg)
		
		' txtTelNum and txtMessage share indexes with their arrays, while the SMS and
		' authorisation boxes are offset by one (i - 1).
		For i = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			txtTelNum(i).Text = VB.Trim(udtWL21HWNowCfg.strTelNumb(i))
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
			txtTelNumSMS(i - 1).Text = VB.Trim(udtWL21HWNowCfg.strTelNumbSMS(i))
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
			txtJidouNo(i - 1).Text = VB.Trim(udtWL21HWNowCfg.strAuthNumb(i))
		Next 
		
		txtSyozaiti.Text = udtWL21HWNowCfg.strSyozaiti
		txtHassei.Text = udtWL21HWNowCfg.strKeihouOnHd
		txtKaijo.Text = udtWL21HWNowCfg.strKeihouOffHd
		
		For i = 1 To UBound(udtWL21HWNowCfg.strSettenInputMsg)
			txtMessage(i).Text = udtWL21HWNowCfg.strSettenInputMsg(i)
		Next 
		
		' The reset state becomes the baseline, so a new configuration counts as unchanged until
		' it is edited.
		WL21HWCfgCopy(udtWL21HWNowCfg, udtWL21HWOldCfg)
		
		' The device values shown on tab 5 and the version label are cleared, so they show only
		' empty values or ??? until they are set again.
		wl21Ver = ""
		um01Ver = ""
		um01Ser = ""
		simTel = ""
		G_strTipVersion = ""
		
		' Turned back on before the title is updated, so later edits are written to the
		' configuration again.
		IsUpdateControls = True
		G_strEditFileName = ""
		SetTitleBar()
		
	End Sub
End Class
