' A dialog that edits the dial and message command string of one mail center entry held in the
' shared G_slstCenterList. Init must run before the form is shown: it fills the combo, saves the
' original string and selects the entry, which loads txtCmd and refreshes the other controls
' through UpdateControls. Each edit to txtCmd is written straight into the shared list through
' txtCmd_ModifiedChanged and then checked again. OK copies the stored entry into UserCmdString and
' sets Result; any other close puts back the string Init saved. The combo index is zero-based and
' the list entry used is always that index plus 1.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmEditCenter
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' True only after OK; Init resets it, and FormClosed restores the original entry whenever it
    ''' is still False.
    ''' </summary>
    Public Result As Boolean
    ''' <summary>
    ''' Set only by OK, from the stored list entry, so after a cancel it keeps its earlier value.
    ''' </summary>
    Public UserCmdString As String
    ' The entry Init opened and its command; put back when the dialog closes without OK.
    Private OrgIndex As Short
    Private OrgCmdString As String

    Public Sub Init(ByRef ListIndex As Short)
        Result = False

        'center list box contents
        cmbCenter.Items.Clear()

        Dim i As Short
        ' Only list entry 1 is loaded, so the combo holds a single item.
        For i = 1 To 1
            cmbCenter.Items.Add((G_slstCenterList(i)))
        Next
        OrgIndex = ListIndex + 1
        OrgCmdString = CStr(G_slstCenterList.GetObject_Renamed(OrgIndex))
        ' Set last so that SelectedIndexChanged, which fills txtCmd and runs UpdateControls, fires
        ' after the original is saved; ListIndex 0 maps to list entry 1.
        cmbCenter.SelectedIndex = ListIndex

    End Sub
    Private Sub CopyStringListToListBox(ByRef SList As CStringList)
        lstCommand.Items.Clear()
        Dim j As Short
        For j = 0 To SList.Count - 1
            Dim strCmd As String = SList(j)

            ' The first letter picks the wording; for A and T the rest of the sentence is the
            ' number or seconds, e.g. "T5" shows 5 before the wait text. A sentence whose letter
            ' matches no case adds nothing.
            Select Case Mid(strCmd, 1, 1)
                Case "A"
                    lstCommand.Items.Add((Mid(strCmd, 2) & "をダイヤル"))

                Case "T"
                    lstCommand.Items.Add((Mid(strCmd, 2) & "秒待つ"))
                Case "N"
                    lstCommand.Items.Add(("ONLINEにする"))
                Case "O"
                    lstCommand.Items.Add(("ONLINEを待つ"))
                Case "R"
                    lstCommand.Items.Add(("RINGを待つ"))
                Case "F"
                    lstCommand.Items.Add(("強制切断"))
                Case "M"
                    lstCommand.Items.Add(("メッセージ送信"))
                Case "S"
                    lstCommand.Items.Add(("通報先電話番号送信"))
            End Select
        Next j
    End Sub
    Private Sub cmbCenter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCenter.SelectedIndexChanged

        txtCmd.Text = CStr(G_slstCenterList.GetObject_Renamed(cmbCenter.SelectedIndex + 1))
        UpdateControls()

    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Edits are already stored in G_slstCenterList by txtCmd_ModifiedChanged, so the list
        ' entry is returned rather than txtCmd; closing without OK puts the entry back.
        UserCmdString = CStr(G_slstCenterList.GetObject_Renamed(cmbCenter.SelectedIndex + 1))
        Result = True
        Me.Close()
    End Sub
    Private Sub frmEditCenter_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Undoes edits that txtCmd_ModifiedChanged already wrote into the shared list as they were
        ' typed.
        If Not Result Then G_slstCenterList.PutObject(OrgIndex, OrgCmdString)
    End Sub
    Private Sub UpdateControls()
        'changing combo box selection or listbox list
        txtCmd.Enabled = (cmbCenter.SelectedIndex + 1 = 0)

        Dim slstCommand As New CStringList
        Dim messages As Short
        lstCommand.Items.Clear()
        'create command sentences from command string
        ConvCmdToStringList(slstCommand, CStr(G_slstCenterList.GetObject_Renamed(cmbCenter.SelectedIndex + 1)))
        'copy command sentences to list box
        CopyStringListToListBox(slstCommand)

        'get note of center
        messages = G_slstCenterNotes.IndexOf((cmbCenter.Text))
        ' When the combo text has no note, lblInfo keeps whatever it showed before.
        If messages >= 0 Then
            lblInfo.Text = CStr(G_slstCenterNotes.GetObject_Renamed(messages))
        End If

        ' OK needs at most 50 characters, all accepted by IsCmdString; IIf evaluates both
        ' branches, so IsCmdString runs even for longer text.
        cmdOK.Enabled = IIf(Len(txtCmd.Text) <= 50, IsCmdString((txtCmd.Text)), False)
        lblCmd.ForeColor = System.Drawing.ColorTranslator.FromOle(IIf(cmdOK.Enabled, System.Drawing.ColorTranslator.ToOle(System.Drawing.SystemColors.ControlText), System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red)))
        ' Q-Cast HW設置用の場合は外線発信用ボタンを隠す
        cmdOuter.Enabled = G_intEditWlType = WL21HWA And Not IsQCastThisCenterDial((txtCmd.Text))
    End Sub

    Private Sub cmdOuter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOuter.Click
        Dim strOuter As String
        Dim ox As Single
        Dim oy As Single

        ' Places frmOuter at the button's position offset by its parent's position; the twip
        ' values are converted back to pixels for SetBounds.
        ox = VB6.PixelsToTwipsX(cmdOuter.Left) + VB6.PixelsToTwipsX(cmdOuter.Parent.Left)
        oy = VB6.PixelsToTwipsY(cmdOuter.Top) + VB6.PixelsToTwipsY(cmdOuter.Parent.Top)
        frmOuter.SetBounds(VB6.TwipsToPixelsX(ox), VB6.TwipsToPixelsY(oy), 0, 0, System.Windows.Forms.BoundsSpecified.Location)

        ' Shown modally, so the code below runs only after frmOuter closes.
        VB6.ShowForm(frmOuter, 1, Me)

        strOuter = txtCmd.Text
        GetOuterNumber(strOuter)
        ' -1 means nothing was picked and txtCmd is left alone. A pick below 10 gets two commas
        ' after it, each a 0.5 second wait per the help text: picking 0 with "123" gives "0,,123".
        ' Larger values write strOuter without a prefix.
        If frmOuter.ClickedNumber <> -1 Then
            If frmOuter.ClickedNumber < 10 Then
                strOuter = frmOuter.ClickedNumber & ",," & strOuter
            End If
            txtCmd.Text = strOuter
            ' Text set from code leaves Modified False; setting it stores the change through
            ' txtCmd_ModifiedChanged as a keystroke does.
            txtCmd.Modified = True
        End If
    End Sub

    Private Sub frmEditCenter_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim S As String
        ' Help text for the command syntax; IsCmdString accepts these characters plus E.
        S = "0～9*#…文字そのものをダイヤルします." & vbCrLf
        S = S & ",…0.5秒待ちます." & vbCrLf
        S = S & "D0…1秒待ちます." & vbCrLf
        S = S & "D1…5秒待ちます." & vbCrLf
        S = S & "D2…10秒待ちます." & vbCrLf
        S = S & "D4…ONLINEにする." & vbCrLf
        S = S & "D5…ONLINEを待つ." & vbCrLf
        S = S & "D6…RINGを待つ." & vbCrLf
        S = S & "D7…強制切断." & vbCrLf
        S = S & "D8…メッセージを送信します." & vbCrLf
        S = S & "D9…通報先電話番号を送信します." & vbCrLf
        Label3.Text = S

        S = "携帯メールセンターを選択します。「ユーザー設定」を選ぶと"
        S = S & "メールセンターへの送信手順を編集できます。"
        ToolTip1.SetToolTip(cmbCenter, S)


        S = "携帯メールセンターの電話番号とメッセージ送信手順の文字列です。50文字まで入力できます。"
        ToolTip1.SetToolTip(txtCmd, S)

        S = "手順文字列が実際に行う動作が表示されます。"
        ToolTip1.SetToolTip(lstCommand, S)

    End Sub

    Private Function IsCmdString(ByRef S As String) As Boolean
        Dim wx As Short
        Dim ss As String
        Dim fOK As Boolean = True

        ' Stops at the first character outside digits, *, #, comma, D and E; an empty string
        ' passes. "0,,D4" passes, while "12A" fails at A.
        For wx = 1 To Len(S)
            ss = Mid(S, wx, 1)
            If Asc(ss) >= Asc("0") And Asc(ss) <= Asc("9") Then GoTo Continue_Renamed
            If Asc(ss) = Asc("*") Or Asc(ss) = Asc("#") Or Asc(ss) = Asc(",") Then GoTo Continue_Renamed
            If Asc(ss) = Asc("D") Or Asc(ss) = Asc("E") Then GoTo Continue_Renamed
            fOK = False
            Exit For
Continue_Renamed:
        Next wx

        IsCmdString = fOK

    End Function
    Private Sub txtCmd_ModifiedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCmd.ModifiedChanged
        'changing contents of txtCmd
        'update slstCenterList ()
        G_slstCenterList.PutObject((cmbCenter.SelectedIndex + 1), (txtCmd.Text))
        ' Resetting Modified lets the next keystroke raise ModifiedChanged again. The reset itself
        ' raises the event once more, which stores the same text, and it stops there because
        ' Modified is already False.
        txtCmd.Modified = False
        UpdateControls()
    End Sub

End Class
