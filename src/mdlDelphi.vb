' Provides small file and character helpers: splitting a file name off a path, testing whether a
' file exists, reading a file's last-write stamp through the Windows file search API, and testing
' for a digit. ExtractFileName depends on LastDelimiter and FileExists depends on FileAge, so
' changing the inner function changes both callers.
Imports Microsoft.VisualBasic
Module mdlDelphi

    Public Function ExtractFileName(ByVal FileName As String) As String

        ' Keeps the characters after the last "\" or ":". For "C:\dir\a.txt" (length 12) the last
        ' "\" is at position 7, so Right takes 5 characters and returns "a.txt". With no delimiter
        ' the whole string comes back.
        ExtractFileName = Right(FileName, Len(FileName) - LastDelimiter("\:", FileName))

    End Function

    ''' <summary>
    ''' Returns the 1-based position of the last character of S that is found in Delimiters. Returns
    ''' 0 when there is none or when S is empty.
    ''' </summary>
    Public Function LastDelimiter(ByVal Delimiters As String, ByVal S As String) As Short

        Dim I As Short

        I = Len(S)
        Do While (I > 0)
            If (Mid(S, I, 1) <> Chr(0) And InStr(1, Delimiters, Mid(S, I, 1)) <> 0) Then
                LastDelimiter = I
                Exit Do
            End If
            I = I - 1
            LastDelimiter = I
        Loop

    End Function

    Public Function FileExists(ByRef istrFileName As String) As Boolean

        ' Directories and timestamps that cannot be converted also give -1, so this is True only
        ' for a file.
        FileExists = (FileAge(istrFileName) <> -1)

    End Function

    Public Function FileAge(ByRef istrFileName As String) As Integer

        ' Check Dos File Date, Time

        Const INVALID_HANDLE_VALUE As Integer = -1

        Dim udtFindData As WIN32_FIND_DATA
        Dim udtLocalTime As FILETIME
        Dim intFileHandle As Integer
        Dim intFileDate As Integer
        Dim intFileTime As Integer

        intFileHandle = FindFirstFile(istrFileName, udtFindData)

        If intFileHandle <> INVALID_HANDLE_VALUE Then

            ' The handle is closed at once because only the first match's data is read.
            Call FindClose(intFileHandle)

            If (udtFindData.dwFileAttributes And FILE_ATTRIBUTE_DIRECTORY) = 0 Then
                Call FileTimeToLocalFileTime(udtFindData.ftLastWriteTime, udtLocalTime)
                If FileTimeToDosDateTime(udtLocalTime, intFileDate, intFileTime) Then
                    ' The DOS date goes in the high word and the DOS time in the low word.
                    FileAge = intFileDate << 16 Or intFileTime
                    Exit Function
                End If
            End If

        End If

        FileAge = -1

    End Function

    Public Function IsDigit(ByRef icChar As String) As Boolean

        ' Only a one-character string holding an ASCII digit passes. Empty or longer strings give
        ' False.
        IsDigit = (icChar = "0" Or icChar = "1" Or icChar = "2" Or icChar = "3" Or icChar = "4" Or _
                   icChar = "5" Or icChar = "6" Or icChar = "7" Or icChar = "8" Or icChar = "9")

    End Function
End Module
