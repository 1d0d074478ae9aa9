' Stand-in for the alarm device (a host this machine lacks): answers the settings transfer protocol
' on standard input/output, which stubs/device.sh joins to a pseudo-terminal with socat.
' Frames are ASCII and end with CR. C is the frame code (C1A or C1D), hex is two upper-case
' characters a byte, T is 13 texts each as "," + hex(code page 932 bytes).
'   read request : C CR
'   write request: C hex(171) hex(171 memory bytes) T CR   (stored in the memory file)
'   answer       : C hex(count) hex(memory) T "," version "," fw "," serial "," sim CR
' The count is AB while the memory file exists and FF (memory all FF, texts empty) before it has
' ever been written. A frame with another code, or one that does not parse, gets no answer.
' Options: --memory FILE  --code C1A|C1D  --version 103  --fw FW  --serial SERIAL  --sim TEL
Imports System.Collections.Generic
Imports System.IO
Imports System.Text

Module Program

    Private Const MEMORY_SIZE As Integer = 171
    Private Const TEXT_COUNT As Integer = 13
    Private ReadOnly Sjis As Encoding = Encoding.GetEncoding(932)

    Function Main(ByVal args As String()) As Integer
        Dim options As New Dictionary(Of String, String) From {
            {"--memory", "device-memory.txt"}, {"--code", "C1A"}, {"--version", "103"},
            {"--fw", "1.0.0"}, {"--serial", "SN0000001"}, {"--sim", "09000000000"}}
        For i As Integer = 0 To args.Length - 2 Step 2
            options(args(i)) = args(i + 1)
        Next
        Dim input As Stream = Console.OpenStandardInput()
        Dim output As Stream = Console.OpenStandardOutput()
        Dim frame As New List(Of Byte)
        Do
            Dim b As Integer = input.ReadByte()
            If b < 0 Then Return 0
            If b <> &HD Then
                frame.Add(CByte(b))
                Continue Do
            End If
            Dim reply As String = Answer(Encoding.ASCII.GetString(frame.ToArray()), options)
            frame.Clear()
            If reply Is Nothing Then Continue Do
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(reply & vbCr)
            output.Write(bytes, 0, bytes.Length)
            output.Flush()
        Loop
    End Function

    ''' <summary>The answer to one frame (without CR), or Nothing when it gets none.</summary>
    Function Answer(ByVal frame As String, ByVal options As Dictionary(Of String, String)) As String
        Dim code As String = options("--code")
        If Not frame.StartsWith(code, StringComparison.Ordinal) Then Return Nothing
        Dim body As String = frame.Substring(code.Length)
        If body <> "" Then
            Dim count As Byte() = FromHex(Left(body, 2))
            Dim memory As Byte() = FromHex(Mid(body, 3, MEMORY_SIZE * 2))
            Dim texts As String() = ParseTexts(Mid(body, 3 + MEMORY_SIZE * 2))
            If count Is Nothing OrElse count.Length <> 1 OrElse count(0) <> MEMORY_SIZE OrElse
               memory Is Nothing OrElse memory.Length <> MEMORY_SIZE OrElse texts Is Nothing Then Return Nothing
            Dim lines As New List(Of String) From {ToHex(memory)}
            lines.AddRange(texts)
            File.WriteAllLines(options("--memory"), lines.ToArray(), New UTF8Encoding(False))
        End If

        Dim memoryNow As Byte()
        Dim textsNow As String()
        Dim countNow As Byte
        If File.Exists(options("--memory")) Then
            Dim stored As String() = File.ReadAllLines(options("--memory"), Encoding.UTF8)
            memoryNow = FromHex(stored(0))
            textsNow = New String(TEXT_COUNT - 1) {}
            Array.Copy(stored, 1, textsNow, 0, Math.Min(TEXT_COUNT, stored.Length - 1))
            countNow = MEMORY_SIZE
        Else
            memoryNow = New Byte(MEMORY_SIZE - 1) {}
            For i As Integer = 0 To MEMORY_SIZE - 1
                memoryNow(i) = &HFF
            Next
            textsNow = New String(TEXT_COUNT - 1) {}
            countNow = &HFF
        End If
        Dim sb As New StringBuilder(code)
        sb.Append(ToHex({countNow})).Append(ToHex(memoryNow))
        For Each t As String In textsNow
            sb.Append(",").Append(ToHex(Sjis.GetBytes(If(t, ""))))
        Next
        For Each key As String In {"--version", "--fw", "--serial", "--sim"}
            sb.Append(",").Append(options(key))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>The 13 texts of ",hex,hex,...", or Nothing when they do not parse.</summary>
    Function ParseTexts(ByVal s As String) As String()
        Dim parts As String() = s.Split(","c)
        If parts.Length <> TEXT_COUNT + 1 OrElse parts(0) <> "" Then Return Nothing
        Dim texts(TEXT_COUNT - 1) As String
        For i As Integer = 1 To TEXT_COUNT
            Dim bytes As Byte() = FromHex(parts(i))
            If bytes Is Nothing Then Return Nothing
            texts(i - 1) = Sjis.GetString(bytes)
        Next
        Return texts
    End Function

    Function ToHex(ByVal bytes As Byte()) As String
        Return BitConverter.ToString(bytes).Replace("-", "")
    End Function

    Function FromHex(ByVal s As String) As Byte()
        If s.Length Mod 2 <> 0 Then Return Nothing
        Dim bytes(s.Length \ 2 - 1) As Byte
        For i As Integer = 0 To bytes.Length - 1
            If Not Byte.TryParse(s.Substring(i * 2, 2), Globalization.NumberStyles.AllowHexSpecifier, Nothing, bytes(i)) OrElse
               s.Substring(i * 2, 2) <> s.Substring(i * 2, 2).ToUpperInvariant() Then Return Nothing
        Next
        Return bytes
    End Function

End Module
