''' <summary>
''' Checks the main settings form and the routines it relies on. Each tab brings its panel to the
''' front, phone fields keep only digits, and the start-up routines keep a long log, read a code
''' with an empty value and date files. The command dialogs keep an edit only on OK, and the version
''' dialog shows its texts. Globals that a test swaps out are put back in Finally blocks.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub LoadsWithFiveTabsAndEachTabBringsItsPanelToTheFront()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm
                   Ui.NewSettings()
                   Assert.StartsWith("非常通報装置 WhiteLock21HWの設定", f.Text)
                   Assert.Equal(5, f.TabStrip1.TabPages.Count)
                   ' Panels are listed in tab order. Tabs are 1-based, so tab i maps to panels(i -
                   ' 1), and child index 0 is the front of the z-order.
                   Dim panels As Control() = {f.pnlZentai, f.Picture1(0), f.pnlSMS, f.Picture1(2), f.pnlKakuninn}
                   For i As Short = 5 To 1 Step -1
                       f.TabStrip1.Tabs(i).Selected = True
                       Assert.Equal(i, f.TabStrip1.SelectedItem.Index)
                       Assert.Equal(0, f.Controls.GetChildIndex(panels(i - 1)))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub TypingAPhoneNumberKeepsOnlyTheDigitsInTheSettings()
        Ui.Run(Sub()
                   Ui.NewSettings()
                   ' The hyphen is dropped both in the settings and in the text box itself.
                   Ui.MainForm.txtTelNum(1).Text = "03-1234"
                   Assert.Equal("031234", udtWL21HWNowCfg.strTelNumb(1))
                   Assert.Equal("031234", Ui.MainForm.txtTelNum(1).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartKeepsALongLogReadsCodesWithAnEmptyValueAndDatesFiles()
        Ui.Run(Sub()
                   Dim log = IO.Path.Combine(WL21HW.My.MyProject.Application.Info.DirectoryPath, "SYSTEM.LOG")
                   ' A 40000-line log must raise no message, and every line must be counted into
                   ' G_intLogMsgCnt with the file left unchanged.
                   Dim lines = Enumerable.Range(1, 40000).Select(Function(i) "line " & i).ToArray()
                   File.WriteAllLines(log, lines)
                   Ui.Messages.Clear()
                   Try
                       ClearSysLogFile()
                       Assert.Empty(Ui.Messages)
                       Assert.Equal(40000, G_intLogMsgCnt)
                       Assert.Equal(lines, File.ReadAllLines(log))
                   Finally
                       File.Delete(log)
                       G_intLogMsgCnt = 0
                   End Try

                   ' Code 21 has an empty value and must not stop the reading. Code 22's quoted
                   ' value gives an entry % whose object is 22.
                   File.WriteAllText(GetCfgFileName(), "[フリーメッセージコード]" & vbLf & "21=" & vbLf & "22=""AB$%""" & vbLf)
                   Try
                       ReadTransCodes()
                       Assert.Equal("22", G_slstFreeMes.GetObject_Renamed(G_slstFreeMes.IndexOf("%")))
                   Finally
                       ' Deleting the file and reading again puts the codes back to their state
                       ' without it, for later tests.
                       File.Delete(GetCfgFileName())
                       ReadTransCodes()
                   End Try

                   ' FileExists, which finds the transfer pictures, rests on FileAge: DOS date over DOS time.
                   Dim stamp = IO.Path.GetTempFileName()
                   File.SetLastWriteTime(stamp, New Date(2026, 12, 15, 9, 7, 4))
                   ' The DOS date sits in the high 16 bits and the DOS time in the low 16. The
                   ' date is year minus 1980 shifted by 9, month by 5, then day. The time is hour
                   ' shifted by 11, minute by 5, then seconds halved, so the 4 seconds set become
                   ' 2.
                   Assert.Equal(((2026 - 1980) << 9 Or 12 << 5 Or 15) << 16 Or (9 << 11 Or 7 << 5 Or 2), FileAge(stamp))
                   File.Delete(stamp)
               End Sub)
    End Sub

    <Fact>
    Public Sub CommandDialogsKeepAnEditOnlyWhenOKIsPressed()
        Ui.Run(Sub()
                   ' The global lists are swapped for small test lists and restored in Finally.
                   Dim answers = G_slstAnswerList, centers = G_slstCenterList
                   Dim first As Short = 0
                   Try
                       G_slstAnswerList = New CStringList
                       G_slstAnswerList.AddObject("ユーザー設定", "0312")
                       G_slstAnswerList.AddObject("センター", "0120D8")
                       Dim answer As New frmEditAnswer
                       answer.Init(first)
                       answer.Show()
                       ' Setting Modified along with the text makes the change count as an edit,
                       ' and the list takes it at once.
                       answer.txtCmd.Text = "0399"
                       answer.txtCmd.Modified = True
                       Assert.Equal("0399", G_slstAnswerList.GetObject_Renamed(0))
                       ' Cancel puts back 0312, the value the entry had when the dialog opened.
                       answer.cmdCancel.PerformClick()
                       Assert.False(answer.Result)
                       Assert.Equal("0312", G_slstAnswerList.GetObject_Renamed(0))

                       G_slstCenterList = New CStringList
                       G_slstCenterList.AddObject("ユーザー設定", "")
                       G_slstCenterList.AddObject("センター", "0312345678D8")
                       ' OK with 9 chosen in frmOuter stores 9,,0312345678D8. Cancel with 0 chosen
                       ' then restores that same value, so the list is equal after both passes.
                       For Each ok In {True, False}
                           Dim center As New frmEditCenter
                           center.Init(first)
                           center.Show()
                           Ui.DialogAnswer = Sub(f) DirectCast(f, frmOuter).cmdNum(If(ok, 9S, 0S)).PerformClick()
                           center.cmdOuter.PerformClick()
                           If ok Then center.cmdOK.PerformClick() Else center.cmdCancel.PerformClick()
                           Assert.Equal(ok, center.Result)
                           Assert.Equal("9,,0312345678D8", CStr(G_slstCenterList.GetObject_Renamed(1)))
                       Next
                   Finally
                       G_slstAnswerList = answers
                       G_slstCenterList = centers
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub VersionDialogShowsTheVersion()
        Ui.Run(Sub()
                   Dim about As New frmAbout()
                   about.Show()
                   ' The caption is APPLICATION_TITLE and the label shows G_OEM_VER.
                   Assert.Equal(APPLICATION_TITLE, about.Text)
                   Assert.Equal(G_OEM_VER, about.lblVersion.Text)
                   about.Close()
               End Sub)
    End Sub
End Class
