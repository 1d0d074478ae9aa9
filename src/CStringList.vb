' Keeps a growable array of string-and-object pairs that can be held in order. Items live in FList
' from 0 to FCount-1, with FCapacity slots reserved. Add, AddObject, Insert and InsertObject all
' add through InsertItem, which grows the array and shifts items. While Sorted is True, AddObject
' places each string at the position Find reports by binary search under CompareStrings,
' Duplicates decides what an equal string does, and direct writes or inserts raise errors. Turning
' Sorted or CaseSensitive on reorders the items once through Sort.
Option Strict Off
Option Explicit On
Partial Friend Class CStringList
	''' <summary>
	''' One entry: the string used for ordering and lookup, plus an object carried along with it.
	''' </summary>
	Private Structure TStringItem
		Dim FString As String
		Dim FObject As Object
	End Structure
	''' <summary>
	''' Slots past FCount-1 are spare and may still hold stale copies left by Delete.
	''' </summary>
	Private FList() As TStringItem
	Private FCount As Integer
	Private FCapacity As Integer
	
	'＜public＞ソートプロパティ
	Public Enum TDuplicates
		dupAccept = 0
		dupIgnore = 1
		dupError = 2
	End Enum
	Private FSorted As Boolean
	Private FDuplicates As TDuplicates
	
	Private FCaseSensitive As Boolean
	
	Public Property Sorted() As Boolean
		Get
			Sorted = FSorted
		End Get
		Set(ByVal Value As Boolean)
			If FSorted <> Value Then
				' Sort runs before FSorted is set because CustomSort does nothing while Sorted is
				' True; turning Sorted off keeps the current order.
				If Value Then
					Sort()
				End If
				FSorted = Value
			End If
		End Set
	End Property
	
	Default Public Property Strings_Renamed(ByVal Index As Integer) As String
		Get
			If Index < 0 Or Index >= FCount Then Err.Raise(-2147221503, "CStringList.Get", "Index Error")
			Strings_Renamed = FList(Index).FString
		End Get
		Set(ByVal Value As String)
			' Replacing a string could break the order that Find relies on, so it is refused while
			' Sorted.
			If Sorted Then Err.Raise(-2147221503, "CStringList.Put", "Can't Put In Sorted List")
			If Index < 0 Or Index >= FCount Then Err.Raise(-2147221503, "CStringList.Put", "Index Error")
			FList(Index).FString = Value
		End Set
	End Property
	
	Public Property Capacity() As Integer
		Get
			Capacity = FCapacity
		End Get
		Set(ByVal Value As Integer)
			' FList(Value) gives Value+1 slots (0 to Value); shrinking drops items past Value, but
			' FCount is not lowered here.
			ReDim Preserve FList(Value)
			FCapacity = Value
		End Set
	End Property
	
	Public ReadOnly Property Count() As Integer
		Get
			Count = FCount
		End Get
	End Property
	
	Public WriteOnly Property CaseSensitive() As Boolean
		Set(ByVal Value As Boolean)
			If Value = FCaseSensitive Then Exit Property
			FCaseSensitive = Value
			' A sorted list is sorted again in the new order. FSorted is cleared around Sort
			' because CustomSort only sorts while Sorted is False.
			If Sorted Then
				FSorted = False
				Sort()
				FSorted = True
			End If
		End Set
	End Property
	
	Public ReadOnly Property CaseSecsitive() As Boolean
		Get
			CaseSecsitive = FCaseSensitive
		End Get
	End Property
	
	Public Property Duplicates() As TDuplicates
		Get
			Duplicates = FDuplicates
		End Get
		Set(ByVal Value As TDuplicates)
			FDuplicates = Value
		End Set
	End Property
	
	Public Function Add(ByRef S As String) As Integer
		Add = AddObject(S, VariantType.Null)
	End Function
	
	Public Function AddObject(ByRef S As String, ByRef AObject As Object) As Integer
		' When sorted, Find writes the insert position straight into AddObject; with dupIgnore an
		' equal string returns that existing item's index without adding.
		If Not Sorted Then
			AddObject = FCount
		ElseIf Find(S, AddObject) Then 
			If Duplicates = TDuplicates.dupIgnore Then Exit Function
			If Duplicates = TDuplicates.dupError Then Err.Raise(-2147221503, "CStringList.AddObject", "duplicates error")
		End If
		InsertItem(AddObject, S, AObject)
	End Function
	
	Public Sub Clear()
		If FCount <> 0 Then
			FCount = 0
			' FCapacity 0 now equals FCount, so the next insert calls Grow first.
			Capacity = 0
		End If
	End Sub
	
	Public Sub Delete(ByVal Index As Integer)
		Dim I As Integer
		If Index < 0 Or Index >= FCount Then Err.Raise(-2147221503, "CStringList.Delete", "Index Error")
		' Items after Index move down one; the old last slot keeps a copy of the final item until
		' it is overwritten.
		FCount = FCount - 1
		For I = Index To FCount - 1
			FList(I) = FList(I + 1)
		Next I
	End Sub
	
	Public Sub Exchange(ByVal Index1 As Integer, ByVal Index2 As Integer)
		If Index1 < 0 Or Index1 >= FCount Then Err.Raise(-2147221503, "CStringList.Exchange", "Index1 Error")
		If Index2 < 0 Or Index2 >= FCount Then Err.Raise(-2147221503, "CStringList.Exchange", "Index2 Error")
		ExchangeItems(Index1, Index2)
	End Sub
	
	''' <summary>
	''' No bounds checks, so callers must pass indices below FCount.
	''' </summary>
	Private Sub ExchangeItems(ByVal Index1 As Integer, ByVal Index2 As Integer)
		Dim SL As TStringItem
		SL = FList(Index1)
		FList(Index1) = FList(Index2)
		FList(Index2) = SL
	End Sub
	
	Public Function Find(ByRef S As String, ByRef Index As Integer) As Boolean
		Dim V As Integer
		Dim L, R, i As Integer
		Find = False
		L = 0
		R = FCount - 1
		Do While (L <= R)
			' "/" gives a Double and assigning it to an Integer rounds half to even: L=0,R=3
			' probes 2 and L=0,R=1 probes 0, so the probe stays between L and R.
			i = (L + R) / 2
			V = CompareStrings(FList(i).FString, S)
			If V < 0 Then
				L = i + 1
			Else
				R = i - 1
				' With dupAccept the search keeps going left to the first equal item: in
				' "a","b","b","c" looking for "b" it probes 2, then 0, then 1, and ends with Index
				' 1. Other modes set L=i so the loop ends at once.
				If V = 0 Then
					Find = True
					If Duplicates <> TDuplicates.dupAccept Then L = i
				End If
			End If
		Loop
		' When nothing matches, L is where S would go to keep order: "a","c" searched for "b"
		' gives 1.
		Index = L
	End Function
	
	Public Function GetObject_Renamed(ByVal Index As Integer) As Object
		If Index < 0 Or Index >= FCount Then Err.Raise(-2147221503, "CStringList.GetObject", "Index Error")
		GetObject_Renamed = FList(Index).FObject
	End Function
	
	Private Sub Grow()
		Dim Delta_Renamed As Integer
		' Examples: 0 grows to 4, 8 to 12, 12 to 28, 100 to 125, and 65 to 81 (65/4 rounds to 16).
		If FCapacity > 64 Then
			Delta_Renamed = FCapacity / 4
		Else
			If FCapacity > 8 Then
				Delta_Renamed = 16
			Else
				Delta_Renamed = 4
			End If
		End If
		Capacity = FCapacity + Delta_Renamed
	End Sub
	
	Public Sub Insert(ByVal Index As Integer, ByRef S As String)
		InsertObject(Index, S, VariantType.Null)
	End Sub
	
	Public Sub InsertObject(ByVal Index As Integer, ByRef S As String, ByRef AObject As Object)
		If Sorted Then Err.Raise(-2147221503, "CStringList.InsertObject", "Can't Insert Object In Sorted List")
		' Index may equal FCount, which appends.
		If Index < 0 Or Index > FCount Then Err.Raise(-2147221503, "CStringList.InsertObject", "Index Error")
		InsertItem(Index, S, AObject)
	End Sub
	
	Private Sub InsertItem(ByVal Index As Integer, ByRef S As String, ByRef AObject As Object)
		Dim I As Integer
		If FCount = FCapacity Then Grow()
		If Index < FCount Then
			' Copying runs from the end backwards so no item is overwritten before it has moved.
			For I = FCount - 1 To Index Step -1
				FList(I + 1) = FList(I)
			Next I
		End If
		FList(Index).FObject = AObject
		FList(Index).FString = S
		FCount = FCount + 1
	End Sub
	
	Public Sub PutObject(ByVal Index As Integer, ByRef AObject As Object)
		If Index < 0 Or Index >= FCount Then Err.Raise(-2147221503, "CStringList.PutObject", "Index Error")
		FList(Index).FObject = AObject
	End Sub
	
	Private Sub Sort()
		CustomSort()
	End Sub
	
	Private Sub CustomSort()
		' Only sorts while Sorted is False, which is why the property setters change FSorted
		' around the call.
		If (Not Sorted) And (FCount > 1) Then
			QuickSort(0, FCount - 1)
		End If
	End Sub
	
	Public Function CompareStrings(ByRef S1 As String, ByRef S2 As String) As Integer
		If FCaseSensitive Then
			' StrComp gives -1, 0 or 1; without a third argument it compares binary, and 1 selects
			' text comparison, which ignores case.
			CompareStrings = StrComp(S1, S2)
		Else
			CompareStrings = StrComp(S1, S2, 1)
		End If
	End Function
	
	Private Sub Class_Initialize_Renamed()
		
	End Sub
	Public Sub New()
		MyBase.New()
		Class_Initialize_Renamed()
	End Sub
	
	Private Sub Class_Terminate_Renamed()
		FList = Nothing
	End Sub
End Class
