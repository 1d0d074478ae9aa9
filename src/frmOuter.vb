' Dialog that stores the pressed numbered button in ClickedNumber and closes, with -1 for cancel
' and 15 for buttons from index 10 up or no click.
Option Strict Off
Option Explicit On
Partial Friend Class frmOuter
	Inherits System.Windows.Forms.Form
	
	'カスタムイベントプロシージャエラー時の引数 
	Const MODULE_NAME As String = "frmOuter."
	
	''' <summary>
	''' Public, so it can still be read after Close has run.
	''' </summary>
	Public ClickedNumber As Short
	
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Const FUNCTION_NAME As String = "cmdCancel_Click"
		ClickedNumber = -1
		Me.Close()
		
	End Sub
	
	
	Private Sub cmdNum_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNum.Click
		Const FUNCTION_NAME As String = "cmdNum_Click"
		Dim Index As Short = cmdNum.GetIndex(eventSender)
		ClickedNumber = Index
		' Indexes of 10 and above collapse to 15, so index 12 yields 15.
		If ClickedNumber >= 10 Then ClickedNumber = 15
		Me.Close()
	End Sub
	
    Private Sub frmOuter_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Const FUNCTION_NAME As String = "フォーム_Startup"
        ' 15 is the value left if the form closes without any button click.
        ClickedNumber = 15
    End Sub
End Class
