Partial Class frmWL21HW
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart4()
        Me.GroupBox4.Location = New System.Drawing.Point(235, 99)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(179, 46)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "SMS個別解除呼び出し"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdbTuuhouAll)
        Me.GroupBox3.Controls.Add(Me.rdbTuujouKobetu)
        Me.GroupBox3.Location = New System.Drawing.Point(432, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(268, 58)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "音声通報を終了する条件"
        '
        'rdbTuuhouAll
        '
        Me.rdbTuuhouAll.AutoSize = True
        Me.rdbTuuhouAll.Location = New System.Drawing.Point(10, 16)
        Me.rdbTuuhouAll.Name = "rdbTuuhouAll"
        Me.rdbTuuhouAll.Size = New System.Drawing.Size(203, 16)
        Me.rdbTuuhouAll.TabIndex = 1
        Me.rdbTuuhouAll.TabStop = True
        Me.rdbTuuhouAll.Text = "すべての通報先に通報したら終了"
        Me.rdbTuuhouAll.UseVisualStyleBackColor = True
        '
        'rdbTuujouKobetu
        '
        Me.rdbTuujouKobetu.AutoSize = True
        Me.rdbTuujouKobetu.Location = New System.Drawing.Point(10, 34)
        Me.rdbTuujouKobetu.Name = "rdbTuujouKobetu"
        Me.rdbTuujouKobetu.Size = New System.Drawing.Size(233, 16)
        Me.rdbTuujouKobetu.TabIndex = 0
        Me.rdbTuujouKobetu.TabStop = True
        Me.rdbTuujouKobetu.Text = "通報先の何処か1カ所に通報したら終了"
        Me.rdbTuujouKobetu.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbTeikiTime)
        Me.GroupBox2.Controls.Add(Me.cmbTeikiDay)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(235, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(179, 80)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SMS定期通報"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "毎日の正時"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "毎月の指定日"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.nudITeiFuku)
        Me.GroupBox1.Controls.Add(Me.nudIN8)
        Me.GroupBox1.Controls.Add(Me.nudIN7)
        Me.GroupBox1.Controls.Add(Me.nudIN6)
        Me.GroupBox1.Controls.Add(Me.nudIN5)
        Me.GroupBox1.Controls.Add(Me.nudIN4)
        Me.GroupBox1.Controls.Add(Me.nudIN3)
        Me.GroupBox1.Controls.Add(Me.nudIN2)
        Me.GroupBox1.Controls.Add(Me.nudIN1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(205, 356)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "警報入力の遅延時間(mS)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 322)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "停電・復電"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 286)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 12)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "入力8"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 250)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 12)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "入力7"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 214)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "入力6"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 178)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "入力5"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 12)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "入力4"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "入力3"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "入力2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "入力1"
        '
        'pnlKakuninn
        '
        Me.pnlKakuninn.Controls.Add(Me.lblInfoInfo)
        Me.pnlKakuninn.Controls.Add(Me.GroupBox8)
        Me.pnlKakuninn.Location = New System.Drawing.Point(8, 119)
        Me.pnlKakuninn.Name = "pnlKakuninn"
        Me.pnlKakuninn.Size = New System.Drawing.Size(777, 401)
        Me.pnlKakuninn.TabIndex = 105
        '
        'lblInfoInfo
        '
        Me.lblInfoInfo.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfoInfo.ForeColor = System.Drawing.Color.Blue
        Me.lblInfoInfo.Location = New System.Drawing.Point(19, 14)
        Me.lblInfoInfo.Name = "lblInfoInfo"
        Me.lblInfoInfo.Size = New System.Drawing.Size(737, 52)
        Me.lblInfoInfo.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblWL21Ver)
        Me.GroupBox8.Controls.Add(Me.lblUM01Ver)
        Me.GroupBox8.Controls.Add(Me.lblUM01Ser)
        Me.GroupBox8.Controls.Add(Me.lblSimTel)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 71)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(399, 123)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "装置情報"
        '
        'lblWL21Ver
        '
        Me.lblWL21Ver.AutoSize = True
        Me.lblWL21Ver.Location = New System.Drawing.Point(9, 89)
        Me.lblWL21Ver.Name = "lblWL21Ver"
        Me.lblWL21Ver.Size = New System.Drawing.Size(197, 12)
        Me.lblWL21Ver.TabIndex = 3
        Me.lblWL21Ver.Text = "通報装置のソフトウェアバージョン"
        '
        'lblUM01Ver
        '
        Me.lblUM01Ver.AutoSize = True
        Me.lblUM01Ver.Location = New System.Drawing.Point(9, 66)
        Me.lblUM01Ver.Name = "lblUM01Ver"
        Me.lblUM01Ver.Size = New System.Drawing.Size(245, 12)
        Me.lblUM01Ver.TabIndex = 2
        Me.lblUM01Ver.Text = "無線モジュールのファームウェアバージョン"
        '
        'lblUM01Ser
        '
        Me.lblUM01Ser.AutoSize = True
        Me.lblUM01Ser.Location = New System.Drawing.Point(9, 43)
        Me.lblUM01Ser.Name = "lblUM01Ser"
        Me.lblUM01Ser.Size = New System.Drawing.Size(149, 12)
        Me.lblUM01Ser.TabIndex = 1
        Me.lblUM01Ser.Text = "無線モジュールの製造番号"
        '
        'lblSimTel
        '
        Me.lblSimTel.AutoSize = True
        Me.lblSimTel.Location = New System.Drawing.Point(9, 20)
        Me.lblSimTel.Name = "lblSimTel"
        Me.lblSimTel.Size = New System.Drawing.Size(107, 12)
        Me.lblSimTel.TabIndex = 0
        Me.lblSimTel.Text = "SIMｶｰﾄﾞの電話番号"
        '
        'pnlSMS
        '
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel6)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel4)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel3)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel2)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel1)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel5)
        Me.pnlSMS.Location = New System.Drawing.Point(3, 119)
        Me.pnlSMS.Name = "pnlSMS"
        Me.pnlSMS.Size = New System.Drawing.Size(789, 401)
        Me.pnlSMS.TabIndex = 106
        '
        'gpbSMSTel6
        '
        Me.gpbSMSTel6.Controls.Add(Me.chkTeihukuSMS_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkTeikiSMS_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS8_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS7_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS6_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS5_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS4_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS3_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS2_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS1_6)
        Me.gpbSMSTel6.Controls.Add(Me.txtTelNumSMS6)
        Me.gpbSMSTel6.Controls.Add(Me.lblTelNumSMS6)
        Me.gpbSMSTel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gpbSMSTel6.Location = New System.Drawing.Point(400, 272)
        Me.gpbSMSTel6.Name = "gpbSMSTel6"
        Me.gpbSMSTel6.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel6.TabIndex = 5
        Me.gpbSMSTel6.TabStop = False
        Me.gpbSMSTel6.Text = "通報先６"
        '
        'chkTeihukuSMS_6
        '
        Me.chkTeihukuSMS_6.AutoSize = True
        Me.chkTeihukuSMS_6.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_6.Name = "chkTeihukuSMS_6"
        Me.chkTeihukuSMS_6.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_6.TabIndex = 6
        Me.chkTeihukuSMS_6.Text = "停電復電"
        Me.chkTeihukuSMS_6.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_6
        '
        Me.chkTeikiSMS_6.AutoSize = True
        Me.chkTeikiSMS_6.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_6.Name = "chkTeikiSMS_6"
        Me.chkTeikiSMS_6.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_6.TabIndex = 6
        Me.chkTeikiSMS_6.Text = "定期通報"
        Me.chkTeikiSMS_6.UseVisualStyleBackColor = True
        '
        'chkINSMS8_6
        '
        Me.chkINSMS8_6.AutoSize = True
        Me.chkINSMS8_6.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_6.Name = "chkINSMS8_6"
        Me.chkINSMS8_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_6.TabIndex = 6
        Me.chkINSMS8_6.Text = "入力8"
        Me.chkINSMS8_6.UseVisualStyleBackColor = True
        '
        'chkINSMS7_6
        '
        Me.chkINSMS7_6.AutoSize = True
        Me.chkINSMS7_6.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_6.Name = "chkINSMS7_6"
        Me.chkINSMS7_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_6.TabIndex = 6
        Me.chkINSMS7_6.Text = "入力7"
        Me.chkINSMS7_6.UseVisualStyleBackColor = True
        '
        'chkINSMS6_6
        '
        Me.chkINSMS6_6.AutoSize = True
        Me.chkINSMS6_6.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_6.Name = "chkINSMS6_6"
        Me.chkINSMS6_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_6.TabIndex = 6
        Me.chkINSMS6_6.Text = "入力6"
        Me.chkINSMS6_6.UseVisualStyleBackColor = True
        '
        'chkINSMS5_6
        '
        Me.chkINSMS5_6.AutoSize = True
        Me.chkINSMS5_6.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_6.Name = "chkINSMS5_6"
        Me.chkINSMS5_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_6.TabIndex = 6
        Me.chkINSMS5_6.Text = "入力5"
        Me.chkINSMS5_6.UseVisualStyleBackColor = True
        '
        'chkINSMS4_6
        '
        Me.chkINSMS4_6.AutoSize = True
        Me.chkINSMS4_6.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_6.Name = "chkINSMS4_6"
        Me.chkINSMS4_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_6.TabIndex = 6
        Me.chkINSMS4_6.Text = "入力4"
        Me.chkINSMS4_6.UseVisualStyleBackColor = True
        '
        'chkINSMS3_6
        '
        Me.chkINSMS3_6.AutoSize = True
        Me.chkINSMS3_6.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_6.Name = "chkINSMS3_6"
        Me.chkINSMS3_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_6.TabIndex = 6
        Me.chkINSMS3_6.Text = "入力3"
        Me.chkINSMS3_6.UseVisualStyleBackColor = True
        '
        'chkINSMS2_6
        '
        Me.chkINSMS2_6.AutoSize = True
        Me.chkINSMS2_6.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_6.Name = "chkINSMS2_6"
        Me.chkINSMS2_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_6.TabIndex = 6
        Me.chkINSMS2_6.Text = "入力2"
        Me.chkINSMS2_6.UseVisualStyleBackColor = True
        '
        'chkINSMS1_6
        '
        Me.chkINSMS1_6.AutoSize = True
        Me.chkINSMS1_6.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_6.Name = "chkINSMS1_6"
        Me.chkINSMS1_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_6.TabIndex = 6
        Me.chkINSMS1_6.Text = "入力1"
        Me.chkINSMS1_6.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS6
        '
        Me.lblTelNumSMS6.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS6.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS6.Name = "lblTelNumSMS6"
        Me.lblTelNumSMS6.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS6.TabIndex = 0
        Me.lblTelNumSMS6.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel4
        '
        Me.gpbSMSTel4.Controls.Add(Me.chkTeihukuSMS_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkTeikiSMS_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS8_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS7_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS6_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS5_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS4_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS3_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS2_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS1_4)
        Me.gpbSMSTel4.Controls.Add(Me.txtTelNumSMS4)
        Me.gpbSMSTel4.Controls.Add(Me.lblTelNumSMS4)
        Me.gpbSMSTel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel4.Location = New System.Drawing.Point(400, 0)
        Me.gpbSMSTel4.Name = "gpbSMSTel4"
        Me.gpbSMSTel4.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel4.TabIndex = 3
        Me.gpbSMSTel4.TabStop = False
        Me.gpbSMSTel4.Text = "通報先４"
        '
        'chkTeihukuSMS_4
        '
        Me.chkTeihukuSMS_4.AutoSize = True
        Me.chkTeihukuSMS_4.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_4.Name = "chkTeihukuSMS_4"
        Me.chkTeihukuSMS_4.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_4.TabIndex = 4
        Me.chkTeihukuSMS_4.Text = "停電復電"
        Me.chkTeihukuSMS_4.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_4
        '
        Me.chkTeikiSMS_4.AutoSize = True
        Me.chkTeikiSMS_4.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_4.Name = "chkTeikiSMS_4"
        Me.chkTeikiSMS_4.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_4.TabIndex = 4
        Me.chkTeikiSMS_4.Text = "定期通報"
        Me.chkTeikiSMS_4.UseVisualStyleBackColor = True
        '
        'chkINSMS8_4
        '
        Me.chkINSMS8_4.AutoSize = True
        Me.chkINSMS8_4.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_4.Name = "chkINSMS8_4"
        Me.chkINSMS8_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_4.TabIndex = 4
        Me.chkINSMS8_4.Text = "入力8"
        Me.chkINSMS8_4.UseVisualStyleBackColor = True
        '
        'chkINSMS7_4
        '
        Me.chkINSMS7_4.AutoSize = True
        Me.chkINSMS7_4.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_4.Name = "chkINSMS7_4"
        Me.chkINSMS7_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_4.TabIndex = 4
        Me.chkINSMS7_4.Text = "入力7"
        Me.chkINSMS7_4.UseVisualStyleBackColor = True
        '
        'chkINSMS6_4
        '
        Me.chkINSMS6_4.AutoSize = True
        Me.chkINSMS6_4.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_4.Name = "chkINSMS6_4"
        Me.chkINSMS6_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_4.TabIndex = 4
        Me.chkINSMS6_4.Text = "入力6"
        Me.chkINSMS6_4.UseVisualStyleBackColor = True
        '
        'chkINSMS5_4
        '
        Me.chkINSMS5_4.AutoSize = True
        Me.chkINSMS5_4.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_4.Name = "chkINSMS5_4"
        Me.chkINSMS5_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_4.TabIndex = 4
        Me.chkINSMS5_4.Text = "入力5"
        Me.chkINSMS5_4.UseVisualStyleBackColor = True
        '
        'chkINSMS4_4
        '
        Me.chkINSMS4_4.AutoSize = True
        Me.chkINSMS4_4.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_4.Name = "chkINSMS4_4"
        Me.chkINSMS4_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_4.TabIndex = 4
        Me.chkINSMS4_4.Text = "入力4"
        Me.chkINSMS4_4.UseVisualStyleBackColor = True
        '
        'chkINSMS3_4
        '
        Me.chkINSMS3_4.AutoSize = True
        Me.chkINSMS3_4.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_4.Name = "chkINSMS3_4"
        Me.chkINSMS3_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_4.TabIndex = 4
        Me.chkINSMS3_4.Text = "入力3"
        Me.chkINSMS3_4.UseVisualStyleBackColor = True
        '
        'chkINSMS2_4
        '
        Me.chkINSMS2_4.AutoSize = True
        Me.chkINSMS2_4.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_4.Name = "chkINSMS2_4"
        Me.chkINSMS2_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_4.TabIndex = 4
        Me.chkINSMS2_4.Text = "入力2"
        Me.chkINSMS2_4.UseVisualStyleBackColor = True
        '
        'chkINSMS1_4
        '
        Me.chkINSMS1_4.AutoSize = True
        Me.chkINSMS1_4.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_4.Name = "chkINSMS1_4"
        Me.chkINSMS1_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_4.TabIndex = 4
        Me.chkINSMS1_4.Text = "入力1"
        Me.chkINSMS1_4.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS4
        '
        Me.lblTelNumSMS4.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS4.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS4.Name = "lblTelNumSMS4"
        Me.lblTelNumSMS4.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS4.TabIndex = 0
        Me.lblTelNumSMS4.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel3
        '
        Me.gpbSMSTel3.Controls.Add(Me.chkTeihukuSMS_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkTeikiSMS_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS8_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS7_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS6_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS5_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS4_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS3_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS2_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS1_3)
        Me.gpbSMSTel3.Controls.Add(Me.txtTelNumSMS3)
        Me.gpbSMSTel3.Controls.Add(Me.lblTelNumSMS3)
        Me.gpbSMSTel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel3.Location = New System.Drawing.Point(8, 272)
        Me.gpbSMSTel3.Name = "gpbSMSTel3"
        Me.gpbSMSTel3.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel3.TabIndex = 2
        Me.gpbSMSTel3.TabStop = False
        Me.gpbSMSTel3.Text = "通報先３"
        '
        'chkTeihukuSMS_3
        '
        Me.chkTeihukuSMS_3.AutoSize = True
        Me.chkTeihukuSMS_3.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_3.Name = "chkTeihukuSMS_3"
        Me.chkTeihukuSMS_3.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_3.TabIndex = 3
        Me.chkTeihukuSMS_3.Text = "停電復電"
        Me.chkTeihukuSMS_3.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_3
        '
        Me.chkTeikiSMS_3.AutoSize = True
        Me.chkTeikiSMS_3.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_3.Name = "chkTeikiSMS_3"
        Me.chkTeikiSMS_3.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_3.TabIndex = 3
        Me.chkTeikiSMS_3.Text = "定期通報"
        Me.chkTeikiSMS_3.UseVisualStyleBackColor = True
        '
        'chkINSMS8_3
        '
        Me.chkINSMS8_3.AutoSize = True
        Me.chkINSMS8_3.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_3.Name = "chkINSMS8_3"
        Me.chkINSMS8_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_3.TabIndex = 3
        Me.chkINSMS8_3.Text = "入力8"
        Me.chkINSMS8_3.UseVisualStyleBackColor = True
        '
        'chkINSMS7_3
        '
        Me.chkINSMS7_3.AutoSize = True
        Me.chkINSMS7_3.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_3.Name = "chkINSMS7_3"
        Me.chkINSMS7_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_3.TabIndex = 3
        Me.chkINSMS7_3.Text = "入力7"
        Me.chkINSMS7_3.UseVisualStyleBackColor = True
        '
        'chkINSMS6_3
        '
        Me.chkINSMS6_3.AutoSize = True
        Me.chkINSMS6_3.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_3.Name = "chkINSMS6_3"
        Me.chkINSMS6_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_3.TabIndex = 3
        Me.chkINSMS6_3.Text = "入力6"
        Me.chkINSMS6_3.UseVisualStyleBackColor = True
        '
        'chkINSMS5_3
        '
        Me.chkINSMS5_3.AutoSize = True
        Me.chkINSMS5_3.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_3.Name = "chkINSMS5_3"
        Me.chkINSMS5_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_3.TabIndex = 3
        Me.chkINSMS5_3.Text = "入力5"
        Me.chkINSMS5_3.UseVisualStyleBackColor = True
        '
        'chkINSMS4_3
        '
        Me.chkINSMS4_3.AutoSize = True
        Me.chkINSMS4_3.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_3.Name = "chkINSMS4_3"
        Me.chkINSMS4_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_3.TabIndex = 3
        Me.chkINSMS4_3.Text = "入力4"
        Me.chkINSMS4_3.UseVisualStyleBackColor = True
        '
        'chkINSMS3_3
        '
        Me.chkINSMS3_3.AutoSize = True
        Me.chkINSMS3_3.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_3.Name = "chkINSMS3_3"
        Me.chkINSMS3_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_3.TabIndex = 3
        Me.chkINSMS3_3.Text = "入力3"
        Me.chkINSMS3_3.UseVisualStyleBackColor = True
        '
        'chkINSMS2_3
        '
        Me.chkINSMS2_3.AutoSize = True
        Me.chkINSMS2_3.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_3.Name = "chkINSMS2_3"
        Me.chkINSMS2_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_3.TabIndex = 3
        Me.chkINSMS2_3.Text = "入力2"
        Me.chkINSMS2_3.UseVisualStyleBackColor = True
        '
        'chkINSMS1_3
        '
        Me.chkINSMS1_3.AutoSize = True
        Me.chkINSMS1_3.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_3.Name = "chkINSMS1_3"
        Me.chkINSMS1_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_3.TabIndex = 3
        Me.chkINSMS1_3.Text = "入力1"
        Me.chkINSMS1_3.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS3
        '
        Me.lblTelNumSMS3.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS3.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS3.Name = "lblTelNumSMS3"
        Me.lblTelNumSMS3.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS3.TabIndex = 0
        Me.lblTelNumSMS3.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel2
        '
        Me.gpbSMSTel2.Controls.Add(Me.chkTeihukuSMS_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkTeikiSMS_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS8_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS7_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS6_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS5_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS4_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS3_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS2_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS1_2)
        Me.gpbSMSTel2.Controls.Add(Me.txtTelNumSMS2)
        Me.gpbSMSTel2.Controls.Add(Me.lblTelNumSMS2)
        Me.gpbSMSTel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel2.Location = New System.Drawing.Point(8, 136)
        Me.gpbSMSTel2.Name = "gpbSMSTel2"
        Me.gpbSMSTel2.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel2.TabIndex = 1
        Me.gpbSMSTel2.TabStop = False
        Me.gpbSMSTel2.Text = "通報先２"
        '
        'chkTeihukuSMS_2
        '
        Me.chkTeihukuSMS_2.AutoSize = True
        Me.chkTeihukuSMS_2.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_2.Name = "chkTeihukuSMS_2"
        Me.chkTeihukuSMS_2.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_2.TabIndex = 2
        Me.chkTeihukuSMS_2.Text = "停電復電"
        Me.chkTeihukuSMS_2.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_2
        '
        Me.chkTeikiSMS_2.AutoSize = True
        Me.chkTeikiSMS_2.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_2.Name = "chkTeikiSMS_2"
        Me.chkTeikiSMS_2.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_2.TabIndex = 2
        Me.chkTeikiSMS_2.Text = "定期通報"
        Me.chkTeikiSMS_2.UseVisualStyleBackColor = True
        '
        'chkINSMS8_2
        '
        Me.chkINSMS8_2.AutoSize = True
        Me.chkINSMS8_2.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_2.Name = "chkINSMS8_2"
        Me.chkINSMS8_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_2.TabIndex = 2
        Me.chkINSMS8_2.Text = "入力8"
        Me.chkINSMS8_2.UseVisualStyleBackColor = True
        '
        'chkINSMS7_2
        '
        Me.chkINSMS7_2.AutoSize = True
        Me.chkINSMS7_2.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_2.Name = "chkINSMS7_2"
        Me.chkINSMS7_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_2.TabIndex = 2
        Me.chkINSMS7_2.Text = "入力7"
        Me.chkINSMS7_2.UseVisualStyleBackColor = True
        '
        'chkINSMS6_2
        '
        Me.chkINSMS6_2.AutoSize = True
        Me.chkINSMS6_2.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_2.Name = "chkINSMS6_2"
        Me.chkINSMS6_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_2.TabIndex = 2
        Me.chkINSMS6_2.Text = "入力6"
        Me.chkINSMS6_2.UseVisualStyleBackColor = True
        '
        'chkINSMS5_2
        '
        Me.chkINSMS5_2.AutoSize = True
        Me.chkINSMS5_2.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_2.Name = "chkINSMS5_2"
        Me.chkINSMS5_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_2.TabIndex = 2
        Me.chkINSMS5_2.Text = "入力5"
        Me.chkINSMS5_2.UseVisualStyleBackColor = True
        '
        'chkINSMS4_2
        '
        Me.chkINSMS4_2.AutoSize = True
        Me.chkINSMS4_2.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_2.Name = "chkINSMS4_2"
        Me.chkINSMS4_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_2.TabIndex = 2
        Me.chkINSMS4_2.Text = "入力4"
        Me.chkINSMS4_2.UseVisualStyleBackColor = True
        '
        'chkINSMS3_2
        '
        Me.chkINSMS3_2.AutoSize = True
        Me.chkINSMS3_2.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_2.Name = "chkINSMS3_2"
        Me.chkINSMS3_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_2.TabIndex = 2
        Me.chkINSMS3_2.Text = "入力3"
        Me.chkINSMS3_2.UseVisualStyleBackColor = True
        '
        'chkINSMS2_2
        '
        Me.chkINSMS2_2.AutoSize = True
        Me.chkINSMS2_2.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_2.Name = "chkINSMS2_2"
        Me.chkINSMS2_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_2.TabIndex = 2
        Me.chkINSMS2_2.Text = "入力2"
        Me.chkINSMS2_2.UseVisualStyleBackColor = True
        '
        'chkINSMS1_2
        '
        Me.chkINSMS1_2.AutoSize = True
        Me.chkINSMS1_2.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_2.Name = "chkINSMS1_2"
        Me.chkINSMS1_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_2.TabIndex = 2
        Me.chkINSMS1_2.Text = "入力1"
        Me.chkINSMS1_2.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS2
        '
        Me.lblTelNumSMS2.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS2.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS2.Name = "lblTelNumSMS2"
        Me.lblTelNumSMS2.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS2.TabIndex = 0
        Me.lblTelNumSMS2.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel1
        '
        Me.gpbSMSTel1.Controls.Add(Me.chkTeihukuSMS_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkTeikiSMS_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS8_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS7_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS6_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS5_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS4_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS3_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS2_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS1_1)
        Me.gpbSMSTel1.Controls.Add(Me.txtTelNumSMS1)
        Me.gpbSMSTel1.Controls.Add(Me.lblTelNumSMS1)
        Me.gpbSMSTel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel1.Location = New System.Drawing.Point(8, 0)
        Me.gpbSMSTel1.Name = "gpbSMSTel1"
        Me.gpbSMSTel1.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel1.TabIndex = 0
        Me.gpbSMSTel1.TabStop = False
        Me.gpbSMSTel1.Text = "通報先１"
        '
        'chkTeihukuSMS_1
        '
        Me.chkTeihukuSMS_1.AutoSize = True
        Me.chkTeihukuSMS_1.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_1.Name = "chkTeihukuSMS_1"
        Me.chkTeihukuSMS_1.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_1.TabIndex = 1
        Me.chkTeihukuSMS_1.Text = "停電復電"
        Me.chkTeihukuSMS_1.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_1
        '
        Me.chkTeikiSMS_1.AutoSize = True
        Me.chkTeikiSMS_1.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_1.Name = "chkTeikiSMS_1"
        Me.chkTeikiSMS_1.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_1.TabIndex = 1
        Me.chkTeikiSMS_1.Text = "定期通報"
        Me.chkTeikiSMS_1.UseVisualStyleBackColor = True
        '
        'chkINSMS8_1
        '
        Me.chkINSMS8_1.AutoSize = True
        Me.chkINSMS8_1.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_1.Name = "chkINSMS8_1"
        Me.chkINSMS8_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_1.TabIndex = 1
        Me.chkINSMS8_1.Text = "入力8"
        Me.chkINSMS8_1.UseVisualStyleBackColor = True
        '
        'chkINSMS7_1
        '
        Me.chkINSMS7_1.AutoSize = True
        Me.chkINSMS7_1.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_1.Name = "chkINSMS7_1"
        Me.chkINSMS7_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_1.TabIndex = 1
        Me.chkINSMS7_1.Text = "入力7"
        Me.chkINSMS7_1.UseVisualStyleBackColor = True
        '
        'chkINSMS6_1
        '
        Me.chkINSMS6_1.AutoSize = True
        Me.chkINSMS6_1.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_1.Name = "chkINSMS6_1"
        Me.chkINSMS6_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_1.TabIndex = 1
        Me.chkINSMS6_1.Text = "入力6"
        Me.chkINSMS6_1.UseVisualStyleBackColor = True
        '
        'chkINSMS5_1
        '
        Me.chkINSMS5_1.AutoSize = True
        Me.chkINSMS5_1.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_1.Name = "chkINSMS5_1"
        Me.chkINSMS5_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_1.TabIndex = 1
        Me.chkINSMS5_1.Text = "入力5"
        Me.chkINSMS5_1.UseVisualStyleBackColor = True
        '
        'chkINSMS4_1
        '
        Me.chkINSMS4_1.AutoSize = True
        Me.chkINSMS4_1.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_1.Name = "chkINSMS4_1"
        Me.chkINSMS4_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_1.TabIndex = 1
        Me.chkINSMS4_1.Text = "入力4"
        Me.chkINSMS4_1.UseVisualStyleBackColor = True
        '
        'chkINSMS3_1
        '
        Me.chkINSMS3_1.AutoSize = True
        Me.chkINSMS3_1.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_1.Name = "chkINSMS3_1"
        Me.chkINSMS3_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_1.TabIndex = 1
        Me.chkINSMS3_1.Text = "入力3"
    End Sub

End Class
