' Stand-in for the Windows API functions, types and constants (kernel32, user32, gdi32, shell32)
' that the program uses without declaring them; Windows DLLs can't be had here, so each function
' does its work with .NET.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Public Module Win32Api

    Public Const FILE_ATTRIBUTE_DIRECTORY As Integer = &H10
    Public Const WHITE_BRUSH As Integer = 0
    Public Const BLACK_BRUSH As Integer = 4
    Public Const EM_LINESCROLL As Integer = &HB6
    Public Const EM_GETLINECOUNT As Integer = &HBA

    Public Structure FILETIME
        Dim dwLowDateTime As Integer
        Dim dwHighDateTime As Integer
    End Structure

    Public Structure WIN32_FIND_DATA
        Dim dwFileAttributes As Integer
        Dim ftLastWriteTime As FILETIME
    End Structure

    Public Structure rect
        Dim Left_Renamed As Integer
        Dim Top As Integer
        Dim Right_Renamed As Integer
        Dim Bottom As Integer
    End Structure

    Private Function ToFileTime(ByVal value As Long) As FILETIME
        Dim bytes As Byte() = BitConverter.GetBytes(value)
        Dim ft As FILETIME
        ft.dwLowDateTime = BitConverter.ToInt32(bytes, 0)
        ft.dwHighDateTime = BitConverter.ToInt32(bytes, 4)
        Return ft
    End Function

    Private Function FromFileTime(ByVal ft As FILETIME) As Long
        Return (CLng(ft.dwHighDateTime) << 32) Or (CLng(ft.dwLowDateTime) And &HFFFFFFFFL)
    End Function

    ''' <summary>Finds one file or folder by name; -1 when there is none.</summary>
    Public Function FindFirstFile(ByVal lpFileName As String, ByRef lpFindFileData As WIN32_FIND_DATA) As Integer
        Dim info As FileSystemInfo
        If File.Exists(lpFileName) Then
            info = New FileInfo(lpFileName)
        ElseIf Directory.Exists(lpFileName) Then
            info = New DirectoryInfo(lpFileName)
        Else
            Return -1
        End If
        lpFindFileData.dwFileAttributes = CInt(info.Attributes)
        lpFindFileData.ftLastWriteTime = ToFileTime(info.LastWriteTimeUtc.ToFileTimeUtc())
        Return 1
    End Function

    Public Function FindClose(ByVal hFindFile As Integer) As Boolean
        Return True
    End Function

    Public Function FileTimeToLocalFileTime(ByRef lpFileTime As FILETIME, ByRef lpLocalFileTime As FILETIME) As Boolean
        Dim utc As Date = Date.FromFileTimeUtc(FromFileTime(lpFileTime))
        lpLocalFileTime = ToFileTime(DateTime.SpecifyKind(utc.ToLocalTime(), DateTimeKind.Utc).ToFileTimeUtc())
        Return True
    End Function

    ''' <summary>MS-DOS date (year-1980, month, day) and time (hour, minute, second/2) bit fields.</summary>
    Public Function FileTimeToDosDateTime(ByRef lpFileTime As FILETIME, ByRef lpFatDate As Integer, ByRef lpFatTime As Integer) As Boolean
        Dim t As Date = Date.FromFileTimeUtc(FromFileTime(lpFileTime))
        If t.Year < 1980 OrElse t.Year > 2107 Then Return False
        lpFatDate = ((t.Year - 1980) << 9) Or (t.Month << 5) Or t.Day
        lpFatTime = (t.Hour << 11) Or (t.Minute << 5) Or (t.Second \ 2)
        Return True
    End Function

    ''' <summary>True for a lead byte of a double-byte character in code page 932.</summary>
    Public Function IsDBCSLeadByte(ByVal TestChar As Integer) As Boolean
        Return (TestChar >= &H81 AndAlso TestChar <= &H9F) OrElse (TestChar >= &HE0 AndAlso TestChar <= &HFC)
    End Function

    Private ReadOnly stockBrushes As New Dictionary(Of Integer, Color) From {
        {WHITE_BRUSH, Color.White}, {BLACK_BRUSH, Color.Black}}

    ''' <summary>The stock brush's number serves as its handle.</summary>
    Public Function GetStockObject(ByVal nIndex As Integer) As Integer
        Return nIndex
    End Function

    ''' <summary>Fills the rectangle (right and bottom edges excluded) on the device context.</summary>
    Public Function FillRect(ByVal hdc As IntPtr, ByRef lpRect As rect, ByVal hBrush As Integer) As Integer
        Using g As Graphics = Graphics.FromHdc(hdc), b As New SolidBrush(stockBrushes(hBrush))
            g.FillRectangle(b, lpRect.Left_Renamed, lpRect.Top, lpRect.Right_Renamed - lpRect.Left_Renamed, lpRect.Bottom - lpRect.Top)
        End Using
        Return 1
    End Function

    ''' <summary>The two edit-control messages the program sends: line count and vertical scroll.</summary>
    Public Function SendMessage(ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Dim box As TextBoxBase = TryCast(Control.FromHandle(New IntPtr(hwnd)), TextBoxBase)
        If box Is Nothing Then Return 0
        Select Case wMsg
            Case EM_GETLINECOUNT
                Return Math.Max(1, box.Lines.Length)
            Case EM_LINESCROLL
                Dim line As Integer = Math.Min(Math.Max(0, box.GetLineFromCharIndex(box.SelectionStart) + lParam), Math.Max(0, box.Lines.Length - 1))
                box.SelectionStart = box.GetFirstCharIndexFromLine(line)
                box.ScrollToCaret()
                Return 1
        End Select
        Return 0
    End Function

    ''' <summary>Opens the file with the desktop's handler; above 32 means it started.</summary>
    Public Function ShellExecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Try
            Dim psi As New ProcessStartInfo(lpFile, If(lpParameters, "")) With {.UseShellExecute = True, .WorkingDirectory = lpDirectory}
            Process.Start(psi)
            Return 33
        Catch ex As Exception
            Return 2
        End Try
    End Function

End Module
