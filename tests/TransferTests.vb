''' <summary>
''' 設定内容の転送 and 本体から設定を読み込む through the transfer form, against the device
''' stand-in that tests/run.sh starts on WL21_PORT with its memory in WL21_DEVICE_MEMORY.
''' </summary>
Public Class TransferTests

    ''' <summary>
    ''' The port name and the device memory file path are read from the environment when the class
    ''' is built; each is Nothing when its variable is unset.
    ''' </summary>
    Private ReadOnly port As String = Environment.GetEnvironmentVariable("WL21_PORT")
    Private ReadOnly memory As String = Environment.GetEnvironmentVariable("WL21_DEVICE_MEMORY")

    <Fact>
    Public Sub WritingThenReadingBackIntoAResetFormRestoresTheSettings()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm
                   Ui.NewSettings()
                   useComName = port
                   ' Phone 1, input flag chkIN1_1, time nudIN3 (stored as lngChatTime(3)), type
                   ' chkInAB2 (stored as intSettenType(2)) and message 1 are changed, and the
                   ' read-back checks expect these same fields.
                   f.txtTelNum(1).Text = "0312345678"
                   Ui.Click(f.chkIN1_1)
                   f.nudIN3.Value = 1500
                   Ui.Click(f.chkInAB2)
                   f.txtMessage(1).Text = "テスト警報"
                   f.mnuSendData.PerformClick()
                   ' The memory file exists only once the device has been written; the collected
                   ' messages are joined into the failure text.
                   Assert.True(File.Exists(memory), String.Join("|", Ui.Messages))
                   Assert.True(f.Visible)
                   ' The diagnostics window shows the frame sent: code, count, memory, texts, no CR.
                   Assert.Matches("^C1[AD]AB" & File.ReadAllLines(memory)(0) & "[0-9A-F,]+\z", WL21HW.My.MyProject.Forms.frmDontShow.txtSendValue.Text)

                   ' Resetting first, and checking that phone 1 is empty, proves the later values
                   ' came from the device rather than from earlier form state.
                   Ui.NewSettings()
                   Assert.Equal("", udtWL21HWNowCfg.strTelNumb(1))
                   f.mnuReadTransFile.PerformClick()
                   Assert.Equal("0312345678", udtWL21HWNowCfg.strTelNumb(1))
                   Assert.Equal("0312345678", f.txtTelNum(1).Text)
                   Assert.True(udtWL21HWNowCfg.blnIN1(1))
                   Assert.Equal(1500, udtWL21HWNowCfg.lngChatTime(3))
                   Assert.Equal(1S, udtWL21HWNowCfg.intSettenType(2))
                   Assert.Equal("テスト警報", udtWL21HWNowCfg.strSettenInputMsg(1))
                   ' The read also fills the version and identity globals from the device's
                   ' answers.
                   Assert.Equal({"103", "1.0.0", "SN0000001", "09000000000"}, {wl21Ver, um01Ver, um01Ser, simTel})
                   Assert.Equal("1.03", G_strTipVersion)
                   Assert.True(f.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadingFromADeviceNeverWrittenLeavesTheSettingsAsTheyWere()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm
                   Ui.NewSettings()
                   ' Deleting the memory file gives a device that was never written.
                   File.Delete(memory)
                   useComName = port
                   ' Phone 2 is set before the failed read and must survive it, so the failed read
                   ' changes no setting.
                   f.txtTelNum(2).Text = "0999"
                   f.mnuReadTransFile.PerformClick()
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("読み込みできませんでした"))
                   Assert.Equal("0999", udtWL21HWNowCfg.strTelNumb(2))
                   Assert.True(f.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ATransferWithNoPortChosenSaysSoAndOpensNoPort()
        Ui.Run(Sub()
                   Ui.NewSettings()
                   ' An empty useComName counts as no port chosen, so G_NOCOMNO_MESS must be
                   ' shown.
                   useComName = ""
                   Ui.MainForm.mnuReadTransFile.PerformClick()
                   Assert.Contains(Ui.Messages, Function(m) m.Contains(G_NOCOMNO_MESS))
               End Sub)
    End Sub

    <Fact>
    Public Sub SendingWithNoPhoneNumberOpensNoTransfer()
        Ui.Run(Sub()
                   ' After the reset no phone number is set, so sending stops at that check with a
                   ' message, and no frmSendData21w is left visible.
                   Ui.NewSettings()
                   Ui.MainForm.mnuSendData.PerformClick()
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("通報先の電話番号が設定されていません"))
                   Assert.False(Application.OpenForms.OfType(Of frmSendData21w).Any(Function(x) x.Visible))
               End Sub)
    End Sub

    <Fact>
    Public Sub PortSettingSavesTheChosenPortAndNotThePrompt()
        Ui.Run(Sub()
                   Dim comTxt = IO.Path.Combine(WL21HW.My.MyProject.Application.Info.DirectoryPath, "COM.txt")
                   ' With COM.txt absent, Load leaves useComName as it was. OK on the prompt entry
                   ' then keeps unchanged and writes an empty COM.txt.
                   File.Delete(comTxt)
                   useComName = "unchanged"
                   Ui.DialogAnswer = Sub(d) DirectCast(d, frmSelCommPort).cmdOk.PerformClick()
                   Ui.MainForm.mnuSelPort.PerformClick()
                   Assert.Equal("unchanged", useComName)
                   Assert.Equal("", File.ReadAllText(comTxt))
                   ' No entry chosen (-1, as after a typed name that is not listed) counts as the prompt.
                   Dim thrown As Exception = Nothing
                   ' Any exception from OK is caught inside the callback and the dialog is closed,
                   ' so a failure shows up as thrown rather than as a dialog left open.
                   Ui.DialogAnswer = Sub(d)
                                         Dim p = DirectCast(d, frmSelCommPort)
                                         p.cmbPortName.SelectedIndex = -1
                                         Try
                                             p.cmdOk.PerformClick()
                                         Catch ex As Exception
                                             thrown = ex
                                             p.Close()
                                         End Try
                                     End Sub
                   Ui.MainForm.mnuSelPort.PerformClick()
                   Assert.Null(thrown)
                   ' The dialog's Load took useComName from the empty COM.txt.
                   Assert.Equal("", useComName)
                   Assert.Equal("", File.ReadAllText(comTxt))

                   Dim listed As New List(Of Object)
                   ' The listed items are captured to prove the port from WL21_PORT is offered;
                   ' choosing it saves it in both useComName and COM.txt.
                   Ui.DialogAnswer = Sub(d)
                                         Dim p = DirectCast(d, frmSelCommPort)
                                         listed.AddRange(p.cmbPortName.Items.Cast(Of Object))
                                         p.cmbPortName.SelectedItem = port
                                         p.cmdOk.PerformClick()
                                     End Sub
                   Ui.MainForm.mnuSelPort.PerformClick()
                   Assert.Contains(port, listed)
                   Assert.Equal(port, useComName)
                   Assert.Equal(port, File.ReadAllText(comTxt))
               End Sub)
    End Sub

    <Fact>
    Public Sub MemoryImageRoundTripKeepsAFullSettingsSet()
        Dim cfg As New WL21HW_CFG
        cfg.Initialize()
        ' Starting from defaults gives the fields not set below known values in both the original
        ' and the read-back.
        ResetWL21HWCfg(cfg)
        cfg.intOnseiEnd = 1 : cfg.intJidouTyakusin = 1 : cfg.blnOneOffCall = True
        cfg.intSiteibi = 15 : cfg.intSiteiji = 9 : cfg.lngPowerCutTime = 3000
        ' Types alternate 1, 0, 1 and so on, and times step by 250 from 250 to 2000.
        For i = 1 To 8
            cfg.intSettenType(i) = i Mod 2
            cfg.lngChatTime(i) = i * 250
        Next
        For i = 1 To 6
            cfg.strTelNumb(i) = "0312" & i
            cfg.strTelNumbSMS(i) = "090" & i & "1234567"
            cfg.strAuthNumb(i) = CStr(i * 7)
            ' Each flag array is True at a different index, so a swapped or shifted index would be
            ' caught.
            cfg.blnIN1(i) = i = 1 : cfg.blnIN8(i) = i = 6 : cfg.blnZenkaijo(i) = i = 2 : cfg.blnTeihuku(i) = i = 3
            cfg.blnINSMS1(i) = i = 4 : cfg.blnINSMS8(i) = i = 5 : cfg.blnTeikiSMS(i) = i = 6 : cfg.blnTeihukuSMS(i) = i = 1
        Next
        WL21HWCfgCopy(cfg, udtWL21HWNowCfg)
        ' IntSettoEEP builds the write image in tmpEEPWD, and byte 0 must hold G_EEP_MAX_NUM.
        IntSettoEEP()
        Assert.Equal(CByte(G_EEP_MAX_NUM), tmpEEPWD(0))
        ' Copying from index 1 drops that leading byte and gives tmpEEPRD the layout EEPtoIntSet
        ' decodes.
        Array.Copy(tmpEEPWD, 1, tmpEEPRD, 0, G_EEP_MAX_NUM)
        ' Resetting before decoding means every checked value came from the image.
        ResetWL21HWCfg(udtWL21HWNowCfg)
        EEPtoIntSet()
        Dim n = udtWL21HWNowCfg
        Assert.Equal({1S, 1S, 15S, 9S}, {n.intOnseiEnd, n.intJidouTyakusin, n.intSiteibi, n.intSiteiji})
        Assert.True(n.blnOneOffCall)
        Assert.Equal(3000, n.lngPowerCutTime)
        Assert.Equal(cfg.intSettenType, n.intSettenType)
        ' Element 0 is skipped because only indices 1 and up were set.
        Assert.Equal(cfg.lngChatTime.Skip(1), n.lngChatTime.Skip(1))
        For Each pair In {({cfg.strTelNumb, n.strTelNumb}), ({cfg.strTelNumbSMS, n.strTelNumbSMS}), ({cfg.strAuthNumb, n.strAuthNumb})}
            Assert.Equal(pair(0).Skip(1), pair(1).Skip(1))
        Next
        For Each pair In {({cfg.blnIN1, n.blnIN1}), ({cfg.blnIN8, n.blnIN8}), ({cfg.blnZenkaijo, n.blnZenkaijo}), ({cfg.blnTeihuku, n.blnTeihuku}),
                          ({cfg.blnINSMS1, n.blnINSMS1}), ({cfg.blnINSMS8, n.blnINSMS8}), ({cfg.blnTeikiSMS, n.blnTeikiSMS}), ({cfg.blnTeihukuSMS, n.blnTeihukuSMS})}
            Assert.Equal(pair(0).Skip(1), pair(1).Skip(1))
        Next
        ' Values 0, 2 and 3 each go through a separate encode and decode, which together with the
        ' 1 above covers all four intJidouTyakusin values.
        For Each mode As Short In {0, 2, 3}
            udtWL21HWNowCfg.intJidouTyakusin = mode
            IntSettoEEP()
            Array.Copy(tmpEEPWD, 1, tmpEEPRD, 0, G_EEP_MAX_NUM)
            EEPtoIntSet()
            Assert.Equal(mode, udtWL21HWNowCfg.intJidouTyakusin)
        Next
    End Sub

    <Fact>
    Public Sub EepromImageKeepsTheAuthenticationNumbersAndFourTimes()
        ResetWL21HWCfg(udtWL21HWNowCfg)
        ' Authentication numbers of 10 and 4 digits test different lengths, and times 1000 to 8000
        ' plus a power-cut time of 9000 go into the image.
        udtWL21HWNowCfg.strAuthNumb(1) = "0312345678" : udtWL21HWNowCfg.strAuthNumb(2) = "0456"
        For i = 1 To 8 : udtWL21HWNowCfg.lngChatTime(i) = i * 1000 : Next
        udtWL21HWNowCfg.lngPowerCutTime = 9000
        ' image has WL21HW_24LCXX_MAXSIZE + 1 bytes, because VB array bounds are inclusive.
        Dim image(WL21HW_24LCXX_MAXSIZE) As Byte
        MakeEEPROMData(image)
        ResetWL21HWCfg(udtWL21HWNowCfg)
        ' SetEEPROMData returns 0S when it accepts the image. The 200s checked below are the
        ' values ResetWL21HWCfg left.
        Assert.Equal(0S, SetEEPROMData(image))
        Assert.Equal({"0312345678", "0456", ""}, udtWL21HWNowCfg.strAuthNumb.Skip(1).Take(3))
        ' The image holds times 1 to 4 before the power-cut time; 5 to 8 stay as they were.
        Assert.Equal({1000, 2000, 3000, 4000, 200, 200, 200, 200}, udtWL21HWNowCfg.lngChatTime.Skip(1))
        Assert.Equal(9000, udtWL21HWNowCfg.lngPowerCutTime)
    End Sub

    <Fact>
    Public Sub HexPairsAndPackedPhoneNumbersConvertBothWays()
        Dim u, l, b As Byte
        ' toAscii2 splits a byte into the character codes of its two upper-case hex digits, so
        ' &H3C gives 3 and C, and toHex2 joins them back and returns True.
        toAscii2(&H3C, u, l)
        Assert.Equal({AscW("3"c), AscW("C"c)}, {CInt(u), CInt(l)})
        Assert.True(toHex2(u, l, b))
        Assert.Equal(&H3C, CInt(b))
        toAscii2(&HA0, u, l)
        Assert.Equal("A0", ChrW(u) & ChrW(l))
        ' &HFF is not the code of a hex digit, so toHex2 returns False.
        Assert.False(toHex2(&HFF, AscW("0"c), b))

        Dim packed(6) As Byte
        ' TeltoB packs two digits per byte, high nibble first, with F as filler, so 09012 gives 09
        ' 01 2F followed by FF bytes.
        TeltoB(packed, "09012")
        Assert.Equal(New Byte() {&H9, &H1, &H2F, &HFF, &HFF, &HFF, &HFF}, packed)
        Assert.Equal("09012", bToTel(packed))
        ' Seven bytes hold 14 digits, so a 16-digit number keeps only its first 14.
        TeltoB(packed, "0123456789012345")
        Assert.Equal("01234567890123", bToTel(packed))
        ' An empty number packs and reads back as an empty string.
        TeltoB(packed, "")
        Assert.Equal("", bToTel(packed))
    End Sub
End Class
