' Loads an INI file into memory, lets callers read, change and delete sections and keys, and
' writes it back. Read keeps every raw line in INI_File and parses header and key=value lines into
' INI_Sect, each entry holding its bracketed name and whole key lines. Lookups and edits touch
' only INI_Sect; Save first rebuilds INI_File through StrectToAry, which lays the sections back
' over the original lines in order so comments and blank lines survive, then overwrites the file.
' When Mode is True, SetValue and Delete save at once, and the typed Get and Set helpers act on
' the section named by Section.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class Cls_Ini
	Private Const SP As String = "[" 'ｾｸｼｮﾝ前文字
	Private Const EP As String = "]" 'ｾｸｼｮﾝ後文字
	Private Const CP As String = "="  'ｲｺｰﾙ文字
	Private Const CB As String = ";"  'ｺﾒﾝﾄ文字
	
	Private INI_Path As String 'INIﾌｧｲﾙのﾊﾟｽ
	''' <summary>
	''' When True, SetValue and Delete call Save themselves and return its result.
	''' </summary>
	Private INI_Mode As Boolean 'INIの値が書き変わった時動作(True - すぐに反映)
	''' <summary>
	''' Number of used INI_Sect entries; Read first sets it to -1 so the first header lands at index
	''' 0.
	''' </summary>
	Private INI_SectCnt As Integer 'ｾｸｼｮﾝ数
	Private INI_Sect() As INISection 'ｾｸｼｮﾝの構成
	''' <summary>
	''' Raw lines from the last Read, later replaced by the output of StrectToAry.
	''' </summary>
	Private INI_File() As String 'INIﾌｧｲﾙの構成
	''' <summary>
	''' Section used by the typed Get and Set helpers.
	''' </summary>
	Private INI_Section As String 'ｾｸｼｮﾝ

    ''' <summary>
    ''' Name keeps its brackets, e.g. "[Main]"; Keys holds whole lines such as "Width=10"; KeysCnt,
    ''' not the array length, tells how many are in use.
    ''' </summary>
    Private Structure INISection
        Dim Name As String
        Dim Keys() As String
        Dim KeysCnt As Integer
    End Structure

    Private Function CheckSect(ByVal Sect As String) As Boolean
        ' No trimming: " [A]" with a leading space is not a header, while "[]" is one with an
        ' empty name.
        If Microsoft.VisualBasic.Left(Sect, 1) = "[" And Microsoft.VisualBasic.Right(Sect, 1) = "]" Then CheckSect = True
    End Function

    Private Function CheckKey(ByVal Key As String) As Boolean
        If Microsoft.VisualBasic.Left(Key, 1) <> ";" Then
            ' Blank lines, lines starting with ";" and lines without "=" are not keys.
            If InStr(Key, "=") <> 0 Then CheckKey = True
        End If
    End Function

    Private Function GetSectName(ByVal Sect As String) As String
        ' Drops the first and last characters: "[Main]" gives "Main".
        GetSectName = Mid(Sect, 2, Len(Sect) - 2)
    End Function

    Private Function GetKeyName(ByVal Key As String) As String
        Dim p As Integer
        p = InStr(Key, "=")
        ' Text before the first "=", untrimmed: "a = b=c" gives "a ".
        If p > 0 Then GetKeyName = Microsoft.VisualBasic.Left(Key, p - 1)
    End Function

    Private Function GetValueName(ByVal Key As String) As String
        Dim p As Integer
        p = InStr(Key, "=")
        ' Text after the first "=": "a = b=c" gives " b=c".
        If p > 0 Then GetValueName = Microsoft.VisualBasic.Right(Key, Len(Key) - p)
    End Function

    Private Function ChangeSect(ByVal Sect As String) As String
        ChangeSect = "[" & Sect & "]"
    End Function

    Private Function ChangeKey(ByVal Key As String, ByVal Value As String) As String
        ChangeKey = Key & "=" & Value
    End Function

    ''' <summary>
    ''' Sections are matched to header lines by position, not by name: the i-th header line met gets
    ''' the i-th INI_Sect entry with its current keys.
    ''' </summary>
    Private Sub StrectToAry()
        'INI_Sect()をINI_File()に割り当てる
        Dim Tmp() As String
        Dim TmpCnt As Integer
        Dim i, j, k As Integer
        On Error Resume Next

        ' With no sections a single empty line is left, so Save writes one blank line.
        If INI_SectCnt <= 0 Then
            ReDim INI_File(0)
            Exit Sub
        End If
        ' If INI_File was never filled, reading it fails, Resume Next enters the block with Err
        ' set, and a placeholder header gives the first section a line to stand on.
        If INI_File(0) = "" Then
            If Err.Number <> 0 Then
                ReDim INI_File(0)
                INI_File(0) = "[Dummy]"
            End If
        End If

        ' Example: lines ";c","[A]","x=1","","[B]","y=2" with B now holding y=2 and z=3 give
        ' ";c","[A]","x=1","","[B]","y=2","z=3".
        Do While i < INI_SectCnt 'SectNameとKeyNameの個数で管理
            ' Past the last line either the index fails under Resume Next or k > UBound holds, and
            ' both run this block, so sections added after Read are appended at the end.
            If CheckSect(INI_File(k)) Or k > UBound(INI_File) Then 'ｾｸｼｮﾝならINI_Sectに追加
                ReDim Preserve Tmp(TmpCnt)
                If i > 0 Then
                    ' A blank line goes before each later section unless the previous output line
                    ' is already blank.
                    If Tmp(TmpCnt - 1) <> "" Then
                        Tmp(TmpCnt) = ""
                        TmpCnt = TmpCnt + 1
                        ReDim Preserve Tmp(TmpCnt)
                    End If
                End If
                Tmp(TmpCnt) = INI_Sect(i).Name
                For j = 0 To INI_Sect(i).KeysCnt - 1
                    TmpCnt = TmpCnt + 1
                    ReDim Preserve Tmp(TmpCnt)
                    Tmp(TmpCnt) = INI_Sect(i).Keys(j)
                Next
                i = i + 1
                TmpCnt = TmpCnt + 1
            Else 'ｷｰならINI_Keysに追加
                ' Key lines from the file are dropped because each section writes its own current
                ' keys; other lines are copied where they stood.
                If CheckKey(INI_File(k)) = False Then '初期設定項目以外はINI_Keysには入れない
                    ReDim Preserve Tmp(TmpCnt)
                    Tmp(TmpCnt) = INI_File(k)
                    TmpCnt = TmpCnt + 1
                End If
            End If
            k = k + 1
        Loop

        ' The loop stops once the last section is written, so lines after the last header are not
        ' copied.
        ReDim INI_File(TmpCnt - 1)
        INI_File = VB6.CopyArray(Tmp)
        Err.Clear()
    End Sub

    Public Property Path() As String
        Get
            Path = INI_Path
        End Get
        Set(ByVal Value As String)
            INI_Path = Value
        End Set
    End Property

    Public Property Mode() As Boolean
        Get
            Mode = INI_Mode
        End Get
        Set(ByVal Value As Boolean)
            INI_Mode = Value
        End Set
    End Property

    Public ReadOnly Property SectCount() As Integer
        Get
            SectCount = INI_SectCnt
        End Get
    End Property

    Public ReadOnly Property KeyCount(Optional ByVal SectionNo As Integer = -1, Optional ByVal SectionName As String = "") As Integer
        Get 'KeyCount(省略可能) - 指定したｾｸｼｮﾝの中のｷｰの数
            '                      SeｻｸｼｮﾝNo指定時 - No
            '                      SeｻｸｼｮﾝName指定時 - SeｻｸｼｮﾝNo優先検索
            Dim i As Integer

            ' A SectionNo at or beyond the section count returns 0; any negative SectionNo falls
            ' through to the name or total modes.
            If INI_SectCnt <= SectionNo Then Exit Property
            If INI_SectCnt >= 1 Then
                If SectionNo >= 0 Then
                    KeyCount = INI_Sect(SectionNo).KeysCnt
                Else
                    If SectionName <> "" Then
                        For i = 0 To INI_SectCnt - 1
                            If GetSectName(INI_Sect(i).Name) = SectionName Then
                                KeyCount = INI_Sect(i).KeysCnt
                                Exit For
                            End If
                        Next
                    Else
                        For i = 0 To INI_SectCnt - 1
                            KeyCount = KeyCount + INI_Sect(i).KeysCnt
                        Next
                    End If
                End If
            End If
        End Get
    End Property

    Public ReadOnly Property GetSect(ByVal SectionNo As Integer) As String
        Get 'SeｻｸｼｮﾝNo指定時のSeｻｸｼｮﾝ名を返す
            If SectionNo < 0 Then Exit Property
            If INI_SectCnt > SectionNo Then GetSect = GetSectName(INI_Sect(SectionNo).Name)
        End Get
    End Property

    Public ReadOnly Property GetKey(ByVal SectionName As String, ByVal KeyNo As Integer) As String
        Get 'SeｻｸｼｮﾝName-KeyNo指定時のKey名を返す
            Dim i As Integer

            If INI_SectCnt < 1 Then Exit Property
            If KeyNo < 0 Then Exit Property
            For i = 0 To INI_SectCnt - 1
                ' Only the first section with that name is consulted, and Exit For stops there
                ' even if it lacks the key.
                If GetSectName(INI_Sect(i).Name) = SectionName Then
                    If INI_Sect(i).KeysCnt > KeyNo Then GetKey = GetKeyName(INI_Sect(i).Keys(KeyNo))
                    Exit For
                End If
            Next
        End Get
    End Property

    Public ReadOnly Property GetValue(ByVal SectionName As String, ByVal KeyName As String, Optional ByVal Default_Renamed As String = "") As String
        Get 'SeｻｸｼｮﾝName-KeyName指定時のValueを返す
            Dim i, j As Integer

            GetValue = Default_Renamed
            If INI_SectCnt < 1 Then Exit Property
            For i = 0 To INI_SectCnt - 1
                ' Every section with that name is searched, and the first matching key wins.
                If GetSectName(INI_Sect(i).Name) = SectionName Then
                    For j = 0 To INI_Sect(i).KeysCnt - 1
                        If GetKeyName(INI_Sect(i).Keys(j)) = KeyName Then
                            GetValue = GetValueName(INI_Sect(i).Keys(j))
                            Exit Property
                        End If
                    Next
                End If
            Next
        End Get
    End Property

    Public Property Section() As String
        Get 'INI_Sectionを返す
            Section = INI_Section
        End Get
        Set(ByVal Value As String)
            INI_Section = Value
        End Set
    End Property

    Public Function SetValue(ByVal SectionName As String, ByVal KeyName As String, ByVal Value As String) As Boolean
        'SetValue - SeｻｸｼｮﾝName-KeyName-Valueをｾｯﾄする
        '           (INI_Modeｼﾞｬｯｸﾊﾟｽ)ｾｸｼｮﾝ名の書き換え，追加では使わないこと
        Dim i, j As Integer

        ' Without a path it returns False and changes nothing.
        If INI_Path = "" Then Exit Function

        If INI_SectCnt > 0 Then 'あるセクション内を検索
            For i = 0 To INI_SectCnt - 1
                ' Only the first section with that name is updated.
                If GetSectName(INI_Sect(i).Name) = SectionName Then
                    ' A section without keys is matched too; its For is skipped with j = 0.
                    If INI_Sect(i).KeysCnt >= 0 Then
                        For j = 0 To INI_Sect(i).KeysCnt - 1 'KeyNameを検索
                            If GetKeyName(INI_Sect(i).Keys(j)) = KeyName Then
                                INI_Sect(i).Keys(j) = ChangeKey(KeyName, Value) 'KeyNameがある場合は上書き
                                Exit For
                            End If
                        Next
                        ' After Exit For, j points at the replaced key; after a full pass j equals
                        ' KeysCnt, so the new line is appended at index KeysCnt.
                        If INI_Sect(i).KeysCnt < 1 Or j > INI_Sect(i).KeysCnt - 1 Then
                            'KeyNameがない時はKey分書き換え
                            With INI_Sect(i)
                                ReDim Preserve .Keys(j)
                                .Keys(j) = ChangeKey(KeyName, Value)
                                .KeysCnt = .KeysCnt + 1
                            End With
                        End If
                        SetValue = True
                        Exit For
                    End If
                End If
            Next
        End If

        ' After a full pass i equals INI_SectCnt, so the new section is appended at that index.
        If INI_SectCnt < 1 Or i > INI_SectCnt - 1 Then
            'セクションがない時(INI_Sectに追加-INI_Sect()を拡張してINI_Sectを設定)
            If INI_SectCnt < 1 Then i = 0
            ReDim Preserve INI_Sect(i)
            With INI_Sect(i)
                ReDim .Keys(0)
                .Name = ChangeSect(SectionName)
                .Keys(0) = ChangeKey(KeyName, Value)
                .KeysCnt = 1
            End With
            INI_SectCnt = INI_SectCnt + 1
            SetValue = True
        End If

        ' Save's result replaces True.
        If INI_Mode Then
            SetValue = Save
        End If
    End Function

    Public Function Delete(ByVal Section As String, Optional ByVal Key As String = "") As Boolean
        'Delete - INI_ModeON時 - ブランクの削除は反映
        Dim i, j As Integer
        Dim Keys() As String
        Dim Sec() As INISection
        Dim SecCnt, KeysCnt As Integer

        ' With nothing loaded it returns False without saving, even when Mode is True.
        If INI_SectCnt <= 0 Then Exit Function

        If Key = "" Then 'セクションの削除
            ' Every section with the name is dropped; the others are copied to Sec in order.
            For i = 0 To INI_SectCnt - 1
                If GetSectName(INI_Sect(i).Name) <> Section Then
                    ReDim Preserve Sec(SecCnt)
                    Sec(SecCnt) = INI_Sect(i)
                    SecCnt = SecCnt + 1
                End If
            Next
            ' The sections change only when at least one was removed.
            If SecCnt < i Then 'Count変更
                ReDim INI_Sect(SecCnt - 1)
                INI_Sect = VB6.CopyArray(Sec)
                INI_SectCnt = SecCnt
                Delete = True
            End If
        Else 'Keyの削除
            For i = 0 To INI_SectCnt - 1
                If GetSectName(INI_Sect(i).Name) = Section Then
                    ' A matching section with no keys ends the scan, so later sections of that
                    ' name are left alone.
                    If INI_Sect(i).KeysCnt <= 0 Then Exit For
                    ' Each section of that name starts its kept keys afresh.
                    KeysCnt = 0
                    Erase Keys
                    For j = 0 To INI_Sect(i).KeysCnt - 1
                        If GetKeyName(INI_Sect(i).Keys(j)) <> Key Then
                            ' Sized by j, not KeysCnt, so the kept array can be longer than
                            ' KeysCnt; only KeysCnt entries count.
                            ReDim Preserve Keys(j)
                            Keys(KeysCnt) = INI_Sect(i).Keys(j)
                            KeysCnt = KeysCnt + 1
                        End If
                    Next
                    If KeysCnt < j Then 'Count変更
                        ReDim INI_Sect(i).Keys(j - 1)
                        INI_Sect(i).Keys = VB6.CopyArray(Keys)
                        INI_Sect(i).KeysCnt = KeysCnt
                        Delete = True
                    End If
                End If
            Next
        End If
        ' With Mode on, the result is Save's, even when nothing was removed.
        If INI_Mode Then Delete = Save()
    End Function

    Public Function Read() As Boolean
        Dim A, i, j As Integer
        Dim file As Short
        On Error Resume Next

        file = FreeFile()
        FileOpen(file, INI_Path, OpenMode.Input)
        ' A missing or empty file returns False and keeps earlier data.
        If Err.Number Or LOF(file) = 0 Then
            FileClose(file)
            Exit Function
        End If
        ' A new read replaces the lines and sections of an earlier one.
        Erase INI_File
        Erase INI_Sect
        Do Until EOF(file)
            ReDim Preserve INI_File(A)
            INI_File(A) = LineInput(file)
            A = A + 1
        Loop
        FileClose(file)

        INI_SectCnt = -1 'INI_Sect Count
        'Str配列を(Name-Keys-Cnt)に変換
        For i = LBound(INI_File) To UBound(INI_File)
            If CheckSect(INI_File(i)) Then
                j = 0
                INI_SectCnt = INI_SectCnt + 1
                ReDim Preserve INI_Sect(INI_SectCnt)
                INI_Sect(INI_SectCnt).Name = INI_File(i)
            Else
                ' Key lines before the first header index INI_Sect(-1); the error is skipped, so
                ' they join no section and StrectToAry drops them.
                If CheckKey(INI_File(i)) Then
                    ReDim Preserve INI_Sect(INI_SectCnt).Keys(j)
                    INI_Sect(INI_SectCnt).Keys(j) = INI_File(i)
                    INI_Sect(INI_SectCnt).KeysCnt = INI_Sect(INI_SectCnt).KeysCnt + 1
                    j = j + 1
                End If
            End If
        Next
        ' Turns the last index into a count; a file without headers gives 0.
        INI_SectCnt = INI_SectCnt + 1

        Read = True
    End Function

    ''' <summary>
    ''' Overwrites the whole file. Returns False when it cannot be opened or a write error ends the
    ''' loop.
    ''' </summary>
    Public Function Save() As Boolean
        Dim i As Integer
        Dim file As Short
        On Error Resume Next

        ' Rebuilds INI_File from the sections before the file is opened.
        StrectToAry()

        file = FreeFile()
        ' Output mode empties the file before writing.
        FileOpen(file, INI_Path, OpenMode.Output)
        If Err.Number <> 0 Then
            FileClose(file)
            Exit Function
        End If
        For i = LBound(INI_File) To UBound(INI_File)
            ' Stops at the first failed write.
            If Err.Number <> 0 Then Exit For
            PrintLine(file, INI_File(i))
        Next

        FileClose(file)
        Save = (Err.Number = 0)
    End Function

    Public Sub Release()
        ' Clears all state; Path must be set again before SetValue can change anything.
        INI_Path = ""
        INI_Mode = False
        INI_SectCnt = 0
        INI_Section = ""
        Erase INI_File
        Erase INI_Sect
    End Sub

    Public Function SetInt(ByVal KeyName As String, ByVal Value As Short) As Boolean
        ' Typed helpers use the Section property as the section name and store values as CStr
        ' text.
        Return SetValue(INI_Section, KeyName, CStr(Value))
    End Function

    Public Function GetInt(ByVal KeyName As String, Optional ByVal Default_Renamed As Short = 0) As Short
        ' The default is turned to text and back; a value that is not numeric makes CShort raise
        ' an error.
        Return CShort(GetValue(INI_Section, KeyName, CStr(Default_Renamed)))
    End Function

    Public Function SetString(ByVal KeyName As String, ByVal Value As String) As Boolean
        Return SetValue(INI_Section, KeyName, Value)
    End Function

    Public Function GetString(ByVal KeyName As String, Optional ByVal Default_Renamed As String = "") As String
        Return GetValue(INI_Section, KeyName, Default_Renamed)
    End Function

    Public Function SetLong(ByVal KeyName As String, ByVal Value As Integer) As Boolean
        Return SetValue(INI_Section, KeyName, CStr(Value))
    End Function

    Public Function GetLong(ByVal KeyName As String, Optional ByVal Default_Renamed As Integer = 0) As Integer
        Return CInt(GetValue(INI_Section, KeyName, CStr(Default_Renamed)))
    End Function

    Public Function SetBool(ByVal KeyName As String, ByVal Value As Boolean) As Boolean
        Return SetValue(INI_Section, KeyName, CStr(Value))
    End Function

    Public Function GetBool(ByVal KeyName As String, Optional ByVal Default_Renamed As Boolean = True) As Boolean
        ' The default is True; SetBool writes "True" or "False", which CBool reads back.
        Return CBool(GetValue(INI_Section, KeyName, CStr(Default_Renamed)))
    End Function

    Public Function SetDouble(ByVal KeyName As String, ByVal Value As Double) As Boolean
        ' CStr and CDbl follow the current culture, so a decimal separator written under one
        ' culture may not read back under another.
        Return SetValue(INI_Section, KeyName, CStr(Value))
    End Function

    Public Function GetDouble(ByVal KeyName As String, Optional ByVal Default_Renamed As Double = 0) As Double
        Return CDbl(GetValue(INI_Section, KeyName, CStr(Default_Renamed)))
    End Function

    Public Function SetSingle(ByVal KeyName As String, ByVal Value As Single) As Boolean
        Return SetValue(INI_Section, KeyName, CStr(Value))
    End Function

    Public Function GetSingle(ByVal KeyName As String, Optional ByVal Default_Renamed As Single = 0) As Single
        Return CSng(GetValue(INI_Section, KeyName, CStr(Default_Renamed)))
    End Function
End Class
