' Shows communication status and a bar graph of sixteen channel values on one form. Each status
' message is appended to a text box and, through AddLogMessage, to a log file in the application
' folder; clearComuniStatus empties the box and deletes that file. SetVoiceLength decodes the
' channel values from a byte buffer into gintVoiceLength and refreshes Picture1, whose Paint
' handler reads the same array to draw the bars. G_showLogMsg copies the global message list into
' a second text box.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Friend Class frmDontShow
	Inherits System.Windows.Forms.Form

    ' このフォーム版
    Private Const MODULE_NAME As String = "frmDontShow."
    ' 転送LOG
    Const TRANS_LOG_FILE As String = "転送LOG.TXT"

    ''' <summary>
    ''' One value per channel, 0 to 15; SetVoiceLength writes it and Picture1_Paint reads it.
    ''' </summary>
    Private gintVoiceLength(15) As Integer


    ' 転送LOGにメッセージを追加する
    Sub AddLogMessage(ByRef S As String)

        Dim hFile As Short
        Dim F As String

        On Error GoTo Err_Proc

        ' FreeFile returns an unused file number; Append mode creates the file if it is absent and
        ' adds one line per call.
        hFile = FreeFile()
        F = My.Application.Info.DirectoryPath & "\" & TRANS_LOG_FILE
        FileOpen(hFile, F, OpenMode.Append, OpenAccess.Default, OpenShare.LockWrite)
        PrintLine(hFile, S)
        FileClose(hFile)
        Exit Sub

' The handle is closed before the error goes to ErrMsg, so the file is not left open after a
' failed write.
Err_Proc:
        FileClose(hFile)
        ErrMsg(Err.Number, Err.Description, MODULE_NAME & "AddLogMessage()", Erl())

    End Sub

    ''' <summary>
    ''' Buff must have at least 256 bytes. Byte 224+i is the high byte and 240+i the low byte, and a
    ''' per-channel constant is subtracted; for example, Buff(225)=2 and Buff(241)=100 give
    ''' 2*256+100-320 = 292.
    ''' </summary>
    Public Sub SetVoiceLength(ByRef Buff() As Byte)

        ' デジタル録音ＣＨ１のイベント終了アドレス(LONG(32bit) 
        ' &h9000_0287-0000_02E0 BYTE:m_adrevt1[15];  //
        ' &h9000_02E1-0000_0393 BYTE:m_adrttlen1[15];
        '                       // CH１の総区間長．0.5秒単位 0.0sec～152.5sec 
        gintVoiceLength(0) = (Buff(224) * 256) + Buff(240) - 0
        gintVoiceLength(1) = (Buff(225) * 256) + Buff(241) - 320
        gintVoiceLength(2) = (Buff(226) * 256) + Buff(242) - 640
        gintVoiceLength(3) = (Buff(227) * 256) + Buff(243) - 960
        gintVoiceLength(4) = (Buff(228) * 256) + Buff(244) - 2048
        gintVoiceLength(5) = (Buff(229) * 256) + Buff(245) - 2368
        gintVoiceLength(6) = (Buff(230) * 256) + Buff(246) - 2688
        gintVoiceLength(7) = (Buff(231) * 256) + Buff(247) - 3008
        gintVoiceLength(8) = (Buff(232) * 256) + Buff(248) - 4096
        gintVoiceLength(9) = (Buff(233) * 256) + Buff(249) - 4416
        gintVoiceLength(10) = (Buff(234) * 256) + Buff(250) - 4736
        gintVoiceLength(11) = (Buff(235) * 256) + Buff(251) - 5056
        gintVoiceLength(12) = (Buff(236) * 256) + Buff(252) - 6144
        gintVoiceLength(13) = (Buff(237) * 256) + Buff(253) - 6464
        gintVoiceLength(14) = (Buff(238) * 256) + Buff(254) - 6784
        gintVoiceLength(15) = (Buff(239) * 256) + Buff(255) - 7104
        ' Refresh raises Picture1_Paint, so the bars are redrawn from the new values.
        Picture1.Refresh()

    End Sub

    ' 通信状況を表示
    Sub G_viewComuniStatus(ByRef strTitle As String, ByRef strComment As String)

        Dim MsgStr As String


        MsgStr = strTitle
        ' A blank comment leaves the title alone; otherwise the two are joined with a full-width
        ' colon.
        If strComment = "" Then
            MsgStr = MsgStr
        Else
            MsgStr = MsgStr & "：" & strComment
        End If


        ' Text is only appended, so the box grows until clearComuniStatus empties it.
        txtComuniStatus.Text = txtComuniStatus.Text & MsgStr & vbCrLf
        AddLogMessage(MsgStr)

    End Sub

    ' 通信状況を表示
    Sub G_viewComuniStatusBytes(ByRef strTitle As String, ByRef bytData() As Byte)

        Dim MsgStr As String
        Dim i As Short

        MsgStr = strTitle & "："
        ' Every byte is shown, padded to two hex digits, so &HA becomes 0A.
        For i = 0 To UBound(bytData)
            MsgStr = MsgStr & VB.Right(("0" & Hex(bytData(i))), 2)
        Next i

        txtComuniStatus.Text = txtComuniStatus.Text & MsgStr & vbCrLf
        AddLogMessage(MsgStr)

    End Sub

    ' 通信状況をクリアー
    Sub clearComuniStatus()

        txtComuniStatus.Text = ""

        ' Kill raises an error for a missing file, so existence is checked first.
        If FileExists(My.Application.Info.DirectoryPath & "\" & TRANS_LOG_FILE) = True Then
            Kill(My.Application.Info.DirectoryPath & "\" & TRANS_LOG_FILE)
        End If

    End Sub

    Public Sub G_showLogMsg()

        Dim i As Integer

        txtLog.Text = ""
        ' Entries are read from index 1; a count of zero or less leaves txtLog empty.
        For i = 1 To G_intLogMsgCnt
            txtLog.Text = txtLog.Text & G_strLogMsg(i) & vbCrLf
        Next i

    End Sub


    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        ' The form is hidden, not closed, so its text boxes keep their contents for the next
        ' showing.
        Me.Visible = False
    End Sub


    Private Sub cmdDelComuniMemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelComuniMemo.Click
        clearComuniStatus()
    End Sub


    Private Sub Picture1_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint

        Dim i As Short
        Dim h As IntPtr, hBrush As Integer
        Dim R As rect
        Dim Ret As Integer
        ' The Graphics is kept so that its device context is released after the bars are drawn;
        ' one left taken makes the Graphics fail when it is finalized.
        Dim g As System.Drawing.Graphics = Picture1.CreateGraphics

        With g
            h = .GetHdc
        End With
        hBrush = GetStockObject(WHITE_BRUSH)
        hBrush = GetStockObject(BLACK_BRUSH)

        For i = 0 To 15
            With R
                ' Each channel gets a column one sixteenth of the client width.
                .Left_Renamed = (i * Picture1.ClientRectangle.Width / 16)
                ' The height is scaled by value/304; with a height of 200 and a value of 152, Top
                ' is 200 - 100 = 100.
                .Top = Picture1.ClientRectangle.Height - (Picture1.ClientRectangle.Height * gintVoiceLength(i) / 304)
                .Right_Renamed = (.Left_Renamed + Picture1.ClientRectangle.Width / 16)
                .Bottom = Picture1.ClientRectangle.Height
                Ret = FillRect(h, R, hBrush)
                Using lines As System.Drawing.Graphics = Me.Picture1.CreateGraphics
                    ' A yellow line marks the left edge of each column across the full height.
                    lines.DrawLine(System.Drawing.Pens.Yellow, R.Left_Renamed, 0, R.Left_Renamed, R.Bottom)
                End Using
            End With
        Next
        g.ReleaseHdc(h)
        g.Dispose()

    End Sub

End Class
