' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which is
' not to be had here: the control arrays and the module functions that the program calls.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' A control array: members are registered with SetIndex, looked up by index, and their events
    ''' are raised again by the array with the member control as sender.
    ''' </summary>
    Public MustInherit Class BaseControlArray(Of T As Component)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly byIndex As New Dictionary(Of Short, T)
        Private ReadOnly byControl As New Dictionary(Of T, Short)

        ''' <summary>
        ''' Only these four events are relayed, and a ToolStripItem member relays only Click. The
        ''' real control arrays offer the member type's other events too, such as CheckedChanged on
        ''' CheckBoxArray, so a handler for any other event needs the control itself in this stub.
        ''' </summary>
        Public Event Click As EventHandler
        Public Event TextChanged As EventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler

        Protected Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            byIndex(Index) = o
            byControl(o) = Index
            If TypeOf o Is Control Then
                Dim c As Control = DirectCast(CObj(o), Control)
                AddHandler c.Click, Sub(s, e) RaiseEvent Click(s, e)
                AddHandler c.TextChanged, Sub(s, e) RaiseEvent TextChanged(s, e)
                AddHandler c.Enter, Sub(s, e) RaiseEvent Enter(s, e)
                AddHandler c.Leave, Sub(s, e) RaiseEvent Leave(s, e)
            ElseIf TypeOf o Is ToolStripItem Then
                AddHandler DirectCast(CObj(o), ToolStripItem).Click, Sub(s, e) RaiseEvent Click(s, e)
            End If
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            Return byControl(o)
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return byIndex(Index)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ButtonArray
        Inherits BaseControlArray(Of Button)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class PanelArray
        Inherits BaseControlArray(Of Panel)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of GroupBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ComboBoxArray
        Inherits BaseControlArray(Of ComboBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ToolStripMenuItemArray
        Inherits BaseControlArray(Of ToolStripMenuItem)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Module Support

        Private ReadOnly screenDpi As SizeF = GetScreenDpi()

        Private Function GetScreenDpi() As SizeF
            Using g As Graphics = Graphics.FromImage(New Bitmap(1, 1))
                Return New SizeF(g.DpiX, g.DpiY)
            End Using
        End Function

        Public Function CopyArray(ByVal Source As Array) As Array
            If Source Is Nothing Then Return Nothing
            Return DirectCast(Source.Clone(), Array)
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * 1440 / screenDpi.Width
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * 1440 / screenDpi.Height
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X * screenDpi.Width / 1440
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y * screenDpi.Height / 1440
        End Function

        ''' <summary>Modal 1 shows the form modally over OwnerForm, 0 modeless.</summary>
        Public Sub ShowForm(ByVal Form As Form, Optional ByVal Modal As Integer = 0, Optional ByVal OwnerForm As Form = Nothing)
            If Modal = 1 Then
                Form.ShowDialog(OwnerForm)
            Else
                Form.Show(OwnerForm)
            End If
        End Sub

        Public Function FontChangeBold(ByVal CurrentFont As Font, ByVal Bold As Boolean) As Font
            Dim style As FontStyle = If(Bold, CurrentFont.Style Or FontStyle.Bold, CurrentFont.Style And Not FontStyle.Bold)
            Return New Font(CurrentFont, style)
        End Function

        ''' <summary>
        ''' VB6 Format. For a date, the VB6 pattern letters are turned into .NET ones: "mm" right
        ''' after an hour or right before a second is minutes, otherwise the month; "hh" is the
        ''' 24-hour clock (no AM/PM in the pattern). Anything else goes to Strings.Format.
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If Not TypeOf Expression Is Date Then Return Strings.Format(Expression, Style)
            Dim tokens As New List(Of String)
            Dim i As Integer = 0
            While i < Style.Length
                Dim j As Integer = i
                Dim ch As Char = Char.ToLowerInvariant(Style(i))
                If "ymdhns".IndexOf(ch) >= 0 Then
                    While j < Style.Length AndAlso Char.ToLowerInvariant(Style(j)) = ch
                        j += 1
                    End While
                Else
                    j = i + 1
                End If
                tokens.Add(Style.Substring(i, j - i).ToLowerInvariant())
                i = j
            End While
            Dim sb As New System.Text.StringBuilder
            For k As Integer = 0 To tokens.Count - 1
                Dim t As String = tokens(k)
                Select Case t(0)
                    Case "y"c, "d"c, "s"c : sb.Append(t)
                    Case "h"c : sb.Append(t.ToUpperInvariant())
                    Case "n"c : sb.Append(New String("m"c, t.Length))
                    Case "m"c
                        If t.Length <= 2 AndAlso (NearestDatePart(tokens, k, -1) = "h"c OrElse NearestDatePart(tokens, k, 1) = "s"c) Then
                            sb.Append(t)
                        Else
                            sb.Append(t.ToUpperInvariant())
                        End If
                    ' Characters that are not y, m, d, h, n or s become escaped literals here. VB6
                    ' Format reads patterns such as "q", "w", "ww" and "AM/PM" as date parts, so a
                    ' style using them prints their letters in this stub. ":" and "/" print as
                    ' written, rather than as the culture's separators.
                    Case Else : sb.Append("\").Append(t)
                End Select
            Next
            ' The invariant culture is always used, so month-name patterns such as "mmm" give
            ' English names. VB6 Format uses the system locale instead.
            Return DirectCast(Expression, Date).ToString(sb.ToString(), Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Function NearestDatePart(ByVal tokens As List(Of String), ByVal k As Integer, ByVal stepBy As Integer) As Char
            Dim i As Integer = k + stepBy
            While i >= 0 AndAlso i < tokens.Count
                If "ymdhns".IndexOf(tokens(i)(0)) >= 0 Then Return tokens(i)(0)
                i += stepBy
            End While
            Return ChrW(0)
        End Function
    End Module

End Namespace
