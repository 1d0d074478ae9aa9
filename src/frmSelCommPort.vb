' Lets the user pick a serial port, saves the choice in COM.txt beside the executable, and keeps
' the port list current while the form is open. Load reads the saved name into the shared
' useComName, fills the combo box with a prompt entry and then the ports the system reports, and
' reselects the saved port if it is listed. A timer then polls the port names and rebuilds the
' list whenever their count changes, naming the added or removed port in the bottom label. OK
' writes the chosen name back and sets useComNo.
Imports System.IO
Imports System.IO.Ports

Friend Class frmSelCommPort
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Port names from the last scan; each tick compares a fresh scan against it, so it is replaced
    ''' whenever the combo box is rebuilt.
    ''' </summary>
    Dim PortList() As String

	Private Sub chkComAuto_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkComAuto.CheckStateChanged
		UpdateControls()
	End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Stopping the timer keeps a pending tick from rebuilding the combo box while the form
        ' closes.
        Timer1.Stop()
        Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        ' Index 0 is the prompt entry and -1 is no entry chosen (a typed name that is not in the
        ' list), so nothing is saved unless a real port is chosen.
        If cmbPortName.SelectedIndex > 0 Then
            useComName = cmbPortName.SelectedItem
            ' Drops the "COM" prefix, so "COM12" gives 12. A name that is not COMn, such as
            ' /dev/ttyUSB0, has no number (-1); the transfer opens useComName itself.
            Dim strComNum As String = useComName.Substring(3)
            If IsNumeric(strComNum) Then useComNo = strComNum Else useComNo = -1
            Dim Sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_Jis")
            ' Append is False, so the file holds only the latest name, written without a newline
            ' in the encoding Load reads it with.
            Dim file As New IO.StreamWriter(My.Application.Info.DirectoryPath.ToString & "\COM.txt", False, Sjis)
            file.Write(useComName)
            file.Close()
        End If
        Timer1.Stop()
		Me.Close()

	End Sub

	Private Sub frmSelCommPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        If File.Exists(My.Application.Info.DirectoryPath.ToString & "\COM.txt") Then
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_Jis")
            Dim sr As New StreamReader(My.Application.Info.DirectoryPath.ToString & "\COM.txt", enc)
            ' The whole file content becomes useComName, so it must equal a list entry exactly to
            ' be reselected below.
            useComName = sr.ReadToEnd()
            sr.Close()
        Else
            ' An empty file is created so later runs find it; useComName keeps the value it
            ' already had.
            Using stm As IO.FileStream = IO.File.Create(My.Application.Info.DirectoryPath.ToString & "\COM.txt")

            End Using

        End If

        lblComment.Text = "使用する通信ポートを「通信ポート設定」より選択します。" & vbCrLf & vbCrLf & _
                          "「通信ポート設定」には、パソコンと接続されている使用可能な通信ポートが表示されます。" & vbCrLf & vbCrLf

        lblComment.Text += "WhiteLock21HW本体とパソコンをUSBケーブルで接続しませんと、転送・読込時に使用する通信ポートは表示されません。"

        lblFormBottomMsg.Text = ""

        PortList = SerialPort.GetPortNames

        cmbPortName.Items.Clear()
        cmbPortName.Items.Add("通信ポートを選択して下さい")
        For Each port As String In PortList
            cmbPortName.Items.Add(port)
        Next
        ' The prompt is selected first, so it stays selected when the saved name is not among the
        ' ports.
        cmbPortName.SelectedIndex = 0

        Dim s As Object
        For Each s In cmbPortName.Items
            If s = useComName Then
                cmbPortName.SelectedItem = useComName
            End If
        Next

        Timer1.Start()

    End Sub

    Private Sub UpdateControls()

	End Sub

	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim i, j As Integer
        Dim NewPortName As String = ""

        ' The timer is stopped during the tick so a slow scan cannot overlap the next tick; it
        ' restarts at the end.
        Timer1.Stop()

        Dim RealTimePortList() As String = SerialPort.GetPortNames

        ' Only a change in the number of ports is acted on. Example: PortList {COM1}, scan {COM1,
        ' COM4} gives UBound 0 < 1, so this branch runs.
        If UBound(PortList, 1) < UBound(RealTimePortList, 1) Then '追加
            lblFormBottomMsg.Text = "新しい通信ポートが検出されました。"
            ' Finds the first scanned name absent from PortList; in the example COM1 matches at
            ' j=0, while COM4 fails at j=0, the last index, so NewPortName becomes COM4.
            For i = 0 To UBound(RealTimePortList, 1)
                ' An empty old list has UBound -1, so the inner loop would not run; the first
                ' scanned port is taken as the new one.
                If UBound(PortList, 1) < 0 Then
                    NewPortName = RealTimePortList(i)
                    Exit For
                End If
                For j = 0 To UBound(PortList, 1)
                    If RealTimePortList(i) = PortList(j) Then
                        Exit For
                    End If
                    If j = UBound(PortList, 1) Then
                        '新しく追加された通信ポートの名称を保存
                        NewPortName = RealTimePortList(i)
                        Exit For
                    End If
                Next
                If NewPortName <> "" Then
                    Exit For
                End If
            Next

            ' The rebuild repeats the steps in Load so the saved port stays selected after a
            ' change.
            PortList = RealTimePortList

            cmbPortName.Items.Clear()
            cmbPortName.Items.Add("通信ポートを選択して下さい")
            For Each port As String In PortList
                cmbPortName.Items.Add(port)
            Next
            cmbPortName.SelectedIndex = 0

            Dim s As Object
            For Each s In cmbPortName.Items
                If s = useComName Then
                    cmbPortName.SelectedItem = useComName
                End If
            Next

            lblFormBottomMsg.Text = NewPortName & "が使用可能になりました。"

        ElseIf UBound(PortList, 1) > UBound(RealTimePortList, 1) Then '削除
            lblFormBottomMsg.Text = "通信ポートが変更されました。"
            ' Same search with the lists swapped: the first old name missing from the scan is
            ' reported, and an empty scan reports the first old port.
            For i = 0 To UBound(PortList, 1)
                If UBound(RealTimePortList, 1) < 0 Then
                    NewPortName = PortList(i)
                    Exit For
                End If
                For j = 0 To UBound(RealTimePortList, 1)
                    If PortList(i) = RealTimePortList(j) Then
                        Exit For
                    End If
                    If j = UBound(RealTimePortList, 1) Then
                        '削除された通信ポートの名称を保存
                        NewPortName = PortList(i)
                        Exit For
                    End If
                Next
                If NewPortName <> "" Then
                    Exit For
                End If
            Next

            PortList = RealTimePortList

            cmbPortName.Items.Clear()
            cmbPortName.Items.Add("通信ポートを選択して下さい")
            For Each port As String In PortList
                cmbPortName.Items.Add(port)
            Next
            cmbPortName.SelectedIndex = 0

            Dim s As Object
            For Each s In cmbPortName.Items
                If s = useComName Then
                    cmbPortName.SelectedItem = useComName
                End If
            Next

            lblFormBottomMsg.Text = NewPortName & "が使用できなくなりました。"
        End If

        Timer1.Start()

    End Sub

End Class
