Partial Class frmWL21HW
    Inherits System.Windows.Forms.Form

    'メモ: 変更するには、Windows フォーム デザイナを使用します。  
    'コード エディタを使って変更しないでください。
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWL21HW))
        '
        'chkINSMS3_1
        '
        Me.chkINSMS3_1.UseVisualStyleBackColor = True
        '
        'chkINSMS2_1
        '
        Me.chkINSMS2_1.AutoSize = True
        Me.chkINSMS2_1.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_1.Name = "chkINSMS2_1"
        Me.chkINSMS2_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_1.TabIndex = 1
        Me.chkINSMS2_1.Text = "入力2"
        Me.chkINSMS2_1.UseVisualStyleBackColor = True
        '
        'chkINSMS1_1
        '
        Me.chkINSMS1_1.AutoSize = True
        Me.chkINSMS1_1.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_1.Name = "chkINSMS1_1"
        Me.chkINSMS1_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_1.TabIndex = 1
        Me.chkINSMS1_1.Text = "入力1"
        Me.chkINSMS1_1.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS1
        '
        Me.lblTelNumSMS1.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS1.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS1.Name = "lblTelNumSMS1"
        Me.lblTelNumSMS1.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS1.TabIndex = 0
        Me.lblTelNumSMS1.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel5
        '
        Me.gpbSMSTel5.Controls.Add(Me.chkTeihukuSMS_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkTeikiSMS_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS8_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS7_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS6_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS5_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS4_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS3_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS2_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS1_5)
        Me.gpbSMSTel5.Controls.Add(Me.txtTelNumSMS5)
        Me.gpbSMSTel5.Controls.Add(Me.lblTelNumSMS5)
        Me.gpbSMSTel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel5.Location = New System.Drawing.Point(400, 136)
        Me.gpbSMSTel5.Name = "gpbSMSTel5"
        Me.gpbSMSTel5.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel5.TabIndex = 4
        Me.gpbSMSTel5.TabStop = False
        Me.gpbSMSTel5.Text = "通報先５"
        '
        'chkTeihukuSMS_5
        '
        Me.chkTeihukuSMS_5.AutoSize = True
        Me.chkTeihukuSMS_5.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_5.Name = "chkTeihukuSMS_5"
        Me.chkTeihukuSMS_5.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_5.TabIndex = 5
        Me.chkTeihukuSMS_5.Text = "停電復電"
        Me.chkTeihukuSMS_5.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_5
        '
        Me.chkTeikiSMS_5.AutoSize = True
        Me.chkTeikiSMS_5.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_5.Name = "chkTeikiSMS_5"
        Me.chkTeikiSMS_5.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_5.TabIndex = 5
        Me.chkTeikiSMS_5.Text = "定期通報"
        Me.chkTeikiSMS_5.UseVisualStyleBackColor = True
        '
        'chkINSMS8_5
        '
        Me.chkINSMS8_5.AutoSize = True
        Me.chkINSMS8_5.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_5.Name = "chkINSMS8_5"
        Me.chkINSMS8_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_5.TabIndex = 5
        Me.chkINSMS8_5.Text = "入力8"
        Me.chkINSMS8_5.UseVisualStyleBackColor = True
        '
        'chkINSMS7_5
        '
        Me.chkINSMS7_5.AutoSize = True
        Me.chkINSMS7_5.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_5.Name = "chkINSMS7_5"
        Me.chkINSMS7_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_5.TabIndex = 5
        Me.chkINSMS7_5.Text = "入力7"
        Me.chkINSMS7_5.UseVisualStyleBackColor = True
        '
        'chkINSMS6_5
        '
        Me.chkINSMS6_5.AutoSize = True
        Me.chkINSMS6_5.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_5.Name = "chkINSMS6_5"
        Me.chkINSMS6_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_5.TabIndex = 5
        Me.chkINSMS6_5.Text = "入力6"
        Me.chkINSMS6_5.UseVisualStyleBackColor = True
        '
        'chkINSMS5_5
        '
        Me.chkINSMS5_5.AutoSize = True
        Me.chkINSMS5_5.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_5.Name = "chkINSMS5_5"
        Me.chkINSMS5_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_5.TabIndex = 5
        Me.chkINSMS5_5.Text = "入力5"
        Me.chkINSMS5_5.UseVisualStyleBackColor = True
        '
        'chkINSMS4_5
        '
        Me.chkINSMS4_5.AutoSize = True
        Me.chkINSMS4_5.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_5.Name = "chkINSMS4_5"
        Me.chkINSMS4_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_5.TabIndex = 5
        Me.chkINSMS4_5.Text = "入力4"
        Me.chkINSMS4_5.UseVisualStyleBackColor = True
        '
        'chkINSMS3_5
        '
        Me.chkINSMS3_5.AutoSize = True
        Me.chkINSMS3_5.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_5.Name = "chkINSMS3_5"
        Me.chkINSMS3_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_5.TabIndex = 5
        Me.chkINSMS3_5.Text = "入力3"
        Me.chkINSMS3_5.UseVisualStyleBackColor = True
        '
        'chkINSMS2_5
        '
        Me.chkINSMS2_5.AutoSize = True
        Me.chkINSMS2_5.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_5.Name = "chkINSMS2_5"
        Me.chkINSMS2_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_5.TabIndex = 5
        Me.chkINSMS2_5.Text = "入力2"
        Me.chkINSMS2_5.UseVisualStyleBackColor = True
        '
        'chkINSMS1_5
        '
        Me.chkINSMS1_5.AutoSize = True
        Me.chkINSMS1_5.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_5.Name = "chkINSMS1_5"
        Me.chkINSMS1_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_5.TabIndex = 5
        Me.chkINSMS1_5.Text = "入力1"
        Me.chkINSMS1_5.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS5
        '
        Me.lblTelNumSMS5.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS5.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS5.Name = "lblTelNumSMS5"
        Me.lblTelNumSMS5.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS5.TabIndex = 0
        Me.lblTelNumSMS5.Text = "通報先のSMS電話番号"
        '
        'ToolTip2
        '
        Me.ToolTip2.AutoPopDelay = 9000
        Me.ToolTip2.InitialDelay = 500
        Me.ToolTip2.ReshowDelay = 100
        '
        'frmWL21HW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(794, 526)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblProsessMsg)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.pnlZentai)
        Me.Controls.Add(Me._Picture1_1)
        Me.Controls.Add(Me.TabStrip1)
        Me.Controls.Add(Me.pnlSMS)
        Me.Controls.Add(Me._Picture1_0)
        Me.Controls.Add(Me._Picture1_2)
        Me.Controls.Add(Me.pnlKakuninn)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 41)
        Me.MaximizeBox = False
        Me.Name = "frmWL21HW"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WhiteLock110の設定"
        CType(Me.nudITeiFuku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Picture1_0.ResumeLayout(False)
        Me._Frame2_2.ResumeLayout(False)
        Me._Frame2_2.PerformLayout()
        Me._Frame2_6.ResumeLayout(False)
        Me._Frame2_6.PerformLayout()
        Me._Frame2_5.ResumeLayout(False)
        Me._Frame2_5.PerformLayout()
        Me._Frame2_4.ResumeLayout(False)
        Me._Frame2_4.PerformLayout()
        Me._Frame2_3.ResumeLayout(False)
        Me._Frame2_3.PerformLayout()
        Me._Frame2_1.ResumeLayout(False)
        Me._Frame2_1.PerformLayout()
        Me._Picture1_2.ResumeLayout(False)
        Me._Picture1_2.PerformLayout()
        CType(Me.TabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Frame2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInputType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTelType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdOuter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCTMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMailCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMojiSuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTelNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuFileRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optAnyOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBlackOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCircuit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optMustCall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optReceive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.pnlZentai.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlKakuninn.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.pnlSMS.ResumeLayout(False)
        Me.gpbSMSTel6.ResumeLayout(False)
        Me.gpbSMSTel6.PerformLayout()
        Me.gpbSMSTel4.ResumeLayout(False)
        Me.gpbSMSTel4.PerformLayout()
        Me.gpbSMSTel3.ResumeLayout(False)
        Me.gpbSMSTel3.PerformLayout()
        Me.gpbSMSTel2.ResumeLayout(False)
        Me.gpbSMSTel2.PerformLayout()
        Me.gpbSMSTel1.ResumeLayout(False)
        Me.gpbSMSTel1.PerformLayout()
        Me.gpbSMSTel5.ResumeLayout(False)
        Me.gpbSMSTel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
