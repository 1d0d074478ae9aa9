Imports System.Reflection

''' <summary>The ﾌｧｲﾙ menu's jobs: save, open, overwrite with backup, and the history.</summary>
Public Class FileTests

    ''' <summary>
    ''' Builds a per-test INI path in the temp folder and deletes any file already there, so each
    ''' test starts without it; File.Delete does nothing when the file is absent.
    ''' </summary>
    Private Shared Function TempIni(ByVal name As String) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "wl21hw-" & name & ".INI")
        File.Delete(path)
        Return path
    End Function

    ''' <summary>
    ''' Invokes a private instance method of frmWL21HW on Ui.MainForm by reflection, with args as
    ''' its parameter list; GetMethod by name alone needs the method to have no overloads, or it
    ''' throws AmbiguousMatchException.
    ''' </summary>
    Private Shared Sub CallForm(ByVal name As String, ParamArray args As Object())
        GetType(frmWL21HW).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ui.MainForm, args)
    End Sub

    ''' <summary>
    ''' Reads the form's private M_slstFileHistory field by reflection, so the history's order can
    ''' be checked directly.
    ''' </summary>
    Private Shared Function History() As CStringList
        Return DirectCast(GetType(frmWL21HW).GetField("M_slstFileHistory", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Ui.MainForm), CStringList)
    End Function

    <Fact>
    Public Sub SaveThenOpenRestoresAFullSettingsSet()
        Ui.Run(Sub()
                   Ui.NewSettings()
                   With udtWL21HWNowCfg
                       ' Values in the phone, SMS, authentication, input flag, time, text and
                       ' schedule fields are all moved off their defaults, so any field the file
                       ' drops shows up after the read.
                       .strTelNumb(3) = "0451234567" : .strTelNumbSMS(6) = "09011112222" : .strAuthNumb(2) = "0120"
                       .blnIN4(3) = True : .blnINSMS7(6) = True : .blnTeikiSMS(6) = True : .blnZenkaijo(3) = True
                       .intSettenType(8) = 1 : .lngChatTime(5) = 2500 : .lngPowerCutTime = 10000
                       .strSyozaiti = "東京都千代田区" : .strKeihouOnHd = "警報" : .strSettenInputMsg(10) = "定期連絡"
                       .intSiteibi = 28 : .intSiteiji = 23 : .intOnseiEnd = 1 : .intJidouTyakusin = 0 : .blnOneOffCall = True
                   End With
                   Dim path = TempIni("roundtrip")
                   Assert.Equal(0S, SaveConfigFile(path, False, 0))
                   Dim saved As WL21HW_CFG
                   ' The fresh structure gets Initialize before WL21HWCfgCopy fills it with the
                   ' settings as saved.
                   saved.Initialize()
                   WL21HWCfgCopy(udtWL21HWNowCfg, saved)

                   Ui.NewSettings()
                   Assert.Equal(0S, ReadConfigFile(path, 0))
                   ' Messages 11 and 12 are not saved (SaveConfigFile writes 1 to 10).
                   saved.strSettenInputMsg(11) = udtWL21HWNowCfg.strSettenInputMsg(11)
                   saved.strSettenInputMsg(12) = udtWL21HWNowCfg.strSettenInputMsg(12)
                   ' UpdateWlCfg compares the current settings with udtWL21HWOldCfg. Copying the
                   ' expected set there and then getting False checks every field in one step.
                   WL21HWCfgCopy(saved, udtWL21HWOldCfg)
                   Assert.False(UpdateWlCfg())
                   Assert.Equal("東京都千代田区", udtWL21HWNowCfg.strSyozaiti)
                   Assert.Equal(2500, udtWL21HWNowCfg.lngChatTime(5))
                   Assert.True(udtWL21HWNowCfg.blnINSMS7(6))
               End Sub)
    End Sub

    <Fact>
    Public Sub OverwriteSaveLeavesTheOldContentInBackupIni()
        Ui.Run(Sub()
                   Ui.NewSettings()
                   Dim path = TempIni("overwrite")
                   udtWL21HWNowCfg.strSyozaiti = "旧住所"
                   Assert.Equal(0S, SaveConfigFile(path, False, 0))
                   ' before holds the file as first saved, which the overwrite must leave in
                   ' backup.ini in the application folder.
                   Dim before = File.ReadAllText(path)
                   ' The overwrite menu writes to G_strEditFileName, so it is pointed at the file
                   ' just saved, and the changed address makes the new content differ.
                   G_strEditFileName = path
                   udtWL21HWNowCfg.strSyozaiti = "新住所"
                   Ui.MainForm.mnuOverwriteFile.PerformClick()
                   Assert.Equal(before, File.ReadAllText(IO.Path.Combine(WL21HW.My.MyProject.Application.Info.DirectoryPath, "backup.ini")))
                   Assert.Contains("所在地情報=新住所", File.ReadAllText(path))
                   ' After the overwrite the settings count as saved.
                   Assert.False(UpdateWlCfg())
               End Sub)
    End Sub

    Private Shared Function SaveQuestions() As Integer
        ' Counts the entries of Ui.Messages that hold 設定内容の変更があります, the question asked when
        ' settings differ from the last save.
        Return Ui.Messages.Where(Function(m) m.Contains("設定内容の変更があります")).Count()
    End Function

    <Fact>
    Public Sub NewWithUnsavedChangesAsksAndCancelKeepsThemWhileNoResetsEveryField()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm
                   Ui.NewSettings()
                   ' Three edits made through the controls (text box, check box, message) make the
                   ' settings differ from the saved ones.
                   f.txtTelNum(1).Text = "0312345678"
                   Ui.Click(f.chkIN1_1)
                   f.txtMessage(1).Text = "テスト警報"
                   ' Cancel on the save question must leave the edits in place, so the typed phone
                   ' number is still in the settings.
                   Ui.MessageAnswer = DialogResult.Cancel
                   f.mnuNewConfigFile.PerformClick()
                   Assert.Equal(1, SaveQuestions())
                   Assert.Equal("0312345678", udtWL21HWNowCfg.strTelNumb(1))

                   ' No discards the edits, and the new-file action then resets the settings,
                   ' asking a second time.
                   Ui.MessageAnswer = DialogResult.No
                   f.mnuNewConfigFile.PerformClick()
                   Assert.Equal(2, SaveQuestions())
                   ' Expected defaults come from ResetWL21HWCfg and are copied into the old set,
                   ' so UpdateWlCfg returning False proves every field is back at its default.
                   Dim defaults As WL21HW_CFG
                   defaults.Initialize()
                   ResetWL21HWCfg(defaults)
                   ' Messages 11 and 12 have no default (ResetWL21HWCfg sets 1 to 10).
                   defaults.strSettenInputMsg(11) = udtWL21HWNowCfg.strSettenInputMsg(11)
                   defaults.strSettenInputMsg(12) = udtWL21HWNowCfg.strSettenInputMsg(12)
                   WL21HWCfgCopy(defaults, udtWL21HWOldCfg)
                   Assert.False(UpdateWlCfg())
                   ' The controls show the defaults too: an empty phone, the message 入力１ and a
                   ' cleared check box.
                   Assert.Equal({"", "入力１", False}, {f.txtTelNum(1).Text, f.txtMessage(1).Text, f.chkIN1_1.Checked})
               End Sub)
    End Sub

    <Fact>
    Public Sub EndWithUnsavedChangesAsksOnceAndNoClosesAndKeepsTheHistory()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm
                   Ui.NewSettings()
                   ' The settings file is deleted first, so the FILE0 entry found afterwards can
                   ' only come from the history written at exit.
                   Dim cfg = GetIniFileName()
                   File.Delete(cfg)
                   CallForm("AddFileHistory", "last.INI")
                   f.txtTelNum(1).Text = "0312345678"
                   ' Cancel on the save question keeps the form open.
                   Ui.MessageAnswer = DialogResult.Cancel
                   f.mnuEndOfApp.PerformClick()
                   Assert.Equal(1, SaveQuestions())
                   Assert.True(f.Visible)

                   ' Clearing the messages makes the second count cover the No answer alone, which
                   ' shows the question is asked once per exit.
                   Ui.Messages.Clear()
                   Ui.MessageAnswer = DialogResult.No
                   f.mnuEndOfApp.PerformClick()
                   Assert.Equal(1, SaveQuestions())
                   ' No closes and disposes the form, and the history is still written to the
                   ' settings file on the way out.
                   Assert.True(f.IsDisposed)
                   Assert.Contains("FILE0=last.INI", File.ReadAllText(cfg))

                   ' The next tests go on with a main form, as after a new start.
                   G_blnEndOfApp = False
                   Ui.MainForm.Show()
               End Sub)
    End Sub

    <Fact>
    Public Sub HistoryKeepsTenFilesMostRecentFirstWithoutDuplicatesAndSurvivesARestart()
        Ui.Run(Sub()
                   ' Twelve adds and then a repeat of file5. The list keeps ten, newest first, so
                   ' file1 and file2 drop off, and file5 moves to the top instead of appearing
                   ' twice, leaving file4 and file3 at the end.
                   For i = 1 To 12
                       CallForm("AddFileHistory", "file" & i & ".INI")
                   Next
                   CallForm("AddFileHistory", "file5.INI")
                   Dim names As New List(Of String)
                   For i = 0 To History.Count - 1
                       names.Add(History(i))
                   Next
                   Assert.Equal({"file5.INI", "file12.INI", "file11.INI", "file10.INI", "file9.INI", "file8.INI", "file7.INI", "file6.INI", "file4.INI", "file3.INI"}, names.ToArray())
                   ' A history section with no entries yet takes them, with no second section.
                   File.WriteAllText(GetIniFileName(), "[履歴]" & vbLf)
                   CallForm("WriteFileHistory")
                   ' Assert.Single with a value requires exactly one line equal to the section
                   ' header.
                   Assert.Single(File.ReadAllLines(GetIniFileName()), "[履歴]")
                   ' other.INI is added only in memory. ReadFileHistory then replaces the list
                   ' from the file, so the ten written entries come back with file5 first and
                   ' file3 last.
                   CallForm("AddFileHistory", "other.INI")
                   CallForm("ReadFileHistory")
                   Assert.Equal(10, History.Count)
                   Assert.Equal("file5.INI", History(0))
                   Assert.Equal("file3.INI", History(9))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAHistoryEntryOpensThatFile()
        Ui.Run(Sub()
                   Ui.NewSettings()
                   Dim first = TempIni("first")
                   Dim second = TempIni("second")
                   ' The two files differ only in phone number 1, so the value shown after opening
                   ' tells which file was read.
                   udtWL21HWNowCfg.strTelNumb(1) = "0111"
                   SaveConfigFile(first, False, 0)
                   udtWL21HWNowCfg.strTelNumb(1) = "0222"
                   SaveConfigFile(second, False, 0)
                   CallForm("AddFileHistory", first)
                   CallForm("AddFileHistory", second)
                   ' Once the menu is rebuilt from the history [second, first], mnuFileRef(1)
                   ' opens first, the older entry.
                   CallForm("UpdateFileHistoryMenu")
                   Ui.NewSettings()
                   Ui.MainForm.mnuFileRef(1).PerformClick()
                   Assert.Equal(first, G_strEditFileName)
                   Assert.Equal("0111", Ui.MainForm.txtTelNum(1).Text)
                   Assert.StartsWith(first, Ui.MainForm.Text)
                   ' Opening a file moves it to the top of the history, so the two entries swap
                   ' places.
                   Assert.Equal(first, History(0))
                   Assert.Equal(second, History(1))
               End Sub)
    End Sub
End Class
