Partial Class frmWL21HW
	Inherits System.Windows.Forms.Form
	Private Sub InitializeComponentPart2()
		Me.Frame2.SetIndex(Me._Frame2_6, CType(6, Short))
		Me._Frame2_6.Location = New System.Drawing.Point(400, 272)
		Me._Frame2_6.Name = "_Frame2_6"
		Me._Frame2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_6.Size = New System.Drawing.Size(377, 129)
		Me._Frame2_6.TabIndex = 75
		Me._Frame2_6.TabStop = False
		Me._Frame2_6.Text = "通報先６"
		Me.chkTeihuku_6.AutoSize = True
		Me.chkTeihuku_6.Checked = True
		Me.chkTeihuku_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkTeihuku_6.Location = New System.Drawing.Point(300, 68)
		Me.chkTeihuku_6.Name = "chkTeihuku_6"
		Me.chkTeihuku_6.Size = New System.Drawing.Size(72, 16)
		Me.chkTeihuku_6.TabIndex = 6
		Me.chkTeihuku_6.Text = "停電復電"
		Me.chkTeihuku_6.UseVisualStyleBackColor = True
		Me.chkZenOrTei_6.AutoSize = True
		Me.chkZenOrTei_6.Checked = True
		Me.chkZenOrTei_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkZenOrTei_6.Location = New System.Drawing.Point(227, 68)
		Me.chkZenOrTei_6.Name = "chkZenOrTei_6"
		Me.chkZenOrTei_6.Size = New System.Drawing.Size(60, 16)
		Me.chkZenOrTei_6.TabIndex = 6
		Me.chkZenOrTei_6.Text = "全解除"
		Me.chkZenOrTei_6.UseVisualStyleBackColor = True
		Me.chkIN8_6.AutoSize = True
		Me.chkIN8_6.Checked = True
		Me.chkIN8_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN8_6.Location = New System.Drawing.Point(154, 68)
		Me.chkIN8_6.Name = "chkIN8_6"
		Me.chkIN8_6.Size = New System.Drawing.Size(54, 16)
		Me.chkIN8_6.TabIndex = 6
		Me.chkIN8_6.Text = "入力8"
		Me.chkIN8_6.UseVisualStyleBackColor = True
		Me.chkIN7_6.AutoSize = True
		Me.chkIN7_6.Checked = True
		Me.chkIN7_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN7_6.Location = New System.Drawing.Point(81, 68)
		Me.chkIN7_6.Name = "chkIN7_6"
		Me.chkIN7_6.Size = New System.Drawing.Size(54, 16)
		Me.chkIN7_6.TabIndex = 6
		Me.chkIN7_6.Text = "入力7"
		Me.chkIN7_6.UseVisualStyleBackColor = True
		Me.chkIN6_6.AutoSize = True
		Me.chkIN6_6.Checked = True
		Me.chkIN6_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN6_6.Location = New System.Drawing.Point(8, 68)
		Me.chkIN6_6.Name = "chkIN6_6"
		Me.chkIN6_6.Size = New System.Drawing.Size(54, 16)
		Me.chkIN6_6.TabIndex = 6
		Me.chkIN6_6.Text = "入力6"
		Me.chkIN6_6.UseVisualStyleBackColor = True
		Me.chkIN5_6.AutoSize = True
		Me.chkIN5_6.Checked = True
		Me.chkIN5_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN5_6.Location = New System.Drawing.Point(300, 47)
		Me.chkIN5_6.Name = "chkIN5_6"
		Me.chkIN5_6.Size = New System.Drawing.Size(54, 16)
		Me.chkIN5_6.TabIndex = 6
		Me.chkIN5_6.Text = "入力5"
		Me.chkIN5_6.UseVisualStyleBackColor = True
		Me.chkIN4_6.AutoSize = True
		Me.chkIN4_6.Checked = True
		Me.chkIN4_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN4_6.Location = New System.Drawing.Point(227, 47)
		Me.chkIN4_6.Name = "chkIN4_6"
		Me.chkIN4_6.Size = New System.Drawing.Size(54, 16)
		Me.chkIN4_6.TabIndex = 6
		Me.chkIN4_6.Text = "入力4"
		Me.chkIN4_6.UseVisualStyleBackColor = True
		Me.chkIN3_6.AutoSize = True
		Me.chkIN3_6.Checked = True
		Me.chkIN3_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN3_6.Location = New System.Drawing.Point(154, 47)
		Me.chkIN3_6.Name = "chkIN3_6"
		Me.chkIN3_6.Size = New System.Drawing.Size(54, 16)
		Me.chkIN3_6.TabIndex = 6
		Me.chkIN3_6.Text = "入力3"
		Me.chkIN3_6.UseVisualStyleBackColor = True
		Me.chkIN2_6.AutoSize = True
		Me.chkIN2_6.Checked = True
		Me.chkIN2_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN2_6.Location = New System.Drawing.Point(81, 47)
		Me.chkIN2_6.Name = "chkIN2_6"
		Me.chkIN2_6.Size = New System.Drawing.Size(54, 16)
		Me.chkIN2_6.TabIndex = 6
		Me.chkIN2_6.Text = "入力2"
		Me.chkIN2_6.UseVisualStyleBackColor = True
		Me.chkIN1_6.AutoSize = True
		Me.chkIN1_6.Checked = True
		Me.chkIN1_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN1_6.Location = New System.Drawing.Point(8, 47)
		Me.chkIN1_6.Name = "chkIN1_6"
		Me.chkIN1_6.Size = New System.Drawing.Size(54, 16)
		Me.chkIN1_6.TabIndex = 6
		Me.chkIN1_6.Text = "入力1"
		Me.chkIN1_6.UseVisualStyleBackColor = True
		Me._txtTelNum_6.AcceptsReturn = True
		Me._txtTelNum_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtTelNum_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTelNum_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTelNum_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtTelNum_6.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTelNum.SetIndex(Me._txtTelNum_6, CType(6, Short))
		Me._txtTelNum_6.Location = New System.Drawing.Point(106, 16)
		Me._txtTelNum_6.MaxLength = 14
		Me._txtTelNum_6.Name = "_txtTelNum_6"
		Me._txtTelNum_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTelNum_6.Size = New System.Drawing.Size(153, 19)
		Me._txtTelNum_6.TabIndex = 14
		Me._txtTelNum_6.Text = "123456789012345678901234"
		Me._lblTelNum_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblTelNum_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTelNum_6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTelNum_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTelNum.SetIndex(Me._lblTelNum_6, CType(6, Short))
		Me._lblTelNum_6.Location = New System.Drawing.Point(8, 18)
		Me._lblTelNum_6.Name = "_lblTelNum_6"
		Me._lblTelNum_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTelNum_6.Size = New System.Drawing.Size(105, 17)
		Me._lblTelNum_6.TabIndex = 76
		Me._lblTelNum_6.Text = "通報先の電話番号"
		Me._Frame2_5.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_5.Controls.Add(Me.chkTeihuku_5)
		Me._Frame2_5.Controls.Add(Me.chkZenOrTei_5)
		Me._Frame2_5.Controls.Add(Me.chkIN8_5)
		Me._Frame2_5.Controls.Add(Me.chkIN7_5)
		Me._Frame2_5.Controls.Add(Me.chkIN6_5)
		Me._Frame2_5.Controls.Add(Me.chkIN5_5)
		Me._Frame2_5.Controls.Add(Me.chkIN4_5)
		Me._Frame2_5.Controls.Add(Me.chkIN3_5)
		Me._Frame2_5.Controls.Add(Me.chkIN2_5)
		Me._Frame2_5.Controls.Add(Me.chkIN1_5)
		Me._Frame2_5.Controls.Add(Me._txtTelNum_5)
		Me._Frame2_5.Controls.Add(Me._lblTelNum_5)
		Me._Frame2_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Frame2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.SetIndex(Me._Frame2_5, CType(5, Short))
		Me._Frame2_5.Location = New System.Drawing.Point(400, 136)
		Me._Frame2_5.Name = "_Frame2_5"
		Me._Frame2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_5.Size = New System.Drawing.Size(377, 129)
		Me._Frame2_5.TabIndex = 73
		Me._Frame2_5.TabStop = False
		Me._Frame2_5.Text = "通報先５"
		Me.chkTeihuku_5.AutoSize = True
		Me.chkTeihuku_5.Checked = True
		Me.chkTeihuku_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkTeihuku_5.Location = New System.Drawing.Point(300, 68)
		Me.chkTeihuku_5.Name = "chkTeihuku_5"
		Me.chkTeihuku_5.Size = New System.Drawing.Size(72, 16)
		Me.chkTeihuku_5.TabIndex = 5
		Me.chkTeihuku_5.Text = "停電復電"
		Me.chkTeihuku_5.UseVisualStyleBackColor = True
		Me.chkZenOrTei_5.AutoSize = True
		Me.chkZenOrTei_5.Checked = True
		Me.chkZenOrTei_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkZenOrTei_5.Location = New System.Drawing.Point(227, 68)
		Me.chkZenOrTei_5.Name = "chkZenOrTei_5"
		Me.chkZenOrTei_5.Size = New System.Drawing.Size(60, 16)
		Me.chkZenOrTei_5.TabIndex = 5
		Me.chkZenOrTei_5.Text = "全解除"
		Me.chkZenOrTei_5.UseVisualStyleBackColor = True
		Me.chkIN8_5.AutoSize = True
		Me.chkIN8_5.Checked = True
		Me.chkIN8_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN8_5.Location = New System.Drawing.Point(154, 68)
		Me.chkIN8_5.Name = "chkIN8_5"
		Me.chkIN8_5.Size = New System.Drawing.Size(54, 16)
		Me.chkIN8_5.TabIndex = 5
		Me.chkIN8_5.Text = "入力8"
		Me.chkIN8_5.UseVisualStyleBackColor = True
		Me.chkIN7_5.AutoSize = True
		Me.chkIN7_5.Checked = True
		Me.chkIN7_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN7_5.Location = New System.Drawing.Point(81, 68)
		Me.chkIN7_5.Name = "chkIN7_5"
		Me.chkIN7_5.Size = New System.Drawing.Size(54, 16)
		Me.chkIN7_5.TabIndex = 5
		Me.chkIN7_5.Text = "入力7"
		Me.chkIN7_5.UseVisualStyleBackColor = True
		Me.chkIN6_5.AutoSize = True
		Me.chkIN6_5.Checked = True
		Me.chkIN6_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN6_5.Location = New System.Drawing.Point(8, 68)
		Me.chkIN6_5.Name = "chkIN6_5"
		Me.chkIN6_5.Size = New System.Drawing.Size(54, 16)
		Me.chkIN6_5.TabIndex = 5
		Me.chkIN6_5.Text = "入力6"
		Me.chkIN6_5.UseVisualStyleBackColor = True
		Me.chkIN5_5.AutoSize = True
		Me.chkIN5_5.Checked = True
		Me.chkIN5_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN5_5.Location = New System.Drawing.Point(300, 47)
		Me.chkIN5_5.Name = "chkIN5_5"
		Me.chkIN5_5.Size = New System.Drawing.Size(54, 16)
		Me.chkIN5_5.TabIndex = 5
		Me.chkIN5_5.Text = "入力5"
		Me.chkIN5_5.UseVisualStyleBackColor = True
		Me.chkIN4_5.AutoSize = True
		Me.chkIN4_5.Checked = True
		Me.chkIN4_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN4_5.Location = New System.Drawing.Point(227, 47)
		Me.chkIN4_5.Name = "chkIN4_5"
		Me.chkIN4_5.Size = New System.Drawing.Size(54, 16)
		Me.chkIN4_5.TabIndex = 5
		Me.chkIN4_5.Text = "入力4"
		Me.chkIN4_5.UseVisualStyleBackColor = True
		Me.chkIN3_5.AutoSize = True
		Me.chkIN3_5.Checked = True
		Me.chkIN3_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN3_5.Location = New System.Drawing.Point(154, 47)
		Me.chkIN3_5.Name = "chkIN3_5"
		Me.chkIN3_5.Size = New System.Drawing.Size(54, 16)
		Me.chkIN3_5.TabIndex = 5
		Me.chkIN3_5.Text = "入力3"
		Me.chkIN3_5.UseVisualStyleBackColor = True
		Me.chkIN2_5.AutoSize = True
		Me.chkIN2_5.Checked = True
		Me.chkIN2_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN2_5.Location = New System.Drawing.Point(81, 47)
		Me.chkIN2_5.Name = "chkIN2_5"
		Me.chkIN2_5.Size = New System.Drawing.Size(54, 16)
		Me.chkIN2_5.TabIndex = 5
		Me.chkIN2_5.Text = "入力2"
		Me.chkIN2_5.UseVisualStyleBackColor = True
		Me.chkIN1_5.AutoSize = True
		Me.chkIN1_5.Checked = True
		Me.chkIN1_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN1_5.Location = New System.Drawing.Point(8, 47)
		Me.chkIN1_5.Name = "chkIN1_5"
		Me.chkIN1_5.Size = New System.Drawing.Size(54, 16)
		Me.chkIN1_5.TabIndex = 5
		Me.chkIN1_5.Text = "入力1"
		Me.chkIN1_5.UseVisualStyleBackColor = True
		Me._txtTelNum_5.AcceptsReturn = True
		Me._txtTelNum_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtTelNum_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTelNum_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTelNum_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtTelNum_5.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTelNum.SetIndex(Me._txtTelNum_5, CType(5, Short))
		Me._txtTelNum_5.Location = New System.Drawing.Point(106, 16)
		Me._txtTelNum_5.MaxLength = 14
		Me._txtTelNum_5.Name = "_txtTelNum_5"
		Me._txtTelNum_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTelNum_5.Size = New System.Drawing.Size(153, 19)
		Me._txtTelNum_5.TabIndex = 11
		Me._txtTelNum_5.Text = "123456789012345678901234"
		Me._lblTelNum_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblTelNum_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTelNum_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTelNum_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTelNum.SetIndex(Me._lblTelNum_5, CType(5, Short))
		Me._lblTelNum_5.Location = New System.Drawing.Point(8, 18)
		Me._lblTelNum_5.Name = "_lblTelNum_5"
		Me._lblTelNum_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTelNum_5.Size = New System.Drawing.Size(105, 17)
		Me._lblTelNum_5.TabIndex = 74
		Me._lblTelNum_5.Text = "通報先の電話番号"
		Me._Frame2_4.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_4.Controls.Add(Me.chkTeihuku_4)
		Me._Frame2_4.Controls.Add(Me.chkZenOrTei_4)
		Me._Frame2_4.Controls.Add(Me.chkIN8_4)
		Me._Frame2_4.Controls.Add(Me.chkIN7_4)
		Me._Frame2_4.Controls.Add(Me.chkIN6_4)
		Me._Frame2_4.Controls.Add(Me.chkIN5_4)
		Me._Frame2_4.Controls.Add(Me.chkIN4_4)
		Me._Frame2_4.Controls.Add(Me.chkIN3_4)
		Me._Frame2_4.Controls.Add(Me.chkIN2_4)
		Me._Frame2_4.Controls.Add(Me.chkIN1_4)
		Me._Frame2_4.Controls.Add(Me._txtTelNum_4)
		Me._Frame2_4.Controls.Add(Me._lblTelNum_4)
		Me._Frame2_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Frame2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.SetIndex(Me._Frame2_4, CType(4, Short))
		Me._Frame2_4.Location = New System.Drawing.Point(400, 0)
		Me._Frame2_4.Name = "_Frame2_4"
		Me._Frame2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_4.Size = New System.Drawing.Size(377, 129)
		Me._Frame2_4.TabIndex = 71
		Me._Frame2_4.TabStop = False
		Me._Frame2_4.Text = "通報先４"
		Me.chkTeihuku_4.AutoSize = True
		Me.chkTeihuku_4.Checked = True
		Me.chkTeihuku_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkTeihuku_4.Location = New System.Drawing.Point(300, 68)
		Me.chkTeihuku_4.Name = "chkTeihuku_4"
		Me.chkTeihuku_4.Size = New System.Drawing.Size(72, 16)
		Me.chkTeihuku_4.TabIndex = 4
		Me.chkTeihuku_4.Text = "停電復電"
		Me.chkTeihuku_4.UseVisualStyleBackColor = True
		Me.chkZenOrTei_4.AutoSize = True
		Me.chkZenOrTei_4.Checked = True
		Me.chkZenOrTei_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkZenOrTei_4.Location = New System.Drawing.Point(227, 68)
		Me.chkZenOrTei_4.Name = "chkZenOrTei_4"
		Me.chkZenOrTei_4.Size = New System.Drawing.Size(60, 16)
		Me.chkZenOrTei_4.TabIndex = 4
		Me.chkZenOrTei_4.Text = "全解除"
		Me.chkZenOrTei_4.UseVisualStyleBackColor = True
		Me.chkIN8_4.AutoSize = True
		Me.chkIN8_4.Checked = True
		Me.chkIN8_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN8_4.Location = New System.Drawing.Point(154, 68)
		Me.chkIN8_4.Name = "chkIN8_4"
		Me.chkIN8_4.Size = New System.Drawing.Size(54, 16)
		Me.chkIN8_4.TabIndex = 4
		Me.chkIN8_4.Text = "入力8"
		Me.chkIN8_4.UseVisualStyleBackColor = True
		Me.chkIN7_4.AutoSize = True
		Me.chkIN7_4.Checked = True
		Me.chkIN7_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN7_4.Location = New System.Drawing.Point(81, 68)
		Me.chkIN7_4.Name = "chkIN7_4"
		Me.chkIN7_4.Size = New System.Drawing.Size(54, 16)
		Me.chkIN7_4.TabIndex = 4
		Me.chkIN7_4.Text = "入力7"
		Me.chkIN7_4.UseVisualStyleBackColor = True
		Me.chkIN6_4.AutoSize = True
		Me.chkIN6_4.Checked = True
		Me.chkIN6_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN6_4.Location = New System.Drawing.Point(8, 68)
		Me.chkIN6_4.Name = "chkIN6_4"
		Me.chkIN6_4.Size = New System.Drawing.Size(54, 16)
		Me.chkIN6_4.TabIndex = 4
		Me.chkIN6_4.Text = "入力6"
		Me.chkIN6_4.UseVisualStyleBackColor = True
		Me.chkIN5_4.AutoSize = True
		Me.chkIN5_4.Checked = True
		Me.chkIN5_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN5_4.Location = New System.Drawing.Point(300, 47)
		Me.chkIN5_4.Name = "chkIN5_4"
		Me.chkIN5_4.Size = New System.Drawing.Size(54, 16)
		Me.chkIN5_4.TabIndex = 4
		Me.chkIN5_4.Text = "入力5"
		Me.chkIN5_4.UseVisualStyleBackColor = True
		Me.chkIN4_4.AutoSize = True
		Me.chkIN4_4.Checked = True
		Me.chkIN4_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN4_4.Location = New System.Drawing.Point(227, 47)
		Me.chkIN4_4.Name = "chkIN4_4"
		Me.chkIN4_4.Size = New System.Drawing.Size(54, 16)
		Me.chkIN4_4.TabIndex = 4
		Me.chkIN4_4.Text = "入力4"
		Me.chkIN4_4.UseVisualStyleBackColor = True
		Me.chkIN3_4.AutoSize = True
		Me.chkIN3_4.Checked = True
		Me.chkIN3_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN3_4.Location = New System.Drawing.Point(154, 47)
		Me.chkIN3_4.Name = "chkIN3_4"
		Me.chkIN3_4.Size = New System.Drawing.Size(54, 16)
		Me.chkIN3_4.TabIndex = 4
		Me.chkIN3_4.Text = "入力3"
		Me.chkIN3_4.UseVisualStyleBackColor = True
		Me.chkIN2_4.AutoSize = True
		Me.chkIN2_4.Checked = True
		Me.chkIN2_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN2_4.Location = New System.Drawing.Point(81, 47)
		Me.chkIN2_4.Name = "chkIN2_4"
		Me.chkIN2_4.Size = New System.Drawing.Size(54, 16)
		Me.chkIN2_4.TabIndex = 4
		Me.chkIN2_4.Text = "入力2"
		Me.chkIN2_4.UseVisualStyleBackColor = True
		Me.chkIN1_4.AutoSize = True
		Me.chkIN1_4.Checked = True
		Me.chkIN1_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN1_4.Location = New System.Drawing.Point(8, 47)
		Me.chkIN1_4.Name = "chkIN1_4"
		Me.chkIN1_4.Size = New System.Drawing.Size(54, 16)
		Me.chkIN1_4.TabIndex = 4
		Me.chkIN1_4.Text = "入力1"
		Me.chkIN1_4.UseVisualStyleBackColor = True
		Me._txtTelNum_4.AcceptsReturn = True
		Me._txtTelNum_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtTelNum_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTelNum_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTelNum_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtTelNum_4.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTelNum.SetIndex(Me._txtTelNum_4, CType(4, Short))
		Me._txtTelNum_4.Location = New System.Drawing.Point(106, 16)
		Me._txtTelNum_4.MaxLength = 14
		Me._txtTelNum_4.Name = "_txtTelNum_4"
		Me._txtTelNum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTelNum_4.Size = New System.Drawing.Size(153, 19)
		Me._txtTelNum_4.TabIndex = 8
		Me._txtTelNum_4.Text = "123456789012345678901234"
		Me._lblTelNum_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblTelNum_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTelNum_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTelNum_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTelNum.SetIndex(Me._lblTelNum_4, CType(4, Short))
		Me._lblTelNum_4.Location = New System.Drawing.Point(8, 18)
		Me._lblTelNum_4.Name = "_lblTelNum_4"
		Me._lblTelNum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTelNum_4.Size = New System.Drawing.Size(105, 17)
		Me._lblTelNum_4.TabIndex = 72
		Me._lblTelNum_4.Text = "通報先の電話番号"
		Me._Frame2_3.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_3.Controls.Add(Me.chkTeihuku_3)
		Me._Frame2_3.Controls.Add(Me.chkZenOrTei_3)
		Me._Frame2_3.Controls.Add(Me.chkIN8_3)
		Me._Frame2_3.Controls.Add(Me.chkIN7_3)
		Me._Frame2_3.Controls.Add(Me.chkIN6_3)
		Me._Frame2_3.Controls.Add(Me.chkIN5_3)
		Me._Frame2_3.Controls.Add(Me.chkIN4_3)
		Me._Frame2_3.Controls.Add(Me.chkIN3_3)
		Me._Frame2_3.Controls.Add(Me.chkIN2_3)
		Me._Frame2_3.Controls.Add(Me.chkIN1_3)
		Me._Frame2_3.Controls.Add(Me._txtTelNum_3)
		Me._Frame2_3.Controls.Add(Me._lblTelNum_3)
		Me._Frame2_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Frame2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.SetIndex(Me._Frame2_3, CType(3, Short))
		Me._Frame2_3.Location = New System.Drawing.Point(8, 272)
		Me._Frame2_3.Name = "_Frame2_3"
		Me._Frame2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_3.Size = New System.Drawing.Size(377, 129)
		Me._Frame2_3.TabIndex = 69
		Me._Frame2_3.TabStop = False
		Me._Frame2_3.Text = "通報先３"
		Me.chkTeihuku_3.AutoSize = True
		Me.chkTeihuku_3.Checked = True
		Me.chkTeihuku_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkTeihuku_3.Location = New System.Drawing.Point(300, 68)
		Me.chkTeihuku_3.Name = "chkTeihuku_3"
		Me.chkTeihuku_3.Size = New System.Drawing.Size(72, 16)
		Me.chkTeihuku_3.TabIndex = 3
		Me.chkTeihuku_3.Text = "停電復電"
		Me.chkTeihuku_3.UseVisualStyleBackColor = True
		Me.chkZenOrTei_3.AutoSize = True
		Me.chkZenOrTei_3.Checked = True
		Me.chkZenOrTei_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkZenOrTei_3.Location = New System.Drawing.Point(227, 68)
		Me.chkZenOrTei_3.Name = "chkZenOrTei_3"
		Me.chkZenOrTei_3.Size = New System.Drawing.Size(60, 16)
		Me.chkZenOrTei_3.TabIndex = 3
		Me.chkZenOrTei_3.Text = "全解除"
		Me.chkZenOrTei_3.UseVisualStyleBackColor = True
		Me.chkIN8_3.AutoSize = True
		Me.chkIN8_3.Checked = True
		Me.chkIN8_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN8_3.Location = New System.Drawing.Point(154, 68)
		Me.chkIN8_3.Name = "chkIN8_3"
		Me.chkIN8_3.Size = New System.Drawing.Size(54, 16)
		Me.chkIN8_3.TabIndex = 3
		Me.chkIN8_3.Text = "入力8"
		Me.chkIN8_3.UseVisualStyleBackColor = True
		Me.chkIN7_3.AutoSize = True
		Me.chkIN7_3.Checked = True
		Me.chkIN7_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN7_3.Location = New System.Drawing.Point(81, 68)
		Me.chkIN7_3.Name = "chkIN7_3"
		Me.chkIN7_3.Size = New System.Drawing.Size(54, 16)
		Me.chkIN7_3.TabIndex = 3
		Me.chkIN7_3.Text = "入力7"
		Me.chkIN7_3.UseVisualStyleBackColor = True
		Me.chkIN6_3.AutoSize = True
		Me.chkIN6_3.Checked = True
		Me.chkIN6_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN6_3.Location = New System.Drawing.Point(8, 68)
		Me.chkIN6_3.Name = "chkIN6_3"
		Me.chkIN6_3.Size = New System.Drawing.Size(54, 16)
		Me.chkIN6_3.TabIndex = 3
		Me.chkIN6_3.Text = "入力6"
		Me.chkIN6_3.UseVisualStyleBackColor = True
		Me.chkIN5_3.AutoSize = True
		Me.chkIN5_3.Checked = True
		Me.chkIN5_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN5_3.Location = New System.Drawing.Point(300, 47)
		Me.chkIN5_3.Name = "chkIN5_3"
		Me.chkIN5_3.Size = New System.Drawing.Size(54, 16)
		Me.chkIN5_3.TabIndex = 3
		Me.chkIN5_3.Text = "入力5"
		Me.chkIN5_3.UseVisualStyleBackColor = True
		Me.chkIN4_3.AutoSize = True
		Me.chkIN4_3.Checked = True
		Me.chkIN4_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN4_3.Location = New System.Drawing.Point(227, 47)
		Me.chkIN4_3.Name = "chkIN4_3"
		Me.chkIN4_3.Size = New System.Drawing.Size(54, 16)
		Me.chkIN4_3.TabIndex = 3
		Me.chkIN4_3.Text = "入力4"
		Me.chkIN4_3.UseVisualStyleBackColor = True
		Me.chkIN3_3.AutoSize = True
		Me.chkIN3_3.Checked = True
		Me.chkIN3_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN3_3.Location = New System.Drawing.Point(154, 47)
		Me.chkIN3_3.Name = "chkIN3_3"
		Me.chkIN3_3.Size = New System.Drawing.Size(54, 16)
		Me.chkIN3_3.TabIndex = 3
		Me.chkIN3_3.Text = "入力3"
		Me.chkIN3_3.UseVisualStyleBackColor = True
		Me.chkIN2_3.AutoSize = True
		Me.chkIN2_3.Checked = True
		Me.chkIN2_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN2_3.Location = New System.Drawing.Point(81, 47)
		Me.chkIN2_3.Name = "chkIN2_3"
		Me.chkIN2_3.Size = New System.Drawing.Size(54, 16)
		Me.chkIN2_3.TabIndex = 3
		Me.chkIN2_3.Text = "入力2"
		Me.chkIN2_3.UseVisualStyleBackColor = True
		Me.chkIN1_3.AutoSize = True
		Me.chkIN1_3.Checked = True
		Me.chkIN1_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN1_3.Location = New System.Drawing.Point(8, 47)
		Me.chkIN1_3.Name = "chkIN1_3"
		Me.chkIN1_3.Size = New System.Drawing.Size(54, 16)
		Me.chkIN1_3.TabIndex = 3
		Me.chkIN1_3.Text = "入力1"
		Me.chkIN1_3.UseVisualStyleBackColor = True
		Me._txtTelNum_3.AcceptsReturn = True
		Me._txtTelNum_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtTelNum_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTelNum_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTelNum_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtTelNum_3.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTelNum.SetIndex(Me._txtTelNum_3, CType(3, Short))
		Me._txtTelNum_3.Location = New System.Drawing.Point(106, 16)
		Me._txtTelNum_3.MaxLength = 14
		Me._txtTelNum_3.Name = "_txtTelNum_3"
		Me._txtTelNum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTelNum_3.Size = New System.Drawing.Size(153, 19)
		Me._txtTelNum_3.TabIndex = 5
		Me._txtTelNum_3.Text = "123456789012345678901234"
		Me._lblTelNum_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblTelNum_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTelNum_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTelNum_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTelNum.SetIndex(Me._lblTelNum_3, CType(3, Short))
		Me._lblTelNum_3.Location = New System.Drawing.Point(8, 18)
		Me._lblTelNum_3.Name = "_lblTelNum_3"
		Me._lblTelNum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTelNum_3.Size = New System.Drawing.Size(105, 17)
		Me._lblTelNum_3.TabIndex = 70
		Me._lblTelNum_3.Text = "通報先の電話番号"
		Me._Frame2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_1.Controls.Add(Me.chkTeihuku_1)
		Me._Frame2_1.Controls.Add(Me.chkZenOrTei_1)
		Me._Frame2_1.Controls.Add(Me.chkIN8_1)
		Me._Frame2_1.Controls.Add(Me.chkIN7_1)
		Me._Frame2_1.Controls.Add(Me.chkIN6_1)
		Me._Frame2_1.Controls.Add(Me.chkIN5_1)
		Me._Frame2_1.Controls.Add(Me.chkIN4_1)
		Me._Frame2_1.Controls.Add(Me.chkIN3_1)
		Me._Frame2_1.Controls.Add(Me.chkIN2_1)
		Me._Frame2_1.Controls.Add(Me.chkIN1_1)
		Me._Frame2_1.Controls.Add(Me._txtTelNum_1)
		Me._Frame2_1.Controls.Add(Me._lblTelNum_1)
		Me._Frame2_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Frame2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.SetIndex(Me._Frame2_1, CType(1, Short))
		Me._Frame2_1.Location = New System.Drawing.Point(8, 0)
		Me._Frame2_1.Name = "_Frame2_1"
		Me._Frame2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_1.Size = New System.Drawing.Size(377, 129)
		Me._Frame2_1.TabIndex = 23
		Me._Frame2_1.TabStop = False
		Me._Frame2_1.Text = "通報先１"
		Me.chkTeihuku_1.AutoSize = True
		Me.chkTeihuku_1.Checked = True
		Me.chkTeihuku_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkTeihuku_1.Location = New System.Drawing.Point(300, 68)
		Me.chkTeihuku_1.Name = "chkTeihuku_1"
		Me.chkTeihuku_1.Size = New System.Drawing.Size(72, 16)
		Me.chkTeihuku_1.TabIndex = 1
		Me.chkTeihuku_1.Text = "停電復電"
		Me.chkTeihuku_1.UseVisualStyleBackColor = True
		Me.chkZenOrTei_1.AutoSize = True
		Me.chkZenOrTei_1.Checked = True
		Me.chkZenOrTei_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkZenOrTei_1.Location = New System.Drawing.Point(227, 68)
		Me.chkZenOrTei_1.Name = "chkZenOrTei_1"
		Me.chkZenOrTei_1.Size = New System.Drawing.Size(60, 16)
		Me.chkZenOrTei_1.TabIndex = 1
		Me.chkZenOrTei_1.Text = "全解除"
		Me.chkZenOrTei_1.UseVisualStyleBackColor = True
		Me.chkIN8_1.AutoSize = True
		Me.chkIN8_1.Checked = True
		Me.chkIN8_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN8_1.Location = New System.Drawing.Point(154, 68)
		Me.chkIN8_1.Name = "chkIN8_1"
		Me.chkIN8_1.Size = New System.Drawing.Size(54, 16)
		Me.chkIN8_1.TabIndex = 1
		Me.chkIN8_1.Text = "入力8"
		Me.chkIN8_1.UseVisualStyleBackColor = True
		Me.chkIN7_1.AutoSize = True
		Me.chkIN7_1.Checked = True
		Me.chkIN7_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN7_1.Location = New System.Drawing.Point(81, 68)
		Me.chkIN7_1.Name = "chkIN7_1"
		Me.chkIN7_1.Size = New System.Drawing.Size(54, 16)
		Me.chkIN7_1.TabIndex = 1
		Me.chkIN7_1.Text = "入力7"
		Me.chkIN7_1.UseVisualStyleBackColor = True
		Me.chkIN6_1.AutoSize = True
		Me.chkIN6_1.Checked = True
		Me.chkIN6_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN6_1.Location = New System.Drawing.Point(8, 68)
		Me.chkIN6_1.Name = "chkIN6_1"
		Me.chkIN6_1.Size = New System.Drawing.Size(54, 16)
		Me.chkIN6_1.TabIndex = 1
		Me.chkIN6_1.Text = "入力6"
		Me.chkIN6_1.UseVisualStyleBackColor = True
		Me.chkIN5_1.AutoSize = True
		Me.chkIN5_1.Checked = True
		Me.chkIN5_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN5_1.Location = New System.Drawing.Point(300, 47)
		Me.chkIN5_1.Name = "chkIN5_1"
		Me.chkIN5_1.Size = New System.Drawing.Size(54, 16)
		Me.chkIN5_1.TabIndex = 1
		Me.chkIN5_1.Text = "入力5"
		Me.chkIN5_1.UseVisualStyleBackColor = True
		Me.chkIN3_1.AutoSize = True
		Me.chkIN3_1.Checked = True
		Me.chkIN3_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN3_1.Location = New System.Drawing.Point(154, 47)
		Me.chkIN3_1.Name = "chkIN3_1"
		Me.chkIN3_1.Size = New System.Drawing.Size(54, 16)
		Me.chkIN3_1.TabIndex = 1
		Me.chkIN3_1.Text = "入力3"
		Me.chkIN3_1.UseVisualStyleBackColor = True
		Me.chkIN2_1.AutoSize = True
		Me.chkIN2_1.Checked = True
		Me.chkIN2_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN2_1.Location = New System.Drawing.Point(81, 47)
		Me.chkIN2_1.Name = "chkIN2_1"
		Me.chkIN2_1.Size = New System.Drawing.Size(54, 16)
		Me.chkIN2_1.TabIndex = 1
		Me.chkIN2_1.Text = "入力2"
		Me.chkIN2_1.UseVisualStyleBackColor = True
		Me.chkIN1_1.AutoSize = True
		Me.chkIN1_1.Checked = True
		Me.chkIN1_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkIN1_1.Location = New System.Drawing.Point(8, 47)
		Me.chkIN1_1.Name = "chkIN1_1"
		Me.chkIN1_1.Size = New System.Drawing.Size(54, 16)
		Me.chkIN1_1.TabIndex = 1
		Me.chkIN1_1.Text = "入力1"
		Me.chkIN1_1.UseVisualStyleBackColor = True
		Me._txtTelNum_1.AcceptsReturn = True
		Me._txtTelNum_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtTelNum_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTelNum_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTelNum_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtTelNum_1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTelNum.SetIndex(Me._txtTelNum_1, CType(1, Short))
		Me._txtTelNum_1.Location = New System.Drawing.Point(106, 16)
		Me._txtTelNum_1.MaxLength = 14
		Me._txtTelNum_1.Name = "_txtTelNum_1"
		Me._txtTelNum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTelNum_1.Size = New System.Drawing.Size(153, 19)
		Me._txtTelNum_1.TabIndex = 2
		Me._txtTelNum_1.Text = "123456789012345678901234"
		Me._lblTelNum_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblTelNum_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTelNum_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTelNum_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTelNum.SetIndex(Me._lblTelNum_1, CType(1, Short))
		Me._lblTelNum_1.Location = New System.Drawing.Point(8, 18)
		Me._lblTelNum_1.Name = "_lblTelNum_1"
		Me._lblTelNum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTelNum_1.Size = New System.Drawing.Size(105, 17)
		Me._lblTelNum_1.TabIndex = 25
		Me._lblTelNum_1.Text = "通報先の電話番号"
		Me._cmdCenter_5.BackColor = System.Drawing.SystemColors.Control
		Me._cmdCenter_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdCenter_5.Enabled = False
		Me._cmdCenter_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdCenter_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCenter.SetIndex(Me._cmdCenter_5, CType(5, Short))
		Me._cmdCenter_5.Location = New System.Drawing.Point(476, 253)
		Me._cmdCenter_5.Name = "_cmdCenter_5"
		Me._cmdCenter_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdCenter_5.Size = New System.Drawing.Size(97, 21)
		Me._cmdCenter_5.TabIndex = 12
		Me._cmdCenter_5.Text = "携帯ﾒｰﾙｾﾝﾀｰ..."
		Me._cmdCenter_5.UseVisualStyleBackColor = False
		Me._cmdCenter_5.Visible = False
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(758, 372)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(33, 17)
		Me.Label5.TabIndex = 163
		Me.Label5.Text = ")"
		Me._Picture1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_2.Controls.Add(Me.lblMessInfo)
		Me._Picture1_2.Controls.Add(Me.lblNoKaijo)
		Me._Picture1_2.Controls.Add(Me.lblNoHassei)
		Me._Picture1_2.Controls.Add(Me.lblNoSyozaiti)
		Me._Picture1_2.Controls.Add(Me.txtKaijo)
		Me._Picture1_2.Controls.Add(Me.txtHassei)
		Me._Picture1_2.Controls.Add(Me.txtSyozaiti)
		Me._Picture1_2.Controls.Add(Me.lblKaijo)
		Me._Picture1_2.Controls.Add(Me.lblHassei)
		Me._Picture1_2.Controls.Add(Me.lblSyozaiti)
		Me._Picture1_2.Controls.Add(Me._txtMessage_12)
		Me._Picture1_2.Controls.Add(Me._txtMessage_11)
		Me._Picture1_2.Controls.Add(Me._txtMessage_10)
		Me._Picture1_2.Controls.Add(Me._txtMessage_9)
		Me._Picture1_2.Controls.Add(Me._txtMessage_8)
		Me._Picture1_2.Controls.Add(Me._txtMessage_7)
		Me._Picture1_2.Controls.Add(Me._txtMessage_6)
		Me._Picture1_2.Controls.Add(Me._txtMessage_5)
		Me._Picture1_2.Controls.Add(Me._txtMessage_4)
		Me._Picture1_2.Controls.Add(Me._txtMessage_3)
		Me._Picture1_2.Controls.Add(Me._txtMessage_2)
		Me._Picture1_2.Controls.Add(Me._txtMessage_1)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_12)
		Me._Picture1_2.Controls.Add(Me._lblMes_12)
		Me._Picture1_2.Controls.Add(Me.lblLimitHelp)
		Me._Picture1_2.Controls.Add(Me.Label1)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_11)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_10)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_9)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_8)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_7)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_6)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_5)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_4)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_3)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_2)
		Me._Picture1_2.Controls.Add(Me._lblMojiSuu_1)
		Me._Picture1_2.Controls.Add(Me._Label2_12)
		Me._Picture1_2.Controls.Add(Me._lblMes_11)
		Me._Picture1_2.Controls.Add(Me._lblMes_10)
		Me._Picture1_2.Controls.Add(Me._lblMes_9)
		Me._Picture1_2.Controls.Add(Me._lblMes_8)
		Me._Picture1_2.Controls.Add(Me._lblMes_7)
		Me._Picture1_2.Controls.Add(Me._lblMes_6)
		Me._Picture1_2.Controls.Add(Me._lblMes_5)
		Me._Picture1_2.Controls.Add(Me._lblMes_4)
		Me._Picture1_2.Controls.Add(Me._lblMes_3)
		Me._Picture1_2.Controls.Add(Me._lblMes_2)
		Me._Picture1_2.Controls.Add(Me._lblMes_1)
		Me._Picture1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Picture1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.SetIndex(Me._Picture1_2, CType(2, Short))
		Me._Picture1_2.Location = New System.Drawing.Point(8, 119)
		Me._Picture1_2.Name = "_Picture1_2"
		Me._Picture1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_2.Size = New System.Drawing.Size(777, 417)
		Me._Picture1_2.TabIndex = 27
		Me.lblMessInfo.ForeColor = System.Drawing.Color.Blue
		Me.lblMessInfo.Location = New System.Drawing.Point(9, 14)
		Me.lblMessInfo.Name = "lblMessInfo"
		Me.lblMessInfo.Size = New System.Drawing.Size(676, 38)
		Me.lblMessInfo.TabIndex = 161
		Me.lblMessInfo.Text = "Label25"
		Me.lblNoKaijo.BackColor = System.Drawing.SystemColors.Control
		Me.lblNoKaijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNoKaijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNoKaijo.Location = New System.Drawing.Point(731, 91)
		Me.lblNoKaijo.Name = "lblNoKaijo"
		Me.lblNoKaijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNoKaijo.Size = New System.Drawing.Size(25, 17)
		Me.lblNoKaijo.TabIndex = 160
		Me.lblNoKaijo.Text = "0"
		Me.lblNoKaijo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lblNoHassei.BackColor = System.Drawing.SystemColors.Control
		Me.lblNoHassei.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNoHassei.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNoHassei.Location = New System.Drawing.Point(731, 67)
		Me.lblNoHassei.Name = "lblNoHassei"
		Me.lblNoHassei.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNoHassei.Size = New System.Drawing.Size(25, 17)
		Me.lblNoHassei.TabIndex = 159
		Me.lblNoHassei.Text = "0"
		Me.lblNoHassei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lblNoSyozaiti.BackColor = System.Drawing.SystemColors.Control
		Me.lblNoSyozaiti.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNoSyozaiti.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNoSyozaiti.Location = New System.Drawing.Point(731, 115)
		Me.lblNoSyozaiti.Name = "lblNoSyozaiti"
		Me.lblNoSyozaiti.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNoSyozaiti.Size = New System.Drawing.Size(25, 17)
		Me.lblNoSyozaiti.TabIndex = 158
		Me.lblNoSyozaiti.Text = "0"
		Me.lblNoSyozaiti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txtKaijo.AcceptsReturn = True
		Me.txtKaijo.BackColor = System.Drawing.SystemColors.Window
		Me.txtKaijo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKaijo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKaijo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtKaijo.Location = New System.Drawing.Point(107, 91)
		Me.txtKaijo.MaxLength = 8
		Me.txtKaijo.Name = "txtKaijo"
		Me.txtKaijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKaijo.Size = New System.Drawing.Size(162, 19)
		Me.txtKaijo.TabIndex = 157
		Me.txtHassei.AcceptsReturn = True
		Me.txtHassei.BackColor = System.Drawing.SystemColors.Window
		Me.txtHassei.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHassei.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHassei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtHassei.Location = New System.Drawing.Point(107, 67)
		Me.txtHassei.MaxLength = 8
		Me.txtHassei.Name = "txtHassei"
		Me.txtHassei.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHassei.Size = New System.Drawing.Size(162, 19)
		Me.txtHassei.TabIndex = 156
		Me.txtSyozaiti.AcceptsReturn = True
		Me.txtSyozaiti.BackColor = System.Drawing.SystemColors.Window
		Me.txtSyozaiti.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSyozaiti.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSyozaiti.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSyozaiti.Location = New System.Drawing.Point(107, 115)
		Me.txtSyozaiti.MaxLength = 25
		Me.txtSyozaiti.Name = "txtSyozaiti"
		Me.txtSyozaiti.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSyozaiti.Size = New System.Drawing.Size(358, 19)
		Me.txtSyozaiti.TabIndex = 155
		Me.lblKaijo.AutoSize = True
		Me.lblKaijo.Location = New System.Drawing.Point(9, 91)
		Me.lblKaijo.Name = "lblKaijo"
		Me.lblKaijo.Size = New System.Drawing.Size(89, 12)
		Me.lblKaijo.TabIndex = 154
		Me.lblKaijo.Text = "警報解除ヘッダー"
		Me.lblHassei.AutoSize = True
		Me.lblHassei.Location = New System.Drawing.Point(9, 67)
		Me.lblHassei.Name = "lblHassei"
		Me.lblHassei.Size = New System.Drawing.Size(89, 12)
		Me.lblHassei.TabIndex = 153
		Me.lblHassei.Text = "警報発生ヘッダー"
		Me.lblSyozaiti.AutoSize = True
		Me.lblSyozaiti.Location = New System.Drawing.Point(9, 115)
		Me.lblSyozaiti.Name = "lblSyozaiti"
		Me.lblSyozaiti.Size = New System.Drawing.Size(65, 12)
		Me.lblSyozaiti.TabIndex = 152
		Me.lblSyozaiti.Text = "所在地情報"
		Me._txtMessage_12.AcceptsReturn = True
		Me._txtMessage_12.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_12.Enabled = False

	End Sub
End Class
