' Keeps a most-recent-first list of up to ten file paths, loaded from and saved to an INI section
' under keys FILE0, FILE1 and so on, and shown in the File menu. ReadFileHistory must run first,
' because it creates the shared list the other methods use.
Option Strict Off
Option Explicit On
Partial Friend Class frmWL21HW
    Inherits System.Windows.Forms.Form
	Private Sub ReadFileHistory()
		Dim i As Short
		Dim objCLS_Ini As New Cls_Ini
		Dim sHistoryName As String
		
		With objCLS_Ini
			
			.Path = GetIniFileName
			.Read()
			.Section = GSTR_FILE_SECTION
			M_slstFileHistory = New CStringList
			
			i = 0
			Do
				sHistoryName = .GetString("FILE" & CStr(i), "")
				
				' Reading stops at the first missing or empty key, so any entries numbered after a
				' gap are not loaded.
				If sHistoryName = "" Then Exit Do
				M_slstFileHistory.Add(sHistoryName)
				i = i + 1
			Loop
			
		End With
		
	End Sub
	
	Private Sub WriteFileHistory()
		Dim i As Short
		Dim objCLS_Ini As New Cls_Ini
		
		With objCLS_Ini
			
			.Path = GetIniFileName
			.Read()
			.Section = GSTR_FILE_SECTION
			
			For i = 0 To M_slstFileHistory.Count - 1
				.SetString("FILE" & CStr(i), M_slstFileHistory(i))
			Next 
			
			.Save()
		End With
		
	End Sub
	
	Private Sub AddFileHistory(ByRef sFile As String)
		Dim lIndex As Integer
		
		lIndex = M_slstFileHistory.IndexOf(sFile)
		
		If lIndex >= 0 Then
			M_slstFileHistory.Delete(lIndex)
		End If
		
		M_slstFileHistory.Insert(0, sFile)
		
		' The file was just moved to the front, so deleting index 10 keeps the ten newest, one per
		' menu item.
		If M_slstFileHistory.Count > 10 Then
			M_slstFileHistory.Delete(10)
		End If
		
	End Sub
	
	Private Sub UpdateFileHistoryMenu()
		Dim i As Short
		
		mnuSep1.Visible = False
		
		'履歴を一度すべて Invisible にする。
		
		For i = 0 To 9
			mnuFileRef(i).Visible = False
		Next 
		
		'履歴数分のみメニューを Visible にする。
		
		For i = 0 To M_slstFileHistory.Count - 1
			mnuSep1.Visible = True
			mnuFileRef(i).Visible = True
			' Right keeps the last digit, so the tenth entry gets the access key &0.
			mnuFileRef(i).Text = "&" & Microsoft.VisualBasic.Right(CStr(i + 1), 1) & " " & M_slstFileHistory(i)
		Next 
		
	End Sub
End Class
