' Starts the application. It initializes the three configuration records, loads the system log
' history, reads the transfer codes, checks that the three step bitmaps are present, records a
' start line in a separate text log, and then shows the main form modally. A missing bitmap ends
' the program before any form is shown. EndOfApp closes a further form.
Imports System.IO
Imports System.Text

Module mdlMain

    Private Const MODULE_NAME As String = "mdlMain."

    Public Const APPLICATION_TITLE As String = "WL21N設定"
    Public Const G_OEM_FSTNAME As String = "非常通報装置"
    Public Const G_OEM_SNAME_21HW As String = "WhiteLock21HW"
    Public Const G_OEM_DEVNAME As String = "株式会社サンプル電機"
    Public Const G_OEM_VER As String = "V1.03 2016/03/07 版"

    Public Const G_LOGTXTF_NAME As String = "21HWLOG.txt"

    '転送フレームコード
    'WL21-A
    Public Const G_WL21HWA_CODE As String = "C1A"
    'WL21-D
    Public Const G_WL21HWD_CODE As String = "C1D"

    Public G_blnEndOfApp As Boolean         'プログラム終了フラグ

	Public Sub Main()

        Dim blnExistBmpStep1 As Boolean
        Dim blnExistBmpStep2 As Boolean
        Dim strBmpStep1 As String
        Dim strBmpStep2 As String
        Dim strBmpStep3 As String
        Dim errorNumber As Integer
        Dim errorString As String
        Dim StatusMsg As String

		Call udtWL21HWOldCfg.Initialize()
		Call udtWL21HWNowCfg.Initialize()
		Call udtWL21HWBackCfg.Initialize()

        G_blnEndOfApp = False

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        G_strEditFileName = ""

        'システムログを読み込む（診断画面のログ欄に表示される）
        Call ClearSysLogFile()

        'ﾗﾎﾞﾏｼﾝに送る文字列定義を読む
        Call ReadTransCodes()

        'Step1.bmp, Step2.bmp, Step3.bmpが在るか 2003.08.01
		strBmpStep1 = My.Application.Info.DirectoryPath & "\Step1.bmp"
        ' Despite its name, this flag is True when Step1.bmp is missing. Each later test ORs in
        ' the earlier result, so a single missing bitmap out of the three is enough to stop.
        blnExistBmpStep1 = Not (FileExists(strBmpStep1))
		strBmpStep2 = My.Application.Info.DirectoryPath & "\Step2.bmp"
        blnExistBmpStep2 = blnExistBmpStep1 Or Not (FileExists(strBmpStep2))
		strBmpStep3 = My.Application.Info.DirectoryPath & "\Step3.bmp"
        If blnExistBmpStep2 Or Not (FileExists(strBmpStep3)) Then
            System.Windows.Forms.Cursor.Current = Cursors.Default
            errorNumber = 0
            errorString = "転送説明用ファイルが見つかりません。"
            Call ErrWrt2(errorNumber, errorString)
            StatusMsg = "転送説明用ファイルが見つかりません。" & vbCrLf & "再セットアップして下さい。"     '2003.08.01
            Call MsgBox(StatusMsg, MsgBoxStyle.OkOnly, "プログラム起動エラー")
            ' End stops the process at once, so nothing after this block runs.
            G_blnEndOfApp = True
            End
        End If

        '21HWLOG　無い場合はつくる
        If File.Exists(My.Application.Info.DirectoryPath & "\" & G_LOGTXTF_NAME) = True Then
        Else
            ' The empty Using block only creates the file and closes the stream immediately.
            Using fs As System.IO.FileStream = System.IO.File.Create(My.Application.Info.DirectoryPath & "\" & G_LOGTXTF_NAME)
            End Using
        End If

        '21HWLOGへの追記方法
        Dim filePath As String = My.Application.Info.DirectoryPath & "\" & G_LOGTXTF_NAME          'ファイルへのパス
        ' Code page 932 is Shift_JIS, so the Japanese text in the start line is written in that
        ' encoding.
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)                      'ファイルへの書き込みエンコーディング
        'ファイルへの追記
        System.IO.File.AppendAllText(filePath, Now.ToString & vbCrLf & G_OEM_SNAME_21HW & " " & G_OEM_VER & "起動" & vbCrLf, enc)
        '21HWLOG　追記


		useComNo = -1

		G_intEditWlType = WL21HWA

        ' ShowDialog blocks until the form closes, so the cursor reset below runs only when the
        ' program is finishing.
        Call frmWL21HW.ShowDialog()

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    Public Sub EndOfApp()

        Call frmDontShow.Close()

    End Sub

End Module
