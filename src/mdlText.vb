' Filters text box contents in place. Each function finds the first disallowed character, removes
' it, beeps, moves the caret to the end and refocuses the box. Each returns True only when
' something was removed.
Imports Microsoft.VisualBasic

Module mdlText

    Public Function fTextBoxNumberCheck(ByVal MyTextBox As System.Windows.Forms.TextBox) As Boolean

        Dim i As Integer

        fTextBoxNumberCheck = False

        For i = 1 To Len(MyTextBox.Text)
            ' Digits and backspace (Chr(8)) are allowed. For "12a3" the "a" is removed, giving
            ' "123". Only the first bad character is removed on each call.
            If (Mid(MyTextBox.Text, i, 1) < "0" Or "9" < Mid(MyTextBox.Text, i, 1)) And Mid(MyTextBox.Text, i, 1) <> Chr(&H8) Then
                fTextBoxNumberCheck = True
                MyTextBox.Text = Mid(MyTextBox.Text, 1, i - 1) & Mid(MyTextBox.Text, i + 1, Len(MyTextBox.Text) - i)
                Call Beep()
                MyTextBox.SelectionStart = Len(MyTextBox.Text)
                MyTextBox.Focus()
                Exit For
            End If
        Next i

    End Function
    '半角文字チェック
    Public Function fTextBoxNumberCheckZ(ByVal MyTextBox As System.Windows.Forms.TextBox) As Boolean
        Dim i As Integer
        Dim buf As String
        Dim bytes As Integer

        fTextBoxNumberCheckZ = False

        For i = 1 To Len(MyTextBox.Text)
            buf = Mid(MyTextBox.Text, i, 1)
            ' In code page 932 a half-width character encodes to one byte and a full-width one to
            ' two, so any one-byte character is removed. For "Ａa" the result is "Ａ".
            bytes = System.Text.Encoding.GetEncoding(932).GetByteCount(buf)

            If bytes = 1 Then
                fTextBoxNumberCheckZ = True
                MyTextBox.Text = Mid(MyTextBox.Text, 1, i - 1) & Mid(MyTextBox.Text, i + 1, Len(MyTextBox.Text) - i)
                Call Beep()
                MyTextBox.SelectionStart = Len(MyTextBox.Text)
                MyTextBox.Focus()
                Exit For
            End If
        Next i

    End Function
End Module
