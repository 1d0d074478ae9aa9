' Keeps a system log text file in the application directory. Each message is appended with a
' timestamp. At startup the file is trimmed to its newest lines, which are loaded into the public
' G_strLogMsg array for display. Each write opens and closes the file, so no handle is held
' between calls. The error helpers differ only in which details they add and whether a message box
' is shown.
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.Compatibility
Module mdlLog
    Private Const SYSTEM_LOG_FILE As String = "SYSTEM.LOG"

    ''' <summary>
    ''' Number of newest log lines that ClearSysLogFile keeps; older lines are dropped when the file
    ''' is rewritten.
    ''' </summary>
    Private Const LOG_LIST_NUM As Integer = 60000   ' ログリスト最大出力数(3000/Page 20 Pages)

    ' デバック時       MAX 100
    ' リリース時       MAX 1000
    ' 運用          MAX 60000

    ' システムログ用
	Public G_strLogMsg() As String
    ''' <summary>
    ''' Count of loaded lines. G_strLogMsg is filled from index 1, so after loading its upper bound
    ''' equals this count.
    ''' </summary>
    Public G_intLogMsgCnt As Integer

    ''' <summary>
    ''' Reads the log, keeps the newest LOG_LIST_NUM lines, deletes the file and writes those lines
    ''' back, copying each into G_strLogMsg. When no log exists, the append below creates an empty
    ''' one and nothing is loaded.
    ''' </summary>
    Public Sub ClearSysLogFile()

        On Error GoTo ClearSysLogFile_Err

        Dim intFileNumber As Short
        Dim strBuff As String
        Dim lngInputCnt As Long
        Dim lngLogCnt As Long
        Dim i As Long

        ' Lines are held at indices 1 to LOG_LIST_NUM; index 0 only receives the line pushed out
        ' by a shift.
        Dim strTmp(LOG_LIST_NUM) As String             ' ログメッセージ（一時）

        lngInputCnt = 0

        strBuff = My.Application.Info.DirectoryPath() & "\" & SYSTEM_LOG_FILE

        ' Dir returns an empty string when the file is missing, which skips the read.
        strBuff = Dir(strBuff, FileAttribute.Normal)

        If strBuff <> "" And strBuff <> "." And strBuff <> ".." Then
            intFileNumber = FreeFile()
            Call FileOpen(intFileNumber, My.Application.Info.DirectoryPath() & "\" & SYSTEM_LOG_FILE, OpenMode.Input, , OpenShare.LockRead)

            Do While Not (EOF(intFileNumber))

                lngInputCnt = lngInputCnt + 1
                ' Once the count passes the cap, every line moves down one slot and the new line
                ' goes into the last slot. With a cap of 3 and input lines a, b, c, d, slots 1 to
                ' 3 end as b, c, d.
                If (LOG_LIST_NUM < lngInputCnt) Then
                    For i = 1 To LOG_LIST_NUM
                        strTmp(i - 1) = strTmp(i)
                    Next i
                    lngInputCnt = LOG_LIST_NUM
                End If
                strTmp(lngInputCnt) = LineInput(intFileNumber)

            Loop
            Call FileClose(intFileNumber)
            ' The file is deleted before the rewrite so that the append below starts from an empty
            ' file.
            Kill(My.Application.Info.DirectoryPath() & "\" & SYSTEM_LOG_FILE)

        End If

        ' メッセージ履歴表示処理用システムログへ書き込む
        intFileNumber = FreeFile()
        Call FileOpen(intFileNumber, My.Application.Info.DirectoryPath() & "\" & SYSTEM_LOG_FILE, OpenMode.Append, , OpenShare.LockWrite)
        For lngLogCnt = 1 To lngInputCnt
            ' Grows the array by one slot per line, so with the count starting at 0, n lines leave
            ' an upper bound of n.
            ReDim Preserve G_strLogMsg(G_intLogMsgCnt + 1)

            G_intLogMsgCnt = lngLogCnt
            G_strLogMsg(G_intLogMsgCnt) = strTmp(lngLogCnt)
            PrintLine(intFileNumber, strTmp(lngLogCnt))
        Next lngLogCnt

        Call FileClose(intFileNumber)

ClearSysLogFile_Exit:
        Exit Sub

ClearSysLogFile_Err:
        ' The file opened before the error is closed, so its handle is not left open.
        Call FileClose(intFileNumber)
        Call MsgBox(CStr(Err.Number) & ":" & Err.Description & " (WriteSysLogMsg)", MsgBoxStyle.OkOnly, "ｴﾗｰ")
        Resume ClearSysLogFile_Exit

    End Sub

    ''' <summary>
    ''' Writes the formatted error to the log and then shows it. The logged line carries the
    ''' minute-level time added here plus the seconds-level stamp added by WriteSysLogMsg.
    ''' </summary>
    Public Sub ErrMsg(ByVal ErrNumber As Integer, ByRef ErrDescription As String, ByRef sName As String, ByRef LineNumber As Integer)

        Dim strMsg As String

        strMsg = ErrNumber & ":" & ErrDescription & "(" & VB6.Format(Now, "yyyy/mm/dd hh:mm") & ")" & sName & "(" & LineNumber & ")"

        Call WriteSysLogMsg(strMsg)

        Call MsgBox(strMsg, MsgBoxStyle.Exclamation, APPLICATION_TITLE)

    End Sub

    ''' <summary>
    ''' Returns the same path that the other routines write to. No return type is declared, so the
    ''' result is an Object.
    ''' </summary>
    Public Function GetSysLogFileName()

		GetSysLogFileName = My.Application.Info.DirectoryPath & "\" & SYSTEM_LOG_FILE

    End Function

    '******************************************************
    'NAME       :  ErrWrt
    'Description:  異常時システムログ書き込み(MsgBox()なし)
    'Parameter  :  IN  Long    エラー番号
    '              IN  String  エラー内容
    '              IN  String  プロシージャー名
    '              IN  Integer 行番号
    'Return     :  なし
    '******************************************************
    Public Sub ErrWrt(ByVal ErrNumber As Integer, ByRef ErrDescription As String, ByRef sName As String, ByRef LineNumber As Integer)

        Dim strMsg As String

        strMsg = ErrNumber & ":" & ErrDescription & "(" & VB6.Format(Now, "yyyy/mm/dd hh:mm") & ")" & sName & "(" & LineNumber & ")"

        Call WriteSysLogMsg(strMsg)

    End Sub
    '******************************************************
    'NAME       :  ErrWrt2
    'Description:  異常時システムログ書き込み(MsgBox()なし)
    'Parameter  :  IN  Long    エラー番号
    '              IN  String  エラー内容
    'Return     :  なし
    '******************************************************
    Public Sub ErrWrt2(ByVal ErrNumber As Integer, ByRef ErrDescription As String)

        Dim strMsg As String

        ' Same format as ErrWrt, but without the procedure name and line number.
        strMsg = ErrNumber & ":" & ErrDescription & "(" & VB6.Format(Now, "yyyy/mm/dd hh:mm") & ")"

        Call WriteSysLogMsg(strMsg)

    End Sub

    ''' <summary>
    ''' Append mode creates the file if it is absent, and LockWrite keeps others from writing while
    ''' the line is added.
    ''' </summary>
    Public Sub WriteSysLogMsg(ByRef iStr As String)

        On Error GoTo WriteSysLogMsg_Err

        Dim intFn As Short
        Dim strLogMsg As String

        intFn = FreeFile()
        Call FileOpen(intFn, My.Application.Info.DirectoryPath() & "\" & SYSTEM_LOG_FILE, OpenMode.Append, , OpenShare.LockWrite)
        ' The seconds-level stamp prefixes every entry, whatever time the caller has already put
        ' in iStr.
        strLogMsg = VB6.Format(Now, "yyyy/mm/dd hh:mm:ss ") & iStr
        Call PrintLine(intFn, strLogMsg)
        Call FileClose(intFn)

WriteSysLogMsg_Exit:
        Exit Sub

WriteSysLogMsg_Err:
        ' The file opened before the error is closed, so its handle is not left open.
        Call FileClose(intFn)
        Call MsgBox(CStr(Err.Number) & ":" & Err.Description & " (WriteSysLogMsg)", MsgBoxStyle.OkOnly, "ｴﾗｰ")
        Resume WriteSysLogMsg_Exit

    End Sub
End Module
