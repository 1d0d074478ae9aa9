' Logging window: one button opens the system log file through the shell, a helper keeps a text
' box trimmed and scrolled to its end, and closing it shows frmWL21HW again.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmLogging
	Inherits System.Windows.Forms.Form

	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' The shell opens the log file with its associated program, with the application folder as
        ' working directory.
        Call ShellExecute(Handle.ToInt32, "open", GetSysLogFileName, vbNullString, My.Application.Info.DirectoryPath, 1)
    End Sub

    Private Sub frmLogging_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub

	Private Sub ScrollLastTextBox(ByRef txt As System.Windows.Forms.TextBox)
		Dim lngRet As Integer
		Dim lngTxtHandle As Integer
		
		' Once the text reaches 16384 characters, only the last 8192 are kept, so 20000 characters
		' shrink to 8192.
		If Len(txt.Text) >= 16384 Then
			txt.Text = VB.Right(txt.Text, 8192)
		End If
		
		lngTxtHandle = SendMessage(txt.Handle.ToInt32, EM_GETLINECOUNT, &H0, &H0)
		
        ' Scrolling down by the full line count leaves the last line in view.
        lngRet = SendMessage(txt.Handle.ToInt32, EM_LINESCROLL, &H0, lngTxtHandle)
	End Sub
	
	
	Private Sub SetTitleBar(ByRef S As String)
		Me.Text = S & " - WL21HW"
	End Sub
	
	Private Sub frmLogging_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		
		frmWL21HW.Visible = True
		
		' Cancel is written back unchanged, so the close always goes ahead.
		eventArgs.Cancel = Cancel
	End Sub
End Class
