Option Strict Off
Option Explicit On
Partial Friend Class CStringList
	
	''' <summary>
	''' Index of S, or -1 when it is not in the list. A sorted list is searched with Find, an
	''' unsorted one item by item with CompareStrings.
	''' </summary>
	Public Function IndexOf(ByRef S As String) As Integer
		If Sorted Then
			If Not Find(S, IndexOf) Then IndexOf = -1
			Exit Function
		End If
		For IndexOf = 0 To FCount - 1
			If CompareStrings(FList(IndexOf).FString, S) = 0 Then Exit Function
		Next IndexOf
		IndexOf = -1
	End Function
	
	Public ReadOnly Property Item(ByVal Index As Integer) As String
		Get
			Item = Strings_Renamed(Index)
		End Get
	End Property
	
	''' <summary>
	''' Orders FList(L) to FList(R) by CompareStrings; ExchangeItems moves each object with its
	''' string.
	''' </summary>
	Private Sub QuickSort(ByVal L As Integer, ByVal R As Integer)
		Dim I, J, P As Integer
		Dim Pivot As String
		Do
			I = L
			J = R
			P = (L + R) \ 2
			Pivot = FList(P).FString
			Do
				Do While CompareStrings(FList(I).FString, Pivot) < 0
					I = I + 1
				Loop
				Do While CompareStrings(FList(J).FString, Pivot) > 0
					J = J - 1
				Loop
				If I <= J Then
					ExchangeItems(I, J)
					I = I + 1
					J = J - 1
				End If
			Loop Until I > J
			If L < J Then QuickSort(L, J)
			L = I
		Loop Until I >= R
	End Sub
End Class
