' Startup code for the frmWL21HW form. It reads lists and command strings from the configuration
' file named by GetCfgFileName into form and global fields, sets the title bar, turns individually
' named controls into arrays and attaches their change handlers. The Load handler runs these steps
' in a fixed order. It settles G_intEditWlType first, because the settings, center and answer
' readers choose A or D sections from it. It also keeps IsUpdateControls False while lists are
' loaded and stored values are displayed, and turns it back on only at the end. Every reader
' except ReadSectionList opens and reads its own Cls_Ini instance, and each change handler uses
' the sender's TabIndex to find both the control array slot and the udtWL21HWNowCfg element before
' calling UpdateControls.
Option Strict Off
Option Explicit On

Partial Friend Class frmWL21HW
    Inherits System.Windows.Forms.Form

#Region "プロバイダ一覧の読み込み"

    ''' <summary> プロバイダ一覧の読み込み </summary>
    ''' <remarks>WhiteLock100.cfgの[電話番号情報]を「M_slstProvider」に読み込み
    ''' </remarks>
    Private Sub ReadProviderList()
        ' Fills two lists from two sections of the same file: M_slstProvider from the
        ' telephone-number section and M_slstProvCenter from the company section. Each key name
        ' becomes a list string, and that key's raw value is attached to it as the object.
        Dim sTelList, sWk As String
        Dim iTelCount, i As Short
        Dim oIniFile As New Cls_Ini
        ' Path is assigned before Read is called, the same order every reader in this form uses.
        oIniFile.Path = GetCfgFileName()
        oIniFile.Read()

        ' [電話番号情報]セクションの読み込み
        oIniFile.Section = GSTR_TEL_NUMBER_SECTION
        M_slstProvider = New CStringList
        ' The duplicate mode is set while the list is still empty, so it is in force for every
        ' AddObject call in the loop below.
        M_slstProvider.Duplicates = CStringList.TDuplicates.dupError
        ' The key count bounds the loop. A section with no keys gives a count of 0, the loop runs
        ' zero times, and the list is left as a new empty list rather than Nothing.
        iTelCount = oIniFile.KeyCount(-1, oIniFile.Section)
        For i = 0 To iTelCount - 1
            ' Keys are fetched by position i, and each value is then read by name from the current
            ' Section. A key with no value gets the empty-string default.
            sWk = oIniFile.GetKey(oIniFile.Section, i)
            sTelList = oIniFile.GetString(sWk, "")
            M_slstProvider.AddObject(sWk, sTelList)
        Next
        ' Sorted is switched on only after every entry has been added, so all the AddObject calls
        ' above run on an unsorted list.
        M_slstProvider.Sorted = True

        ' [会社情報]セクションの読み込み
        oIniFile.Section = GSTR_CORP_INFO_SECTION
        ' Same steps for the company section. sWk, sTelList and iTelCount are reused, with
        ' iTelCount now holding this section's key count.
        M_slstProvCenter = New CStringList
        M_slstProvCenter.Duplicates = CStringList.TDuplicates.dupError
        iTelCount = oIniFile.KeyCount(-1, oIniFile.Section)
        For i = 0 To iTelCount - 1
            sWk = oIniFile.GetKey(oIniFile.Section, i)
            sTelList = oIniFile.GetString(sWk, "")
            M_slstProvCenter.AddObject(sWk, sTelList)
        Next
        M_slstProvCenter.Sorted = True
    End Sub

    ''' <summary> メールセンター一覧の読み込み </summary>
    ''' <remarks>[センター情報Ａ/Ｄ]を「G_slstCenterList」、[センター説明]を「G_slstCenterNotes」に読み込み
    ''' </remarks>
    Private Sub ReadMailCenterList()
        ' Reads the center section that matches the edited device type, plus the shared notes
        ' section, from one loaded file through ReadSectionList.
        Dim oIniFile As New Cls_Ini
        oIniFile.Path = GetCfgFileName()
        oIniFile.Read()
        ' IIf returns Object, and with Option Strict Off it is converted to the String section
        ' name implicitly. Any type other than WL21HWA reads the D section, and Load has already
        ' narrowed the type to WL21HWA or WL21HWD.
        G_slstCenterList = ReadSectionList(oIniFile, IIf(G_intEditWlType = WL21HWA, GSTR_CENTER_INFO_A_SECTION, GSTR_CENTER_INFO_D_SECTION))
        ' The notes section is the same for both device types.
        G_slstCenterNotes = ReadSectionList(oIniFile, GSTR_CENTER_NOTES_SECTION)
    End Sub

    ''' <summary> 質問事項一覧の読み込み </summary>
    ''' <remarks>[留守番情報Ａ/Ｄ]を「G_slstAnswerList」、[留守番説明Ａ/Ｄ]を「G_slstAnswerNotes」に読み込み
    ''' </remarks>
    Private Sub ReadAnswerList()
        ' Unlike ReadMailCenterList, both the answer list and its notes switch between A and D
        ' sections here.
        Dim oIniFile As New Cls_Ini
        oIniFile.Path = GetCfgFileName()
        oIniFile.Read()
        ' With G_intEditWlType = WL21HWD both D sections are read; only WL21HWA selects the A
        ' pair.
        If G_intEditWlType = WL21HWA Then
            G_slstAnswerList = ReadSectionList(oIniFile, GSTR_ANSWER_INFO_A_SECTION)
            G_slstAnswerNotes = ReadSectionList(oIniFile, GSTR_ANSWER_NOTES_A_SECTION)
        Else
            G_slstAnswerList = ReadSectionList(oIniFile, GSTR_ANSWER_INFO_D_SECTION)
            G_slstAnswerNotes = ReadSectionList(oIniFile, GSTR_ANSWER_NOTES_D_SECTION)
        End If
    End Sub

    ''' <summary> セクションの一覧をキー順に読み込み（キー名が文字列、値がオブジェクト） </summary>
    Private Function ReadSectionList(ByVal oIniFile As Cls_Ini, ByVal sSection As String) As CStringList
        ' Builds a new list from one section of a Cls_Ini that the caller has already read,
        ' attaching each key's value to its key name. Unlike ReadProviderList, it sets neither the
        ' duplicate mode nor Sorted.
        Dim i As Short
        Dim sWk As String
        ReadSectionList = New CStringList
        ' The section is also stored on the passed object because GetString below takes only the
        ' key name and reads from the current Section. As a side effect, the caller's Cls_Ini is
        ' left pointing at this section.
        oIniFile.Section = sSection
        ' The upper bound is evaluated once when the loop starts. An empty section gives -1, so
        ' there are no iterations and an empty list is returned.
        For i = 0 To oIniFile.KeyCount(-1, sSection) - 1
            sWk = oIniFile.GetKey(sSection, i)
            ReadSectionList.AddObject(sWk, oIniFile.GetString(sWk, ""))
        Next
    End Function

    ''' <summary> 登録不可一覧の読み込み </summary>
    ''' <remarks>[登録不可番号]を「G_slstIgnoreList」に読み込み
    ''' </remarks>
    Private Sub ReadIgnoreList()
        ' Collects the values, not the key names, of the ignore-number section into
        ' G_slstIgnoreList, then sorts it. Each key name is used only to fetch its value.
        Dim sWk As String
        Dim sTelNum As String
        Dim i As Short
        Dim iCount As Short
        Dim oIniFile As New Cls_Ini
        oIniFile.Path = GetCfgFileName()
        oIniFile.Read()
        oIniFile.Section = GSTR_IGNORE_NUMBER_SECTION
        G_slstIgnoreList = New CStringList
        iCount = oIniFile.KeyCount(-1, oIniFile.Section)
        For i = 0 To iCount - 1
            sTelNum = oIniFile.GetKey(oIniFile.Section, i)   'キー名を取得
            sWk = oIniFile.GetString(sTelNum, "")           '値を取得
            ' Add stores only the value string, with no attached object. No duplicate mode is set
            ' on this list, unlike the provider lists.
            G_slstIgnoreList.Add(sWk)
        Next
        ' Sorting is turned on after all values are added, as in ReadProviderList.
        G_slstIgnoreList.Sorted = True
    End Sub

    ''' <summary> 文字数制限の読み込み </summary>
    ''' <remarks>[文字数制限]セクションを開き「M_slstLimitHelp」を初期化
    ''' </remarks>
    Private Sub ReadMojiLimit()

        ' フレームワークの不具合で存在しないコントロールインデックスの指定でエラー
        ' になることへの対処として、一時的にフラグをFalseにしてコントロール
        ' 更新しないモードにする
        Dim blnWk As Boolean

        ' Loads the file and selects the character-limit section, then replaces M_slstLimitHelp
        ' with a new list while IsUpdateControls is held False.
        Dim oIniFile As New Cls_Ini
        oIniFile.Path = GetCfgFileName()
        oIniFile.Read()

        ' [文字数制限]セクションの読み込み
        oIniFile.Section = GSTR_MOJI_LIMIT_SECTION
        ' The current flag is saved so it can be restored exactly. When called from Load it is
        ' already False, so restoring it keeps it False until Load itself re-enables updates.
        blnWk = IsUpdateControls
        IsUpdateControls = False

        M_slstLimitHelp = New CStringList
        IsUpdateControls = blnWk
    End Sub


