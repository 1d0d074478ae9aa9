Public Class MainFormTests

    <Fact>
    Public Sub LoadsWithFiveTabsAndEachTabBringsItsPanelToTheFront()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm
                   Ui.NewSettings()
                   Assert.StartsWith("非常通報装置 WhiteLock21HWの設定", f.Text)
                   Assert.Equal(5, f.TabStrip1.TabPages.Count)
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
                   Ui.MainForm.txtTelNum(1).Text = "03-1234"
                   Assert.Equal("031234", udtWL21HWNowCfg.strTelNumb(1))
                   Assert.Equal("031234", Ui.MainForm.txtTelNum(1).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub VersionDialogShowsTheVersion()
        Ui.Run(Sub()
                   Dim about As New frmAbout()
                   about.Show()
                   Assert.Equal(APPLICATION_TITLE, about.Text)
                   Assert.Equal(G_OEM_VER, about.lblVersion.Text)
                   about.Close()
               End Sub)
    End Sub
End Class
