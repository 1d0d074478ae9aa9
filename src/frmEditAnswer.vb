' Lets the user pick an answering-machine center from the global G_slstAnswerList and view its
' command string, or edit it for entry 0. Init fills the combo and records entry 0. Selecting a
' center loads its string into txtCmd, and UpdateControls decodes it into step descriptions, notes
' and the OK state. Each edit is written straight back into G_slstAnswerList, so closing without
' OK puts entry 0 back from OrgCmdString. OK instead copies the chosen string into UserCmdString
' and sets Result.
Option Strict Off
Option Explicit On
Friend Class frmEditAnswer
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' True only after OK; FormClosed reads it to decide whether entry 0 is restored.
    ''' </summary>
    Public Result As Boolean
    ''' <summary>
    ''' Command string of the center that was selected when OK was clicked.
    ''' </summary>
    Public UserCmdString As String
    ' Entry 0 as Init found it; put back when the dialog closes without OK.
    Private OrgCmdString As String

    ''' <summary>
    ''' Call before showing the form: entry 0 is recorded before anything can edit it, and setting
    ''' SelectedIndex last fires cmbCenter_SelectedIndexChanged, which loads txtCmd and refreshes
    ''' the controls.
    ''' </summary>
    Public Sub Init(ByRef ListIndex As Short)
        Dim i As Short

        Result = False
        '■コンボボックスに留守番電話チェーン一覧を追加する
        '
        cmbCenter.Items.Clear()
        For i = 0 To G_slstAnswerList.Count - 1
            cmbCenter.Items.Add(G_slstAnswerList(i))
        Next
        OrgCmdString = G_slstAnswerList.GetObject_Renamed(0)
        cmbCenter.SelectedIndex = ListIndex
    End Sub

    ''' <summary>
    ''' Turns each decoded step into a Japanese description keyed by its first character; for
    ''' example "A123" becomes "123をダイヤル" and "T5" becomes "5秒待つ". A step with any other first
    ''' character, or an empty step, adds no row.
    ''' </summary>
    Private Sub CopyStringListToListBox(ByRef SList As CStringList)
        Dim i As Short
        Dim Str As String

        lstCommand.Items.Clear()

        For i = 0 To SList.Count - 1
            Str = SList(i)
            If Mid(Str, 1, 1) = "A" Then
                lstCommand.Items.Add(Mid(Str, 2) & "をダイヤル")

            ElseIf Mid(Str, 1, 1) = "T" Then
                lstCommand.Items.Add(Mid(Str, 2) & "秒待つ")

            ElseIf Mid(Str, 1, 1) = "N" Then
                lstCommand.Items.Add("ONLINEにする")

            ElseIf Mid(Str, 1, 1) = "O" Then
                lstCommand.Items.Add("ONLINEを待つ")

            ElseIf Mid(Str, 1, 1) = "R" Then
                lstCommand.Items.Add("RINGを待つ")

            ElseIf Mid(Str, 1, 1) = "F" Then
                lstCommand.Items.Add("強制切断")

            ElseIf Mid(Str, 1, 1) = "M" Then
                lstCommand.Items.Add("メッセージ送信")

            ElseIf Mid(Str, 1, 1) = "S" Then
                lstCommand.Items.Add("通報先電話番号送信")

            End If
        Next
    End Sub

	Private Sub cmbCenter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCenter.SelectedIndexChanged
        '■新しく選択した留守番電話センターのコマンド文字列を表示する
        '
        txtCmd.Text = G_slstAnswerList.GetObject_Renamed(cmbCenter.SelectedIndex)
        UpdateControls()
    End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

	''' <summary>
	''' Runs on every close, OK included; Result decides whether the edits kept in the list survive.
	''' </summary>
	Private Sub frmEditAnswer_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		' txtCmd_ModifiedChanged stores each keystroke at once, so Cancel undoes it here.
		If Not Result Then G_slstAnswerList.PutObject(0, OrgCmdString)
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Reads the list rather than txtCmd; each edit has already been stored there by
        ' txtCmd_ModifiedChanged.
        UserCmdString = G_slstAnswerList.GetObject_Renamed(cmbCenter.SelectedIndex)
        Result = True
        Me.Close()
    End Sub

    Private Sub UpdateControls()
        ' Only entry 0, the user setting, is editable; other centers show their template
        ' read-only.
        txtCmd.Enabled = (cmbCenter.SelectedIndex = 0)
        Dim i As Short
        Dim SList As New CStringList

        '■リストボックスを一旦クリア
        '
        lstCommand.Items.Clear()

        '■選択されたテンプレートの手順を読み込み、リストボックスに表示する
        '
        ConvCmdToStringList(SList, G_slstAnswerList.GetObject_Renamed(cmbCenter.SelectedIndex))
        CopyStringListToListBox(SList)

        '■選択されたテンプレートの解説文を表示する
        '
        i = G_slstAnswerNotes.IndexOf(cmbCenter.Text)
        ' If no note matches the combo text, lblInfo keeps whatever it showed before.
        If i >= 0 Then
            lblInfo.Text = G_slstAnswerNotes.GetObject_Renamed(i)
        End If

        '■OKボタンの状態を変更
        '
        cmdOK.Enabled = IIf(Len(txtCmd.Text) <= 50, IsCmdString(txtCmd.Text), False)

        ' A red label marks a command string that the OK button will not accept.
        lblCmd.ForeColor = System.Drawing.ColorTranslator.FromOle(IIf(cmdOK.Enabled, System.Drawing.ColorTranslator.ToOle(System.Drawing.SystemColors.ControlText), System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red)))
    End Sub

	Private Sub frmEditAnswer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ToolTip_Str As String

        '■ツールチップテキストを設定
        '
        ToolTip_Str = "0～9*#…文字そのものをダイヤルします." & vbNewLine
        ToolTip_Str = ToolTip_Str & "," & "…0.5秒待ちます." & vbNewLine
        ToolTip_Str = ToolTip_Str & "D0" & "…1秒待ちます." & vbNewLine
        ToolTip_Str = ToolTip_Str & "D1" & "…5秒待ちます." & vbNewLine
        ToolTip_Str = ToolTip_Str & "D2" & "…10秒待ちます." & vbNewLine
        ToolTip_Str = ToolTip_Str & "D4" & "…ONLINEにする." & vbNewLine
        ToolTip_Str = ToolTip_Str & "D5" & "…ONLINEを待つ." & vbNewLine
        ToolTip_Str = ToolTip_Str & "D6" & "…RINGを待つ." & vbNewLine
        ToolTip_Str = ToolTip_Str & "D7" & "…強制切断." & vbNewLine
        ToolTip_Str = ToolTip_Str & "D8" & "…メッセージを送信します." & vbNewLine
        ToolTip_Str = ToolTip_Str & "D9" & "…通報先電話番号を送信します." & vbNewLine
        Label3.Text = ToolTip_Str

        ToolTip_Str = "留守番電話センターを選択します。「ユーザー設定」を選ぶと"
        ToolTip_Str = ToolTip_Str & "送信手順を編集できます。"

        'cmbCenterをマウスカーソルがHOVER中は、表示する
        'コントロールから離れたら消える
        'ToolTipオブジェクトに設定する
        ToolTip1.SetToolTip(cmbCenter, ToolTip_Str)

        '■txtCmdにツールチップを表示
        ToolTip_Str = "留守番電話センターとの送信手順の文字列です。50文字まで入力できます。"
        ToolTip1.SetToolTip(txtCmd, ToolTip_Str)

        '■lstCommandにツールチップを表示
        ToolTip_Str = "手順文字列が実際に行う動作が表示されます。"
        ToolTip1.SetToolTip(lstCommand, ToolTip_Str)
    End Sub

    Private Function IsCmdString(ByRef S As String) As Boolean
        'DESCRIPTION:文字列 S がコマンド群かどうかを判断する
        'ARGUMENT   :S ･･･ 調べる文字列(I)
        'RETURN     :True  コマンド群
        '           :False コマンド群ではない
        Dim i As Short
        Dim cc As String

        ' Accepts only digits, *, #, comma, D and E, and an empty string passes because the loop
        ' never runs; for example "123,D5" is True, while "12a" returns False at the a.
        IsCmdString = True
        For i = 1 To Len(S)
            cc = Mid(S, i, 1)
            If (Asc(cc) >= Asc("0")) And (Asc(cc) <= Asc("9")) Then Continue For
            If (Asc(cc) = Asc("*")) Or (Asc(cc) = Asc("#")) Or (Asc(cc) = Asc(",")) Then Continue For
            If (Asc(cc) = Asc("D")) Or (Asc(cc) = Asc("E")) Then Continue For
            IsCmdString = False : Exit Function
        Next
    End Function

	Private Sub txtCmd_ModifiedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCmd.ModifiedChanged
        ' ModifiedChanged fires when Modified turns True on an edit; storing the text and
        ' resetting Modified to False lets the next keystroke fire it again, so every keystroke
        ' reaches the list.
        G_slstAnswerList.PutObject(cmbCenter.SelectedIndex, txtCmd.Text)
        txtCmd.Modified = False
        UpdateControls()
    End Sub
End Class