#End Region

#Region "タイトルバーの設定"

    ''' <summary> タイトルバーの設定 </summary>
    ''' <remarks>タイトルバーを設定します
    ''' </remarks>
    Private Sub SetTitleBar()
        Dim sTitle As String    ' タイトル
        sTitle = "非常通報装置 WhiteLock21HWの設定"
        ' With G_strEditFileName = "sample.dat" the caption becomes "sample.dat - 非常通報装置
        ' WhiteLock21HWの設定". With an empty name, the fixed caption is used on its own.
        If G_strEditFileName <> "" Then ' ファイル編集の場合
            sTitle = G_strEditFileName & " - " & sTitle
        Else        '   新規の設定の場合
            sTitle = sTitle
        End If
        Me.Text = sTitle
    End Sub

#End Region

#Region "設定の読み込み"
    ''' <summary> WhiteLock100.cfgの[手順文字列Ｄ]を「M_sFreeTelCommand」および
    ''' 「M_sToneModemCommand」に読み込み </summary>
    Private Sub ReadSettings()
        ' Reads two command strings from the process-string section that matches the device type.
        ' A missing key leaves the field as the empty string.
        Dim udtUseList As Cls_Ini
        udtUseList = New Cls_Ini
        udtUseList.Path = GetCfgFileName()
        udtUseList.Read()
        ' WL21HWA reads [手順文字列Ａ]; every other type reads [手順文字列Ｄ]. IIf evaluates both branches,
        ' which is harmless here because both are constants.
        udtUseList.Section = IIf(G_intEditWlType = WL21HWA, GSTR_PROCESS_STRING_A_SECTION, GSTR_PROCESS_STRING_D_SECTION)
        M_sFreeTelCommand = udtUseList.GetString(GSTR_FREETEL_COMMAND, "")
        M_sToneModemCommand = udtUseList.GetString(GSTR_TONEMODEM_COMMAND, "")
    End Sub

#End Region

    ''' <summary>フォームがアクティブになった時の処理</summary>
    Private Sub frmWL21HW_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>キープレスイベント</summary>
    Private Sub frmWL21HW_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyCode is the key without modifier bits, stored as Short.
        Dim iKeyCode As Short = eventArgs.KeyCode          ' パラメータ1にキーコードが入る
        ' In KeyData the modifier bits are &H10000 for Shift, &H20000 for Control and &H40000 for
        ' Alt. Integer division by &H10000 moves them down to 1, 2 and 4, so Ctrl+Shift gives
        ' &H30000 \ &H10000 = 3. The test below therefore matches Ctrl+Shift+D only when Alt is
        ' not held.
        Dim iAltCtrlShift As Short = eventArgs.KeyData \ &H10000 ' パラメータ2に修飾キー
        '++++++
        '   Ctrl + Shift + [D] キーで「参考成分の表示」を表示する
        '++++++
        If iKeyCode = System.Windows.Forms.Keys.D AndAlso iAltCtrlShift = 3 Then ' Ctrl + Shift + [D] キー
            ' Show opens frmDontShow through its default instance as a modeless window, so this
            ' form stays usable.
            frmDontShow.Show()
        End If
    End Sub

    ''' <summary>フォームを作成する時の初期処理</summary>
    Private Sub frmWL21HW_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Runs the whole startup sequence. The order matters because later steps read fields that
        ' earlier steps set.
        Dim i As Short
        Dim n As Integer
        Dim sWk As String
        ' コントロールを初期化
        Me.txtJidouNoIn.Initialize()
        Me.chkINSMS1In.Initialize()
        Me.chkINSMS2In.Initialize()
        Me.chkINSMS3In.Initialize()
        Me.chkINSMS4In.Initialize()
        Me.chkINSMS5In.Initialize()
        Me.chkINSMS6In.Initialize()
        Me.chkINSMS7In.Initialize()
        Me.chkINSMS8In.Initialize()
        Me.chkTeikiSMSIn.Initialize()
        Me.chkTeihukuSMSIN.Initialize()
        Me.chkIN1In.Initialize()
        Me.chkIN2In.Initialize()
        Me.chkIN3In.Initialize()
        Me.chkIN4In.Initialize()
        Me.chkIN5In.Initialize()
        Me.chkIN6In.Initialize()
        Me.chkIN7In.Initialize()
        Me.chkIN8In.Initialize()
        Me.chkZenOrTeiIn.Initialize()
        Me.chkTeihukuIN.Initialize()

        ' ＷＬの種類が未決定の場合、ＷＬ１０　ＨＷに設定
        If G_intEditWlType <> WL21HWA And G_intEditWlType <> WL21HWD Then
            G_intEditWlType = WL21HWA
        End If

        '---------------------------------
        '　設定動作が終るまで描画を停止
        '---------------------------------
        IsUpdateControls = False

        '---------------------------------
        ' タブの初期化（ＩＮの設定を初期表示）
        '---------------------------------
        M_intPrevTab = 1

        '---------------------------------
        ' イニシャルにunt7で使用するパラメータを記述
        '---------------------------------
        ReadSettings()

        '---------------------------------
        ' タイトルバーに表示する文字を設定する
        '---------------------------------
        SetTitleBar()

        '---------------------------------
        ' メール経由メールセンター一覧を読み込み
        '---------------------------------
        ReadMailCenterList()

        '---------------------------------
        ' 質問事項一覧を読み込み
        '---------------------------------
        ReadAnswerList()

        '---------------------------------
        ' プロバイダー一覧を読み込み
        '---------------------------------
        ReadProviderList()

        '---------------------------------
        ' 設定しない電話番号一覧を読み込み
        '---------------------------------
        ReadIgnoreList()

        '---------------------------------
        '　フォーム上部における保守センタ番号の選択　Ver1.03
        '---------------------------------
        blnUseCmbMsgMaxLen = False

        '---------------------------------
        ' 各タブコメント設定
        '---------------------------------
        sWk = vbCrLf & "本ソフトウェアは、非常通報装置 ( WhiteLock21HW ) の"
        sWk = sWk & "動作設定を行います。"
        sWk = sWk & "設定の前に、WhiteLock21HW 本体、"
        sWk = sWk & "ＡＣアダプター、通信ケーブルを準備して下さい。" & vbCrLf
        sWk = sWk & "設定の手順：１．この画面の設定項目を入力、選択します。" & vbCrLf
        sWk = sWk & "　　　　　　　　２．画面上部のメニューから[通信ポート設定"
        sWk = sWk & "(O)]を選択して通信ポートを決定します。" & vbCrLf
        sWk = sWk & "　　　　　　　　３．メニューから[設定データ転送(R)]を選択"
        sWk = sWk & "します。" & vbCrLf
        lblProsessMsg.Text = sWk

        sWk = "メッセージを受信したとき、「ヘッダー」+「。」+「所在地情報」" &
            "+「。」+「警報メッセージ」+「。」のように表示されます。" & vbCrLf
        sWk = sWk & "メッセージはすべて全角文字で入力してください。"
        lblMessInfo.Text = sWk

        sWk = "下記の情報は動作設定の転送が終わった状態で、"
        sWk = sWk & "通報装置を運転状態にした後で本ソフトウェアを起動し本体から設定を" &
            "読み込んだときに表示されます。"
        lblInfoInfo.Text = sWk

        '+++ Ver1.01
        ' 文字数制限の読み込み
        ReadMojiLimit()

        '+++ Ver1.01
        '------------------------------
        ' ヒストリー情報の読み込み
        '------------------------------
        ReadFileHistory()

        ' ------------------------------
        ' ファイル履歴の表示
        '------------------------------
        UpdateFileHistoryMenu()

        '+++ Ver1.01
        '------------------------------
        ' 定刻通報の　日指定の初期化
        '------------------------------
        Me.cmbTeikiDay.Items.Clear()
        ' The blank first item makes index 0 mean no day, and index k then holds day k; for
        ' example, day 15 is at index 15. Days stop at 28, and the items are Short values, not
        ' strings.
        Me.cmbTeikiDay.Items.Add("")
        For i = 1 To 28
            Me.cmbTeikiDay.Items.Add(i)
        Next i

        '------------------------------
        ' 定時通報の　時刻指定
        '------------------------------
        Me.cmbTeikiTime.Items.Clear()
        ' A blank item comes first, followed by hours 0 to 23, so hour h sits at index h + 1; for
        ' example, hour 7 is at index 8.
        Me.cmbTeikiTime.Items.Add("")
        For i = 0 To 23
            Me.cmbTeikiTime.Items.Add(i)
        Next i

        '------------------------------
        ' IN,ZEN,TEIの行ごとの配列生成
        '------------------------------

        '------------------------------
        ' IN1
        '------------------------------
        ReDim chkIN1(5)
        ' ReDim x(5) makes six slots, 0 to 5, and slot k holds the control numbered k + 1, so
        ' chkIN1_3 is chkIN1(2). The CheckedChanged handlers rely on this offset of one.
        chkIN1(0) = chkIN1_1
        chkIN1(1) = chkIN1_2
        chkIN1(2) = chkIN1_3
        chkIN1(3) = chkIN1_4
        chkIN1(4) = chkIN1_5
        chkIN1(5) = chkIN1_6


        '------------------------------
        ' IN2
        '------------------------------
        ReDim chkIN2(5)
        chkIN2(0) = chkIN2_1
        chkIN2(1) = chkIN2_2
        chkIN2(2) = chkIN2_3
        chkIN2(3) = chkIN2_4
        chkIN2(4) = chkIN2_5
        chkIN2(5) = chkIN2_6


        '------------------------------
        ' IN3
        '------------------------------
        ReDim chkIN3(5)
        chkIN3(0) = chkIN3_1
        chkIN3(1) = chkIN3_2
        chkIN3(2) = chkIN3_3
        chkIN3(3) = chkIN3_4
        chkIN3(4) = chkIN3_5
        chkIN3(5) = chkIN3_6


        '------------------------------
        ' IN4
        '------------------------------
        ReDim chkIN4(5)
        chkIN4(0) = chkIN4_1
        chkIN4(1) = chkIN4_2
        chkIN4(2) = chkIN4_3
        chkIN4(3) = chkIN4_4
        chkIN4(4) = chkIN4_5
        chkIN4(5) = chkIN4_6


        '------------------------------
        ' IN5
        '------------------------------
        ReDim chkIN5(5)
        chkIN5(0) = chkIN5_1
        chkIN5(1) = chkIN5_2
        chkIN5(2) = chkIN5_3
        chkIN5(3) = chkIN5_4
        chkIN5(4) = chkIN5_5
        chkIN5(5) = chkIN5_6

        '------------------------------
        ' IN6
        '------------------------------
        ReDim chkIN6(5)
        chkIN6(0) = chkIN6_1
        chkIN6(1) = chkIN6_2
        chkIN6(2) = chkIN6_3
        chkIN6(3) = chkIN6_4
        chkIN6(4) = chkIN6_5
        chkIN6(5) = chkIN6_6


        '------------------------------
        ' IN7
        '------------------------------
        ReDim chkIN7(5)
        chkIN7(0) = chkIN7_1
        chkIN7(1) = chkIN7_2
        chkIN7(2) = chkIN7_3
        chkIN7(3) = chkIN7_4
        chkIN7(4) = chkIN7_5
        chkIN7(5) = chkIN7_6


        '------------------------------
        ' IN8
        '------------------------------
        ReDim chkIN8(5)
        chkIN8(0) = chkIN8_1
        chkIN8(1) = chkIN8_2
        chkIN8(2) = chkIN8_3
        chkIN8(3) = chkIN8_4
        chkIN8(4) = chkIN8_5
        chkIN8(5) = chkIN8_6

        '------------------------------
        ' 全快情報
        '------------------------------
        ReDim chkZenOrTei(5)
        chkZenOrTei(0) = chkZenOrTei_1
        chkZenOrTei(1) = chkZenOrTei_2
        chkZenOrTei(2) = chkZenOrTei_3
        chkZenOrTei(3) = chkZenOrTei_4
        chkZenOrTei(4) = chkZenOrTei_5
        chkZenOrTei(5) = chkZenOrTei_6
        '------------------------------
        ' 定停報
        '------------------------------
        ReDim chkTeihuku(5)
        chkTeihuku(0) = chkTeihuku_1
        chkTeihuku(1) = chkTeihuku_2
        chkTeihuku(2) = chkTeihuku_3
        chkTeihuku(3) = chkTeihuku_4
        chkTeihuku(4) = chkTeihuku_5
        chkTeihuku(5) = chkTeihuku_6

        '------------------------------
        ' 入切OFF
        '------------------------------
        ReDim chkINSMS1(5)
        ' Each of the eight SMS rows gets the same six-slot layout: slot k holds box k + 1.
        chkINSMS1(0) = chkINSMS1_1
        chkINSMS1(1) = chkINSMS1_2
        chkINSMS1(2) = chkINSMS1_3
        chkINSMS1(3) = chkINSMS1_4
        chkINSMS1(4) = chkINSMS1_5
        chkINSMS1(5) = chkINSMS1_6
        ReDim chkINSMS2(5)
        chkINSMS2(0) = chkINSMS2_1
        chkINSMS2(1) = chkINSMS2_2
        chkINSMS2(2) = chkINSMS2_3
        chkINSMS2(3) = chkINSMS2_4
        chkINSMS2(4) = chkINSMS2_5
        chkINSMS2(5) = chkINSMS2_6
        ReDim chkINSMS3(5)
        chkINSMS3(0) = chkINSMS3_1
        chkINSMS3(1) = chkINSMS3_2
        chkINSMS3(2) = chkINSMS3_3
        chkINSMS3(3) = chkINSMS3_4
        chkINSMS3(4) = chkINSMS3_5
        chkINSMS3(5) = chkINSMS3_6
        ReDim chkINSMS4(5)
        chkINSMS4(0) = chkINSMS4_1
        chkINSMS4(1) = chkINSMS4_2
        chkINSMS4(2) = chkINSMS4_3
        chkINSMS4(3) = chkINSMS4_4
        chkINSMS4(4) = chkINSMS4_5
        chkINSMS4(5) = chkINSMS4_6
        ReDim chkINSMS5(5)
        chkINSMS5(0) = chkINSMS5_1
        chkINSMS5(1) = chkINSMS5_2
        chkINSMS5(2) = chkINSMS5_3
        chkINSMS5(3) = chkINSMS5_4
        chkINSMS5(4) = chkINSMS5_5
        chkINSMS5(5) = chkINSMS5_6
        ReDim chkINSMS6(5)
        chkINSMS6(0) = chkINSMS6_1
        chkINSMS6(1) = chkINSMS6_2
        chkINSMS6(2) = chkINSMS6_3
        chkINSMS6(3) = chkINSMS6_4
        chkINSMS6(4) = chkINSMS6_5
        chkINSMS6(5) = chkINSMS6_6
        ReDim chkINSMS7(5)
        chkINSMS7(0) = chkINSMS7_1
        chkINSMS7(1) = chkINSMS7_2
        chkINSMS7(2) = chkINSMS7_3
        chkINSMS7(3) = chkINSMS7_4
        chkINSMS7(4) = chkINSMS7_5
        chkINSMS7(5) = chkINSMS7_6
        ReDim chkINSMS8(5)
        chkINSMS8(0) = chkINSMS8_1
        chkINSMS8(1) = chkINSMS8_2
        chkINSMS8(2) = chkINSMS8_3
        chkINSMS8(3) = chkINSMS8_4
        chkINSMS8(4) = chkINSMS8_5
        chkINSMS8(5) = chkINSMS8_6

        '------------------------------
        ' 定刻SMS
        '------------------------------
        ReDim chkTeikiSMS(5)
        chkTeikiSMS(0) = chkTeikiSMS_1
        chkTeikiSMS(1) = chkTeikiSMS_2
        chkTeikiSMS(2) = chkTeikiSMS_3
        chkTeikiSMS(3) = chkTeikiSMS_4
        chkTeikiSMS(4) = chkTeikiSMS_5
        chkTeikiSMS(5) = chkTeikiSMS_6

        '------------------------------
        ' 定停報SMS
        '------------------------------
        ReDim chkTeihukuSMS(5)
        chkTeihukuSMS(0) = chkTeihukuSMS_1
        chkTeihukuSMS(1) = chkTeihukuSMS_2
        chkTeihukuSMS(2) = chkTeihukuSMS_3
        chkTeihukuSMS(3) = chkTeihukuSMS_4
        chkTeihukuSMS(4) = chkTeihukuSMS_5
        chkTeihukuSMS(5) = chkTeihukuSMS_6

        '------------------------------
        ' 通報先SMS鳴分
        '------------------------------
        ReDim lblTelNumSMS(5)
        ' The labels use the same 0 to 5 layout as the SMS phone text boxes filled next.
        lblTelNumSMS(0) = lblTelNumSMS1
        lblTelNumSMS(1) = lblTelNumSMS2
        lblTelNumSMS(2) = lblTelNumSMS3
        lblTelNumSMS(3) = lblTelNumSMS4
        lblTelNumSMS(4) = lblTelNumSMS5
        lblTelNumSMS(5) = lblTelNumSMS6

        '------------------------------
        ' 通報先SMS電話番号
        '------------------------------
        ReDim txtTelNumSMS(5)
        txtTelNumSMS(0) = txtTelNumSMS1
        txtTelNumSMS(1) = txtTelNumSMS2
        txtTelNumSMS(2) = txtTelNumSMS3
        txtTelNumSMS(3) = txtTelNumSMS4
        txtTelNumSMS(4) = txtTelNumSMS5
        txtTelNumSMS(5) = txtTelNumSMS6

        '------------------------------
        ' イベントプロシージャ設定
        '------------------------------

        '------------------------------
        ' 入
        '------------------------------
        For n = 0 To chkIN1.Length - 1
            ' The arrays must be filled before these loops run: Length is 6 only after ReDim, and
            ' AddHandler on an empty slot would throw NullReferenceException. All six boxes in a
            ' row share one handler, which tells them apart by TabIndex.
            AddHandler chkIN1(n).CheckedChanged, AddressOf chkIN1_CheckedChanged
        Next
        For n = 0 To chkIN2.Length - 1
            AddHandler chkIN2(n).CheckedChanged, AddressOf chkIN2_CheckedChanged
        Next
        For n = 0 To chkIN3.Length - 1
            AddHandler chkIN3(n).CheckedChanged, AddressOf chkIN3_CheckedChanged
        Next
        For n = 0 To chkIN4.Length - 1
            AddHandler chkIN4(n).CheckedChanged, AddressOf chkIN4_CheckedChanged
        Next
        For n = 0 To chkIN5.Length - 1
            AddHandler chkIN5(n).CheckedChanged, AddressOf chkIN5_CheckedChanged
        Next
        For n = 0 To chkIN6.Length - 1
            AddHandler chkIN6(n).CheckedChanged, AddressOf chkIN6_CheckedChanged
        Next
        For n = 0 To chkIN7.Length - 1
            AddHandler chkIN7(n).CheckedChanged, AddressOf chkIN7_CheckedChanged
        Next
        For n = 0 To chkIN8.Length - 1
            AddHandler chkIN8(n).CheckedChanged, AddressOf chkIN8_CheckedChanged
        Next

        '------------------------------
        ' 全快・定停報
        '------------------------------
        For n = 0 To chkZenOrTei.Length - 1
            ' The all-clear and Teihuku rows are wired the same way, one shared handler per row.
            AddHandler chkZenOrTei(n).CheckedChanged, AddressOf chkZenOrTei_CheckedChanged
        Next
        For n = 0 To chkTeihuku.Length - 1
            AddHandler chkTeihuku(n).CheckedChanged, AddressOf chkTeihuku_CheckedChanged
        Next

        '------------------------------
        ' 入OFF
        '------------------------------
        For n = 0 To chkINSMS1.Length - 1
            AddHandler chkINSMS1(n).CheckedChanged, AddressOf chkINSMS1_CheckedChanged
        Next
        For n = 0 To chkINSMS2.Length - 1
            AddHandler chkINSMS2(n).CheckedChanged, AddressOf chkINSMS2_CheckedChanged
        Next
        For n = 0 To chkINSMS3.Length - 1
            AddHandler chkINSMS3(n).CheckedChanged, AddressOf chkINSMS3_CheckedChanged
        Next
        For n = 0 To chkINSMS4.Length - 1
            AddHandler chkINSMS4(n).CheckedChanged, AddressOf chkINSMS4_CheckedChanged
        Next
        For n = 0 To chkINSMS5.Length - 1
            AddHandler chkINSMS5(n).CheckedChanged, AddressOf chkINSMS5_CheckedChanged
        Next
        For n = 0 To chkINSMS6.Length - 1
            AddHandler chkINSMS6(n).CheckedChanged, AddressOf chkINSMS6_CheckedChanged
        Next
        For n = 0 To chkINSMS7.Length - 1
            AddHandler chkINSMS7(n).CheckedChanged, AddressOf chkINSMS7_CheckedChanged
        Next
        For n = 0 To chkINSMS8.Length - 1
            AddHandler chkINSMS8(n).CheckedChanged, AddressOf chkINSMS8_CheckedChanged
        Next

        '------------------------------
        ' 定SMS
        '------------------------------
        For n = 0 To chkTeikiSMS.Length - 1
            AddHandler chkTeikiSMS(n).CheckedChanged, AddressOf chkTeikiSMS_CheckedChanged
        Next

        '------------------------------
        ' 定停SMS
        '------------------------------
        For n = 0 To chkTeihukuSMS.Length - 1
            AddHandler chkTeihukuSMS(n).CheckedChanged, AddressOf chkTeihukuSMS_CheckedChanged
        Next

        '------------------------------
        ' TEXT_CHANGE
        '------------------------------
        For n = 0 To txtTelNumSMS.Length - 1
            ' Each SMS phone text box gets two handlers, one for TextChanged and one for Leave.
            AddHandler txtTelNumSMS(n).TextChanged, AddressOf txtTelNumSMS_TextChanged
        Next
        For n = 0 To txtTelNumSMS.Length - 1
            AddHandler txtTelNumSMS(n).Leave, AddressOf txtTelNumSMS_Leave
        Next
        '------------------------------
        ' NUM_VALUE
        '------------------------------
        ReDim nudIN(7)
        ' nudIN and chkInAB have eight slots, 0 to 7, unlike the six-slot arrays above.
        nudIN(0) = nudIN1
        nudIN(1) = nudIN2
        nudIN(2) = nudIN3
        nudIN(3) = nudIN4
        nudIN(4) = nudIN5
        nudIN(5) = nudIN6
        nudIN(6) = nudIN7
        nudIN(7) = nudIN8
        For n = 0 To nudIN.Length - 1
            AddHandler nudIN(n).ValueChanged, AddressOf nudIN_ValueChanged
        Next
        ReDim chkInAB(7)
        chkInAB(0) = chkInAB1
        chkInAB(1) = chkInAB2
        chkInAB(2) = chkInAB3
        chkInAB(3) = chkInAB4
        chkInAB(4) = chkInAB5
        chkInAB(5) = chkInAB6
        chkInAB(6) = chkInAB7
        chkInAB(7) = chkInAB8
        For n = 0 To chkInAB.Length - 1
            ' This row is wired to CheckStateChanged, whereas the six-column rows use
            ' CheckedChanged.
            AddHandler chkInAB(n).CheckStateChanged, AddressOf chkInAB_CheckStateChanged
        Next

        '------------------------------
        ' Ver1.03 自動通報
        '------------------------------
        ReDim txtJidouNo(5)
        ' Another six-slot array, filled before its TextChanged handlers are attached below.
        txtJidouNo(0) = txtJidouNo1
        txtJidouNo(1) = txtJidouNo2
        txtJidouNo(2) = txtJidouNo3
        txtJidouNo(3) = txtJidouNo4
        txtJidouNo(4) = txtJidouNo5
        txtJidouNo(5) = txtJidouNo6

        For n = 0 To txtJidouNo.Length - 1
            AddHandler txtJidouNo(n).TextChanged, AddressOf txtJidouNo_TextChanged
        Next

        ' ツールチップテキスト設定 Ver1.03
        setToolTipText()

        '---------------------------------
        ' 入力値のリセット
        '---------------------------------
        resetConfigData()

        '---------------------------------
        ' データの表示
        '---------------------------------
        viewSetData()
        ' Called with the current and old configuration right after the values are displayed and
        ' before updates are re-enabled.
        WL21HWCfgCopy(udtWL21HWNowCfg, udtWL21HWOldCfg)

        '---------------------------------
        ' データの更新を許可
        '---------------------------------
        IsUpdateControls = True

        ' The tab handler is raised once with a new EventArgs, after IsUpdateControls has been set
        ' back to True.
        TabStrip1_ClickEvent(TabStrip1, New System.EventArgs)
        ' Clearing the port name and setting the number to -1 is the last step of Load.
        useComName = "" : useComNo = -1

    End Sub

    '入　ＳＭＳ

#Region "SMS入切　参考情報　Ver1.03"

    ''' <summary>
    ''' Shared by the six IN1 check boxes. The sender's TabIndex is used as a 1-based position:
    ''' TabIndex 3 reads chkIN1(2) and writes udtWL21HWNowCfg.blnIN1(3). Each box's TabIndex must
    ''' therefore be 1 to 6 and equal its array slot plus one.
    ''' </summary>
    Private Sub chkIN1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        ' CType throws InvalidCastException if the sender is not a CheckBox. Load attaches this
        ' handler only to check boxes.
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnIN1(iTabIndex) = chkIN1(iTabIndex - 1).Checked
        ' UpdateControls runs after the field is written, so it sees the new value.
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Same TabIndex mapping as chkIN1_CheckedChanged, writing blnIN2 from the chkIN2 row.
    ''' </summary>
    Private Sub chkIN2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnIN2(iTabIndex) = chkIN2(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkIN3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnIN3(iTabIndex) = chkIN3(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkIN4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnIN4(iTabIndex) = chkIN4(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkIN5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnIN5(iTabIndex) = chkIN5(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkIN6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnIN6(iTabIndex) = chkIN6(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkIN7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnIN7(iTabIndex) = chkIN7(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Last of the eight IN rows; TabIndex 6 reads chkIN8(5) and writes blnIN8(6).
    ''' </summary>
    Private Sub chkIN8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnIN8(iTabIndex) = chkIN8(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Writes blnZenkaijo from the chkZenOrTei row, using the same 1-to-6 TabIndex mapping.
    ''' </summary>
    Private Sub chkZenOrTei_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnZenkaijo(iTabIndex) = chkZenOrTei(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Writes blnTeihuku from the chkTeihuku row, with the same offset of one between the control
    ''' slot and the field element.
    ''' </summary>
    Private Sub chkTeihuku_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnTeihuku(iTabIndex) = chkTeihuku(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    '入切　ＳＭＳ
    Private Sub chkINSMS1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each of the eight SMS rows writes its own blnINSMS array with the same offset: TabIndex
        ' 1 maps to slot 0 of the control array and element 1 of the field.
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnINSMS1(iTabIndex) = chkINSMS1(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkINSMS2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnINSMS2(iTabIndex) = chkINSMS2(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkINSMS3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnINSMS3(iTabIndex) = chkINSMS3(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkINSMS4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnINSMS4(iTabIndex) = chkINSMS4(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkINSMS5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnINSMS5(iTabIndex) = chkINSMS5(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkINSMS6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnINSMS6(iTabIndex) = chkINSMS6(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    Private Sub chkINSMS7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnINSMS7(iTabIndex) = chkINSMS7(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Eighth SMS row; TabIndex 4 reads chkINSMS8(3) and writes blnINSMS8(4).
    ''' </summary>
    Private Sub chkINSMS8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnINSMS8(iTabIndex) = chkINSMS8(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

    '定停　ＳＭＳ
    Private Sub chkTeikiSMS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Writes blnTeikiSMS from the chkTeikiSMS row, with TabIndex mapped as in the other row
        ' handlers.
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        udtWL21HWNowCfg.blnTeikiSMS(iTabIndex) = chkTeikiSMS(iTabIndex - 1).Checked
        UpdateControls()
    End Sub
    Private Sub chkTeihukuSMS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTabIndex As Short
        iTabIndex = CType(sender, CheckBox).TabIndex
        ' Same mapping for the Teihuku SMS row; TabIndex 2 reads chkTeihukuSMS(1) and writes
        ' blnTeihukuSMS(2).
        udtWL21HWNowCfg.blnTeihukuSMS(iTabIndex) = chkTeihukuSMS(iTabIndex - 1).Checked
        UpdateControls()
    End Sub

#End Region


    '------------------------------
    ' Ver1.03　通報先情報編集
    '------------------------------

    ' 通報先情報 ＳＭＳ電話番号 TextChanged
    Private Sub txtTelNumSMS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unlike the check box handlers, this one returns early while IsUpdateControls is False,
        ' so text set during Load does not write back into udtWL21HWNowCfg.
        Dim iTabIndex As Short
        Dim blnRc As Boolean
        iTabIndex = CType(sender, TextBox).TabIndex
        '------------------------------
        ' 記入値のチェック
        '------------------------------
        blnRc = fTextBoxNumberCheck(txtTelNumSMS(iTabIndex - 1))
        '------------------------------
        ' データ更新が許可されていなければ抜ける
        '------------------------------
        If IsUpdateControls = False Then
            Exit Sub
        End If
        '------------------------------
        ' データ設定
        '------------------------------
        udtWL21HWNowCfg.strTelNumbSMS(iTabIndex) = txtTelNumSMS(iTabIndex - 1).Text
        UpdateControls()
    End Sub


End Class
