Partial Class frmWL21HW
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWL21HW))
		Me._txtMessage_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMessage.SetIndex(_txtMessage_12, CType(12, Short))
		Me._txtMessage_12.Location = New System.Drawing.Point(67, 395)
		Me._txtMessage_12.MaxLength = 0
		Me._txtMessage_12.Name = "_txtMessage_12"
		Me._txtMessage_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_12.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_12.TabIndex = 150
		Me._txtMessage_12.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_12.Visible = False
		Me._txtMessage_11.AcceptsReturn = True
		Me._txtMessage_11.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_11.Enabled = False
		Me._txtMessage_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMessage.SetIndex(_txtMessage_11, CType(11, Short))
		Me._txtMessage_11.Location = New System.Drawing.Point(64, 386)
		Me._txtMessage_11.MaxLength = 30
		Me._txtMessage_11.Name = "_txtMessage_11"
		Me._txtMessage_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_11.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_11.TabIndex = 52
		Me._txtMessage_11.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_11.Visible = False
		Me._txtMessage_10.AcceptsReturn = True
		Me._txtMessage_10.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_10, CType(10, Short))
		Me._txtMessage_10.Location = New System.Drawing.Point(107, 366)
		Me._txtMessage_10.MaxLength = 30
		Me._txtMessage_10.Name = "_txtMessage_10"
		Me._txtMessage_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_10.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_10.TabIndex = 50
		Me._txtMessage_10.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_9.AcceptsReturn = True
		Me._txtMessage_9.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_9, CType(9, Short))
		Me._txtMessage_9.Location = New System.Drawing.Point(107, 342)
		Me._txtMessage_9.MaxLength = 30
		Me._txtMessage_9.Name = "_txtMessage_9"
		Me._txtMessage_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_9.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_9.TabIndex = 48
		Me._txtMessage_9.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_8.AcceptsReturn = True
		Me._txtMessage_8.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_8, CType(8, Short))
		Me._txtMessage_8.Location = New System.Drawing.Point(107, 318)
		Me._txtMessage_8.MaxLength = 30
		Me._txtMessage_8.Name = "_txtMessage_8"
		Me._txtMessage_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_8.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_8.TabIndex = 46
		Me._txtMessage_8.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_7.AcceptsReturn = True
		Me._txtMessage_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_7, CType(7, Short))
		Me._txtMessage_7.Location = New System.Drawing.Point(107, 294)
		Me._txtMessage_7.MaxLength = 30
		Me._txtMessage_7.Name = "_txtMessage_7"
		Me._txtMessage_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_7.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_7.TabIndex = 44
		Me._txtMessage_7.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_6.AcceptsReturn = True
		Me._txtMessage_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_6, CType(6, Short))
		Me._txtMessage_6.Location = New System.Drawing.Point(107, 270)
		Me._txtMessage_6.MaxLength = 30
		Me._txtMessage_6.Name = "_txtMessage_6"
		Me._txtMessage_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_6.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_6.TabIndex = 42
		Me._txtMessage_6.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_5.AcceptsReturn = True
		Me._txtMessage_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_5, CType(5, Short))
		Me._txtMessage_5.Location = New System.Drawing.Point(107, 246)
		Me._txtMessage_5.MaxLength = 30
		Me._txtMessage_5.Name = "_txtMessage_5"
		Me._txtMessage_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_5.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_5.TabIndex = 40
		Me._txtMessage_5.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_4.AcceptsReturn = True
		Me._txtMessage_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_4, CType(4, Short))
		Me._txtMessage_4.Location = New System.Drawing.Point(107, 222)
		Me._txtMessage_4.MaxLength = 30
		Me._txtMessage_4.Name = "_txtMessage_4"
		Me._txtMessage_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_4.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_4.TabIndex = 38
		Me._txtMessage_4.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_3.AcceptsReturn = True
		Me._txtMessage_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_3, CType(3, Short))
		Me._txtMessage_3.Location = New System.Drawing.Point(107, 198)
		Me._txtMessage_3.MaxLength = 30
		Me._txtMessage_3.Name = "_txtMessage_3"
		Me._txtMessage_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_3.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_3.TabIndex = 36
		Me._txtMessage_3.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_2.AcceptsReturn = True
		Me._txtMessage_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_2, CType(2, Short))
		Me._txtMessage_2.Location = New System.Drawing.Point(107, 174)
		Me._txtMessage_2.MaxLength = 30
		Me._txtMessage_2.Name = "_txtMessage_2"
		Me._txtMessage_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_2.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_2.TabIndex = 34
		Me._txtMessage_2.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._txtMessage_1.AcceptsReturn = True
		Me._txtMessage_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtMessage_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMessage_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMessage_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtMessage.SetIndex(_txtMessage_1, CType(1, Short))
		Me._txtMessage_1.Location = New System.Drawing.Point(107, 150)
		Me._txtMessage_1.MaxLength = 30
		Me._txtMessage_1.Name = "_txtMessage_1"
		Me._txtMessage_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMessage_1.Size = New System.Drawing.Size(609, 19)
		Me._txtMessage_1.TabIndex = 32
		Me._txtMessage_1.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me._lblMojiSuu_12.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_12, CType(12, Short))
		Me._lblMojiSuu_12.Location = New System.Drawing.Point(724, 392)
		Me._lblMojiSuu_12.Name = "_lblMojiSuu_12"
		Me._lblMojiSuu_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_12.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_12.TabIndex = 151
		Me._lblMojiSuu_12.Text = "50"
		Me._lblMojiSuu_12.Visible = False
		Me._lblMes_12.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_12, CType(12, Short))
		Me._lblMes_12.Location = New System.Drawing.Point(7, 395)
		Me._lblMes_12.Name = "_lblMes_12"
		Me._lblMes_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_12.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_12.TabIndex = 149
		Me._lblMes_12.Text = "定期通報"
		Me._lblMes_12.Visible = False
		Me.lblLimitHelp.BackColor = System.Drawing.SystemColors.Control
		Me.lblLimitHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLimitHelp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblLimitHelp.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblLimitHelp.Location = New System.Drawing.Point(366, 404)
		Me.lblLimitHelp.Name = "lblLimitHelp"
		Me.lblLimitHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLimitHelp.Size = New System.Drawing.Size(393, 57)
		Me.lblLimitHelp.TabIndex = 87
		Me.lblLimitHelp.Text = "Label5"
		Me.lblLimitHelp.Visible = False
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(401, 392)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(73, 17)
		Me.Label1.TabIndex = 65
		Me.Label1.Text = "文字の種類"
		Me.Label1.Visible = False
		Me._lblMojiSuu_11.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_11, CType(11, Short))
		Me._lblMojiSuu_11.Location = New System.Drawing.Point(716, 384)
		Me._lblMojiSuu_11.Name = "_lblMojiSuu_11"
		Me._lblMojiSuu_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_11.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_11.TabIndex = 64
		Me._lblMojiSuu_11.Text = "50"
		Me._lblMojiSuu_11.Visible = False
		Me._lblMojiSuu_10.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_10, CType(10, Short))
		Me._lblMojiSuu_10.Location = New System.Drawing.Point(731, 366)
		Me._lblMojiSuu_10.Name = "_lblMojiSuu_10"
		Me._lblMojiSuu_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_10.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_10.TabIndex = 63
		Me._lblMojiSuu_10.Text = "50"
		Me._lblMojiSuu_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMojiSuu_9.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_9, CType(9, Short))
		Me._lblMojiSuu_9.Location = New System.Drawing.Point(731, 342)
		Me._lblMojiSuu_9.Name = "_lblMojiSuu_9"
		Me._lblMojiSuu_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_9.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_9.TabIndex = 62
		Me._lblMojiSuu_9.Text = "50"
		Me._lblMojiSuu_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMojiSuu_8.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_8, CType(8, Short))
		Me._lblMojiSuu_8.Location = New System.Drawing.Point(731, 318)
		Me._lblMojiSuu_8.Name = "_lblMojiSuu_8"
		Me._lblMojiSuu_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_8.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_8.TabIndex = 61
		Me._lblMojiSuu_8.Text = "50"
		Me._lblMojiSuu_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMojiSuu_7.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_7, CType(7, Short))
		Me._lblMojiSuu_7.Location = New System.Drawing.Point(731, 294)
		Me._lblMojiSuu_7.Name = "_lblMojiSuu_7"
		Me._lblMojiSuu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_7.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_7.TabIndex = 60
		Me._lblMojiSuu_7.Text = "50"
		Me._lblMojiSuu_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMojiSuu_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_6, CType(6, Short))
		Me._lblMojiSuu_6.Location = New System.Drawing.Point(731, 270)
		Me._lblMojiSuu_6.Name = "_lblMojiSuu_6"
		Me._lblMojiSuu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_6.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_6.TabIndex = 59
		Me._lblMojiSuu_6.Text = "50"
		Me._lblMojiSuu_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMojiSuu_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_5, CType(5, Short))
		Me._lblMojiSuu_5.Location = New System.Drawing.Point(731, 246)
		Me._lblMojiSuu_5.Name = "_lblMojiSuu_5"
		Me._lblMojiSuu_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_5.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_5.TabIndex = 58
		Me._lblMojiSuu_5.Text = "50"
		Me._lblMojiSuu_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMojiSuu_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_4, CType(4, Short))
		Me._lblMojiSuu_4.Location = New System.Drawing.Point(731, 222)
		Me._lblMojiSuu_4.Name = "_lblMojiSuu_4"
		Me._lblMojiSuu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_4.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_4.TabIndex = 57
		Me._lblMojiSuu_4.Text = "50"
		Me._lblMojiSuu_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMojiSuu_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_3, CType(3, Short))
		Me._lblMojiSuu_3.Location = New System.Drawing.Point(731, 198)
		Me._lblMojiSuu_3.Name = "_lblMojiSuu_3"
		Me._lblMojiSuu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_3.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_3.TabIndex = 56
		Me._lblMojiSuu_3.Text = "50"
		Me._lblMojiSuu_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMojiSuu_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_2, CType(2, Short))
		Me._lblMojiSuu_2.Location = New System.Drawing.Point(731, 174)
		Me._lblMojiSuu_2.Name = "_lblMojiSuu_2"
		Me._lblMojiSuu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_2.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_2.TabIndex = 55
		Me._lblMojiSuu_2.Text = "50"
		Me._lblMojiSuu_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMojiSuu_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblMojiSuu_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMojiSuu_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMojiSuu.SetIndex(_lblMojiSuu_1, CType(1, Short))
		Me._lblMojiSuu_1.Location = New System.Drawing.Point(731, 150)
		Me._lblMojiSuu_1.Name = "_lblMojiSuu_1"
		Me._lblMojiSuu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMojiSuu_1.Size = New System.Drawing.Size(25, 17)
		Me._lblMojiSuu_1.TabIndex = 54
		Me._lblMojiSuu_1.Text = "50"
		Me._lblMojiSuu_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Label2_12.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(_Label2_12, CType(12, Short))
		Me._Label2_12.Location = New System.Drawing.Point(716, 40)
		Me._Label2_12.Name = "_Label2_12"
		Me._Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_12.Size = New System.Drawing.Size(50, 17)
		Me._Label2_12.TabIndex = 53
		Me._Label2_12.Text = "文字数"
		Me._Label2_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._lblMes_11.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_11, CType(11, Short))
		Me._lblMes_11.Location = New System.Drawing.Point(1, 386)
		Me._lblMes_11.Name = "_lblMes_11"
		Me._lblMes_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_11.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_11.TabIndex = 51
		Me._lblMes_11.Text = "復電"
		Me._lblMes_11.Visible = False
		Me._lblMes_10.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_10, CType(10, Short))
		Me._lblMes_10.Location = New System.Drawing.Point(9, 366)
		Me._lblMes_10.Name = "_lblMes_10"
		Me._lblMes_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_10.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_10.TabIndex = 49
		Me._lblMes_10.Text = "定期通報"
		Me._lblMes_9.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_9, CType(9, Short))
		Me._lblMes_9.Location = New System.Drawing.Point(9, 342)
		Me._lblMes_9.Name = "_lblMes_9"
		Me._lblMes_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_9.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_9.TabIndex = 47
		Me._lblMes_9.Text = "停電・復電"
		Me._lblMes_8.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_8, CType(8, Short))
		Me._lblMes_8.Location = New System.Drawing.Point(9, 318)
		Me._lblMes_8.Name = "_lblMes_8"
		Me._lblMes_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_8.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_8.TabIndex = 45
		Me._lblMes_8.Text = "入力８"
		Me._lblMes_7.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_7, CType(7, Short))
		Me._lblMes_7.Location = New System.Drawing.Point(9, 294)
		Me._lblMes_7.Name = "_lblMes_7"
		Me._lblMes_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_7.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_7.TabIndex = 43
		Me._lblMes_7.Text = "入力７"
		Me._lblMes_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_6, CType(6, Short))
		Me._lblMes_6.Location = New System.Drawing.Point(9, 270)
		Me._lblMes_6.Name = "_lblMes_6"
		Me._lblMes_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_6.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_6.TabIndex = 41
		Me._lblMes_6.Text = "入力６"
		Me._lblMes_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_5, CType(5, Short))
		Me._lblMes_5.Location = New System.Drawing.Point(9, 246)
		Me._lblMes_5.Name = "_lblMes_5"
		Me._lblMes_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_5.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_5.TabIndex = 39
		Me._lblMes_5.Text = "入力５"
		Me._lblMes_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_4, CType(4, Short))
		Me._lblMes_4.Location = New System.Drawing.Point(9, 222)
		Me._lblMes_4.Name = "_lblMes_4"
		Me._lblMes_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_4.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_4.TabIndex = 37
		Me._lblMes_4.Text = "入力４"
		Me._lblMes_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_3, CType(3, Short))
		Me._lblMes_3.Location = New System.Drawing.Point(9, 198)
		Me._lblMes_3.Name = "_lblMes_3"
		Me._lblMes_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_3.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_3.TabIndex = 35
		Me._lblMes_3.Text = "入力３"
		Me._lblMes_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_2, CType(2, Short))
		Me._lblMes_2.Location = New System.Drawing.Point(9, 174)
		Me._lblMes_2.Name = "_lblMes_2"
		Me._lblMes_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_2.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_2.TabIndex = 33
		Me._lblMes_2.Text = "入力２"
		Me._lblMes_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblMes_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMes_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMes_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.SetIndex(_lblMes_1, CType(1, Short))
		Me._lblMes_1.Location = New System.Drawing.Point(9, 150)
		Me._lblMes_1.Name = "_lblMes_1"
		Me._lblMes_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMes_1.Size = New System.Drawing.Size(65, 17)
		Me._lblMes_1.TabIndex = 31
		Me._lblMes_1.Text = "入力１"
		Me._Picture1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Picture1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.SetIndex(_Picture1_1, CType(1, Short))
		Me._Picture1_1.Location = New System.Drawing.Point(8, 119)
		Me._Picture1_1.Name = "_Picture1_1"
		Me._Picture1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_1.Size = New System.Drawing.Size(777, 401)
		Me._Picture1_1.TabIndex = 17
		Me.TabStrip1.Location = New System.Drawing.Point(0, 95)
		Me.TabStrip1.Name = "TabStrip1"
		Me.TabStrip1.OcxState = CType(resources.GetObject("TabStrip1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.TabStrip1.Tabs.Add(, , "全体の設定")
		Me.TabStrip1.Tabs.Add(, , "通報先の設定(音声)")
		Me.TabStrip1.Tabs.Add(, , "通報先の設定(SMS)")
		Me.TabStrip1.Tabs.Add(, , "メッセージの設定")
		Me.TabStrip1.Tabs.Add(, , "装置情報")
		Me.TabStrip1.Size = New System.Drawing.Size(793, 479)
		Me.TabStrip1.TabIndex = 0
		Me.lblVersion.BackColor = System.Drawing.SystemColors.Control
		Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblVersion.Enabled = False
		Me.lblVersion.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblVersion.Location = New System.Drawing.Point(664, 79)
		Me.lblVersion.Name = "lblVersion"
		Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblVersion.Size = New System.Drawing.Size(129, 17)
		Me.lblVersion.TabIndex = 102
		Me.lblVersion.Text = "???"
		Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblVersion.Visible = False
		Me.lblProsessMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblProsessMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblProsessMsg.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblProsessMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblProsessMsg.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblProsessMsg.Location = New System.Drawing.Point(0, 23)
		Me.lblProsessMsg.Name = "lblProsessMsg"
		Me.lblProsessMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblProsessMsg.Size = New System.Drawing.Size(793, 73)
		Me.lblProsessMsg.TabIndex = 68
		Me.lblProsessMsg.Text = "Form_Loadで設定"
		Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(0, 23)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(793, 73)
		Me.Label4.TabIndex = 67
		Me.mnuFileRef.SetIndex(_mnuFileRef_0, CType(0, Short))
		Me._mnuFileRef_0.Name = "_mnuFileRef_0"
		Me._mnuFileRef_0.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_0.Text = "file0"
		Me.mnuFileRef.SetIndex(_mnuFileRef_1, CType(1, Short))
		Me._mnuFileRef_1.Name = "_mnuFileRef_1"
		Me._mnuFileRef_1.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_1.Text = "file1"
		Me.mnuFileRef.SetIndex(_mnuFileRef_2, CType(2, Short))
		Me._mnuFileRef_2.Name = "_mnuFileRef_2"
		Me._mnuFileRef_2.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_2.Text = "file2"
		Me.mnuFileRef.SetIndex(_mnuFileRef_3, CType(3, Short))
		Me._mnuFileRef_3.Name = "_mnuFileRef_3"
		Me._mnuFileRef_3.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_3.Text = "file3"
		Me.mnuFileRef.SetIndex(_mnuFileRef_4, CType(4, Short))
		Me._mnuFileRef_4.Name = "_mnuFileRef_4"
		Me._mnuFileRef_4.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_4.Text = "file4"
		Me.mnuFileRef.SetIndex(_mnuFileRef_5, CType(5, Short))
		Me._mnuFileRef_5.Name = "_mnuFileRef_5"
		Me._mnuFileRef_5.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_5.Text = "file5"
		Me.mnuFileRef.SetIndex(_mnuFileRef_6, CType(6, Short))
		Me._mnuFileRef_6.Name = "_mnuFileRef_6"
		Me._mnuFileRef_6.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_6.Text = "file6"
		Me.mnuFileRef.SetIndex(_mnuFileRef_7, CType(7, Short))
		Me._mnuFileRef_7.Name = "_mnuFileRef_7"
		Me._mnuFileRef_7.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_7.Text = "file7"
		Me.mnuFileRef.SetIndex(_mnuFileRef_8, CType(8, Short))
		Me._mnuFileRef_8.Name = "_mnuFileRef_8"
		Me._mnuFileRef_8.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_8.Text = "file8"
		Me.mnuFileRef.SetIndex(_mnuFileRef_9, CType(9, Short))
		Me._mnuFileRef_9.Name = "_mnuFileRef_9"
		Me._mnuFileRef_9.Size = New System.Drawing.Size(215, 22)
		Me._mnuFileRef_9.Text = "file9"
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSendData, Me.mnuSelPort, Me.mnuHelp})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(794, 24)
		Me.MainMenu1.TabIndex = 103
		Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewConfigFile, Me.mnuOpenConfigFile, Me.mnuOverwriteFile, Me.mnuMakeConfigFile, Me.mnuReadTransFile, Me.mnuEndOfApp, Me.mnuSep1, Me._mnuFileRef_0, Me._mnuFileRef_1, Me._mnuFileRef_2, Me._mnuFileRef_3, Me._mnuFileRef_4, Me._mnuFileRef_5, Me._mnuFileRef_6, Me._mnuFileRef_7, Me._mnuFileRef_8, Me._mnuFileRef_9})
		Me.mnuFile.Name = "mnuFile"
		Me.mnuFile.Size = New System.Drawing.Size(60, 20)
		Me.mnuFile.Text = "ﾌｧｲﾙ(&F)"
		Me.mnuNewConfigFile.Name = "mnuNewConfigFile"
		Me.mnuNewConfigFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
		Me.mnuNewConfigFile.Size = New System.Drawing.Size(215, 22)
		Me.mnuNewConfigFile.Text = "新規作成(&N)"
		Me.mnuOpenConfigFile.Name = "mnuOpenConfigFile"
		Me.mnuOpenConfigFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.mnuOpenConfigFile.Size = New System.Drawing.Size(215, 22)
		Me.mnuOpenConfigFile.Text = "設定ファイルを開く(&O)..."
		Me.mnuOverwriteFile.Name = "mnuOverwriteFile"
		Me.mnuOverwriteFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.mnuOverwriteFile.Size = New System.Drawing.Size(215, 22)
		Me.mnuOverwriteFile.Text = "上書き保存(&S)"
		Me.mnuMakeConfigFile.Name = "mnuMakeConfigFile"
		Me.mnuMakeConfigFile.Size = New System.Drawing.Size(215, 22)
		Me.mnuMakeConfigFile.Text = "名前を付けて保存(&A)..."
		Me.mnuReadTransFile.Name = "mnuReadTransFile"
		Me.mnuReadTransFile.Size = New System.Drawing.Size(215, 22)
		Me.mnuReadTransFile.Text = "本体から設定を読み込む(&R)..."
		Me.mnuEndOfApp.Name = "mnuEndOfApp"
		Me.mnuEndOfApp.Size = New System.Drawing.Size(215, 22)
		Me.mnuEndOfApp.Text = "終了(&X)"
		Me.mnuSep1.Name = "mnuSep1"
		Me.mnuSep1.Size = New System.Drawing.Size(212, 6)
		Me.mnuSendData.Name = "mnuSendData"
		Me.mnuSendData.Size = New System.Drawing.Size(115, 20)
		Me.mnuSendData.Text = "設定内容の転送(&R)"
		Me.mnuSelPort.Name = "mnuSelPort"
		Me.mnuSelPort.Size = New System.Drawing.Size(106, 20)
		Me.mnuSelPort.Text = "通信ﾎﾟｰﾄ設定(&O)"
		Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewVersion})
		Me.mnuHelp.Name = "mnuHelp"
		Me.mnuHelp.Size = New System.Drawing.Size(62, 20)
		Me.mnuHelp.Text = "ヘルプ(&H)"
		Me.mnuViewVersion.Name = "mnuViewVersion"
		Me.mnuViewVersion.Size = New System.Drawing.Size(135, 22)
		Me.mnuViewVersion.Text = "ﾊﾞｰｼﾞｮﾝ情報"
		Me.pnlZentai.Controls.Add(Me.GroupBox7)
		Me.pnlZentai.Controls.Add(Me.GroupBox6)
		Me.pnlZentai.Controls.Add(Me.GroupBox5)
		Me.pnlZentai.Controls.Add(Me.GroupBox4)
		Me.pnlZentai.Controls.Add(Me.GroupBox3)
		Me.pnlZentai.Controls.Add(Me.GroupBox2)
		Me.pnlZentai.Controls.Add(Me.GroupBox1)
		Me.pnlZentai.Location = New System.Drawing.Point(8, 119)
		Me.pnlZentai.Name = "pnlZentai"
		Me.pnlZentai.Size = New System.Drawing.Size(777, 401)
		Me.pnlZentai.TabIndex = 104
		Me.GroupBox7.Controls.Add(Me.Label24)
		Me.GroupBox7.Controls.Add(Me.Label23)
		Me.GroupBox7.Controls.Add(Me.Label22)
		Me.GroupBox7.Controls.Add(Me.Label21)
		Me.GroupBox7.Controls.Add(Me.Label20)
		Me.GroupBox7.Controls.Add(Me.Label18)
		Me.GroupBox7.Controls.Add(Me.txtJidouNo6)
		Me.GroupBox7.Controls.Add(Me.txtJidouNo5)
		Me.GroupBox7.Controls.Add(Me.txtJidouNo4)
		Me.GroupBox7.Controls.Add(Me.txtJidouNo3)
		Me.GroupBox7.Controls.Add(Me.txtJidouNo2)
		Me.GroupBox7.Controls.Add(Me.txtJidouNo1)
		Me.GroupBox7.Location = New System.Drawing.Point(432, 182)
		Me.GroupBox7.Name = "GroupBox7"
		Me.GroupBox7.Size = New System.Drawing.Size(268, 182)
		Me.GroupBox7.TabIndex = 6
		Me.GroupBox7.TabStop = False
		Me.GroupBox7.Text = "着信を許可する電話番号"
		Me.Label24.AutoSize = True
		Me.Label24.Location = New System.Drawing.Point(14, 153)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(11, 12)
		Me.Label24.TabIndex = 11
		Me.Label24.Text = "6"
		Me.Label23.AutoSize = True
		Me.Label23.Location = New System.Drawing.Point(14, 127)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(11, 12)
		Me.Label23.TabIndex = 10
		Me.Label23.Text = "5"
		Me.Label22.AutoSize = True
		Me.Label22.Location = New System.Drawing.Point(14, 101)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(11, 12)
		Me.Label22.TabIndex = 9
		Me.Label22.Text = "4"
		Me.Label21.AutoSize = True
		Me.Label21.Location = New System.Drawing.Point(14, 75)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(11, 12)
		Me.Label21.TabIndex = 8
		Me.Label21.Text = "3"
		Me.Label20.AutoSize = True
		Me.Label20.Location = New System.Drawing.Point(14, 49)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(11, 12)
		Me.Label20.TabIndex = 7
		Me.Label20.Text = "2"
		Me.Label18.AutoSize = True
		Me.Label18.Location = New System.Drawing.Point(14, 23)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(11, 12)
		Me.Label18.TabIndex = 6
		Me.Label18.Text = "1"
		Me.GroupBox6.Controls.Add(Me.rdbNoJidou)
		Me.GroupBox6.Controls.Add(Me.rdbJidouAny)
		Me.GroupBox6.Controls.Add(Me.rdbJidou1min)
		Me.GroupBox6.Controls.Add(Me.rdbJidouSitei)
		Me.GroupBox6.Location = New System.Drawing.Point(432, 76)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(268, 96)
		Me.GroupBox6.TabIndex = 5
		Me.GroupBox6.TabStop = False
		Me.GroupBox6.Text = "着信許可（入力信号の状態確認）"
		Me.rdbNoJidou.AutoSize = True
		Me.rdbNoJidou.Location = New System.Drawing.Point(10, 18)
		Me.rdbNoJidou.Name = "rdbNoJidou"
		Me.rdbNoJidou.Size = New System.Drawing.Size(83, 16)
		Me.rdbNoJidou.TabIndex = 3
		Me.rdbNoJidou.TabStop = True
		Me.rdbNoJidou.Text = "着信しない"
		Me.rdbNoJidou.UseVisualStyleBackColor = True
		Me.rdbJidouAny.AutoSize = True
		Me.rdbJidouAny.Location = New System.Drawing.Point(10, 36)
		Me.rdbJidouAny.Name = "rdbJidouAny"
		Me.rdbJidouAny.Size = New System.Drawing.Size(119, 16)
		Me.rdbJidouAny.TabIndex = 2
		Me.rdbJidouAny.TabStop = True
		Me.rdbJidouAny.Text = "無条件に着信する"
		Me.rdbJidouAny.UseVisualStyleBackColor = True
		Me.rdbJidou1min.AutoSize = True
		Me.rdbJidou1min.Location = New System.Drawing.Point(10, 54)
		Me.rdbJidou1min.Name = "rdbJidou1min"
		Me.rdbJidou1min.Size = New System.Drawing.Size(197, 16)
		Me.rdbJidou1min.TabIndex = 1
		Me.rdbJidou1min.TabStop = True
		Me.rdbJidou1min.Text = "着信ベルが1分鳴ったら着信する"
		Me.rdbJidou1min.UseVisualStyleBackColor = True
		Me.rdbJidouSitei.AutoSize = True
		Me.rdbJidouSitei.Location = New System.Drawing.Point(10, 72)
		Me.rdbJidouSitei.Name = "rdbJidouSitei"
		Me.rdbJidouSitei.Size = New System.Drawing.Size(227, 16)
		Me.rdbJidouSitei.TabIndex = 0
		Me.rdbJidouSitei.TabStop = True
		Me.rdbJidouSitei.Text = "着信を許可した電話番号のみ着信する"
		Me.rdbJidouSitei.UseVisualStyleBackColor = True
		Me.GroupBox5.Controls.Add(Me.Label17)
		Me.GroupBox5.Controls.Add(Me.chkInAB8)
		Me.GroupBox5.Controls.Add(Me.chkInAB7)
		Me.GroupBox5.Controls.Add(Me.chkInAB6)
		Me.GroupBox5.Controls.Add(Me.chkInAB5)
		Me.GroupBox5.Controls.Add(Me.chkInAB4)
		Me.GroupBox5.Controls.Add(Me.chkInAB3)
		Me.GroupBox5.Controls.Add(Me.chkInAB2)
		Me.GroupBox5.Controls.Add(Me.chkInAB1)
		Me.GroupBox5.Location = New System.Drawing.Point(235, 160)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(179, 204)
		Me.GroupBox5.TabIndex = 4
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "外部入力信号の仕様"
		Me.Label17.ForeColor = System.Drawing.Color.Blue
		Me.Label17.Location = New System.Drawing.Point(11, 133)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(155, 30)
		Me.Label17.TabIndex = 8
		Me.Label17.Text = "チェックを入れるとb接点入力に対応します"
		Me.chkInAB8.AutoSize = True
		Me.chkInAB8.Location = New System.Drawing.Point(90, 101)
		Me.chkInAB8.Name = "chkInAB8"
		Me.chkInAB8.Size = New System.Drawing.Size(54, 16)
		Me.chkInAB8.TabIndex = 7
		Me.chkInAB8.Text = "入力8"
		Me.chkInAB8.UseVisualStyleBackColor = True
		Me.chkInAB7.AutoSize = True
		Me.chkInAB7.Location = New System.Drawing.Point(90, 75)
		Me.chkInAB7.Name = "chkInAB7"
		Me.chkInAB7.Size = New System.Drawing.Size(54, 16)
		Me.chkInAB7.TabIndex = 6
		Me.chkInAB7.Text = "入力7"
		Me.chkInAB7.UseVisualStyleBackColor = True
		Me.chkInAB6.AutoSize = True
		Me.chkInAB6.Location = New System.Drawing.Point(90, 49)
		Me.chkInAB6.Name = "chkInAB6"
		Me.chkInAB6.Size = New System.Drawing.Size(54, 16)
		Me.chkInAB6.TabIndex = 5
		Me.chkInAB6.Text = "入力6"
		Me.chkInAB6.UseVisualStyleBackColor = True
		Me.chkInAB5.AutoSize = True
		Me.chkInAB5.Location = New System.Drawing.Point(90, 23)
		Me.chkInAB5.Name = "chkInAB5"
		Me.chkInAB5.Size = New System.Drawing.Size(54, 16)
		Me.chkInAB5.TabIndex = 4
		Me.chkInAB5.Text = "入力5"
		Me.chkInAB5.UseVisualStyleBackColor = True
		Me.chkInAB4.AutoSize = True
		Me.chkInAB4.Location = New System.Drawing.Point(12, 101)
		Me.chkInAB4.Name = "chkInAB4"
		Me.chkInAB4.Size = New System.Drawing.Size(54, 16)
		Me.chkInAB4.TabIndex = 3
		Me.chkInAB4.Text = "入力4"
		Me.chkInAB4.UseVisualStyleBackColor = True
		Me.chkInAB3.AutoSize = True
		Me.chkInAB3.Location = New System.Drawing.Point(12, 75)
		Me.chkInAB3.Name = "chkInAB3"
		Me.chkInAB3.Size = New System.Drawing.Size(54, 16)
		Me.chkInAB3.TabIndex = 2
		Me.chkInAB3.Text = "入力3"
		Me.chkInAB3.UseVisualStyleBackColor = True
		Me.chkInAB2.AutoSize = True
		Me.chkInAB2.Location = New System.Drawing.Point(12, 49)
		Me.chkInAB2.Name = "chkInAB2"
		Me.chkInAB2.Size = New System.Drawing.Size(54, 16)
		Me.chkInAB2.TabIndex = 1
		Me.chkInAB2.Text = "入力2"
		Me.chkInAB2.UseVisualStyleBackColor = True
		Me.chkInAB1.AutoSize = True
		Me.chkInAB1.Location = New System.Drawing.Point(13, 23)
		Me.chkInAB1.Name = "chkInAB1"
		Me.chkInAB1.Size = New System.Drawing.Size(54, 16)
		Me.chkInAB1.TabIndex = 0
		Me.chkInAB1.Text = "入力1"
		Me.chkInAB1.UseVisualStyleBackColor = True
		Me.GroupBox4.Controls.Add(Me.chkSMSKobetu)
	End Sub
#End Region 
End Class
