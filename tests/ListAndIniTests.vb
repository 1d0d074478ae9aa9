''' <summary>
''' Checks CStringList and Cls_Ini directly. IndexOf ignores case unless CaseSensitive is set, and
''' sorting keeps each object with its string. Cls_Ini counts a section's keys, replaces its
''' contents on a second Read, and deletes a key from every section of that name.
''' </summary>
Public Class ListAndIniTests

    <Fact>
    Public Sub IndexOfFindsStringsInSortedAndUnsortedListsAndMinusOneWhenAbsent()
        Dim list As New CStringList
        list.Add("b") : list.Add("c") : list.Add("a")
        ' Unsorted, IndexOf matches C to the c at position 1, ignoring case.
        Assert.Equal(1, list.IndexOf("C"))
        Assert.Equal(-1, list.IndexOf("d"))
        list.Sorted = True
        Assert.Equal(2, list.IndexOf("c"))
        Assert.Equal(0, list.IndexOf("A"))
        Assert.Equal(-1, list.IndexOf("bb"))
        ' Made case-sensitive after sorting, the list is sorted again so that Find still finds.
        Dim codes As New CStringList
        codes.Add("a") : codes.Add("b") : codes.Add("C")
        codes.Sorted = True
        ' Under case-sensitive order C sorts before a and b, so it is found at 0, and lower-case c
        ' is not found.
        codes.CaseSensitive = True
        Assert.Equal(0, codes.IndexOf("C"))
        Assert.Equal(-1, codes.IndexOf("c"))
    End Sub

    <Fact>
    Public Sub SortingOrdersTheStringsAndMovesEachObjectWithItsString()
        Dim list As New CStringList
        For Each s In {"m", "x", "b", "q", "a", "k", "z", "c"}
            list.AddObject(s, s.ToUpper())
        Next
        list.Sorted = True
        Dim strings As New List(Of String)
        For i = 0 To list.Count - 1
            strings.Add(list.Item(i))
            Assert.Equal(list(i).ToUpper(), list.GetObject_Renamed(i))
        Next
        Assert.Equal({"a", "b", "c", "k", "m", "q", "x", "z"}, strings.ToArray())
    End Sub

    <Fact>
    Public Sub CountsTheKeysOfASectionReadFromAFileAndKeepsToItOnASecondReadAndADelete()
        Dim path = IO.Path.GetTempFileName()
        File.WriteAllText(path, "[A]" & vbLf & "x=1" & vbLf & "y=2" & vbLf & ";note" & vbLf & "[B]" & vbLf & "z=3" & vbLf)
        Dim ini As New Cls_Ini With {.Path = path}
        ini.Read()
        ' The line ;note is not counted, so A has two keys.
        Assert.Equal(2, ini.KeyCount(-1, "A"))
        Assert.Equal(1, ini.KeyCount(-1, "B"))
        Assert.Equal(0, ini.KeyCount(-1, "C"))
        ' A second read replaces the first; a delete reaches both sections of one name.
        File.WriteAllText(path, "[B]" & vbLf & "z=3" & vbLf & "w=5" & vbLf & "[B]" & vbLf & "y=2" & vbLf & "z=4" & vbLf)
        ini.Read()
        ' After the second Read section A is gone, and the two B sections make SectCount 2.
        Assert.Equal({2, 0, 2}, {ini.SectCount, ini.KeyCount(-1, "A"), ini.KeyCount(-1, "B")})
        ini.Delete("B", "z")
        ' The delete removes z from both B sections, so GetValue falls back to the default none
        ' while w and y remain.
        Assert.Equal({"5", "2", "none"}, {ini.GetValue("B", "w"), ini.GetValue("B", "y"), ini.GetValue("B", "z", "none")})
        File.Delete(path)
    End Sub
End Class
