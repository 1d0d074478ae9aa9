<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDontShow
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents txtSendValue As System.Windows.Forms.TextBox
	Public WithEvents txtLog As System.Windows.Forms.TextBox
	Public WithEvents cmdDelComuniMemo As System.Windows.Forms.Button
	Public WithEvents txtComuniStatus As System.Windows.Forms.TextBox
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'Windows フォーム デザイナで必要です。
	'このプロシージャは Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDontShow))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Picture1 = New System.Windows.Forms.PictureBox()
		Me.txtSendValue = New System.Windows.Forms.TextBox()
		Me.txtLog = New System.Windows.Forms.TextBox()
		Me.cmdDelComuniMemo = New System.Windows.Forms.Button()
		Me.txtComuniStatus = New System.Windows.Forms.TextBox()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Text = "非表示用フォーム"
		Me.ClientSize = New System.Drawing.Size(539, 569)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.ControlBox = False
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "frmDontShow"
		Picture1.Size = New System.Drawing.Size(273, 25)
		Picture1.Location = New System.Drawing.Point(80, 536)
		Picture1.TabIndex = 8
		Picture1.Dock = System.Windows.Forms.DockStyle.None
		Picture1.BackColor = System.Drawing.SystemColors.Control
		Picture1.CausesValidation = True
		Picture1.Enabled = True
		Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Picture1.TabStop = True
		Picture1.Visible = True
		Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Picture1.Name = "Picture1"
		txtSendValue.AutoSize = False
		txtSendValue.Size = New System.Drawing.Size(511, 175)
		txtSendValue.Location = New System.Drawing.Point(15, 36)
		txtSendValue.Multiline = True
		txtSendValue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		txtSendValue.TabIndex = 7
		txtSendValue.AcceptsReturn = True
		txtSendValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		txtSendValue.BackColor = System.Drawing.SystemColors.Window
		txtSendValue.CausesValidation = True
		txtSendValue.Enabled = True
		txtSendValue.ForeColor = System.Drawing.SystemColors.WindowText
		txtSendValue.HideSelection = True
		txtSendValue.ReadOnly = False
		txtSendValue.MaxLength = 0
		txtSendValue.Cursor = System.Windows.Forms.Cursors.IBeam
		txtSendValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		txtSendValue.TabStop = True
		txtSendValue.Visible = True
		txtSendValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		txtSendValue.Name = "txtSendValue"
		txtLog.AutoSize = False
		txtLog.Size = New System.Drawing.Size(511, 85)
		txtLog.Location = New System.Drawing.Point(15, 441)
		txtLog.Multiline = True
		txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
		txtLog.WordWrap = False
		txtLog.TabIndex = 6
		txtLog.AcceptsReturn = True
		txtLog.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		txtLog.BackColor = System.Drawing.SystemColors.Window
		txtLog.CausesValidation = True
		txtLog.Enabled = True
		txtLog.ForeColor = System.Drawing.SystemColors.WindowText
		txtLog.HideSelection = True
		txtLog.ReadOnly = False
		txtLog.MaxLength = 0
		txtLog.Cursor = System.Windows.Forms.Cursors.IBeam
		txtLog.RightToLeft = System.Windows.Forms.RightToLeft.No
		txtLog.TabStop = True
		txtLog.Visible = True
		txtLog.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		txtLog.Name = "txtLog"
		cmdDelComuniMemo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		cmdDelComuniMemo.Text = "通信ログ削除"
		cmdDelComuniMemo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		cmdDelComuniMemo.Size = New System.Drawing.Size(88, 25)
		cmdDelComuniMemo.Location = New System.Drawing.Point(360, 534)
		cmdDelComuniMemo.TabIndex = 5
		cmdDelComuniMemo.BackColor = System.Drawing.SystemColors.Control
		cmdDelComuniMemo.CausesValidation = True
		cmdDelComuniMemo.Enabled = True
		cmdDelComuniMemo.ForeColor = System.Drawing.SystemColors.ControlText
		cmdDelComuniMemo.Cursor = System.Windows.Forms.Cursors.Default
		cmdDelComuniMemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmdDelComuniMemo.TabStop = True
		cmdDelComuniMemo.Name = "cmdDelComuniMemo"
		txtComuniStatus.AutoSize = False
		txtComuniStatus.Size = New System.Drawing.Size(511, 169)
		txtComuniStatus.Location = New System.Drawing.Point(15, 240)
		txtComuniStatus.Multiline = True
		txtComuniStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		txtComuniStatus.TabIndex = 4
		txtComuniStatus.AcceptsReturn = True
		txtComuniStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		txtComuniStatus.BackColor = System.Drawing.SystemColors.Window
		txtComuniStatus.CausesValidation = True
		txtComuniStatus.Enabled = True
		txtComuniStatus.ForeColor = System.Drawing.SystemColors.WindowText
		txtComuniStatus.HideSelection = True
		txtComuniStatus.ReadOnly = False
		txtComuniStatus.MaxLength = 0
		txtComuniStatus.Cursor = System.Windows.Forms.Cursors.IBeam
		txtComuniStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		txtComuniStatus.TabStop = True
		txtComuniStatus.Visible = True
		txtComuniStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		txtComuniStatus.Name = "txtComuniStatus"
		cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		cmdClose.Text = "閉じる"
		cmdClose.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		cmdClose.Size = New System.Drawing.Size(73, 25)
		cmdClose.Location = New System.Drawing.Point(459, 534)
		cmdClose.TabIndex = 0
		cmdClose.BackColor = System.Drawing.SystemColors.Control
		cmdClose.CausesValidation = True
		cmdClose.Enabled = True
		cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmdClose.TabStop = True
		cmdClose.Name = "cmdClose"
		Label2.Text = "録音音声"
		Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Label2.ForeColor = System.Drawing.Color.FromARGB(0, 0, 128)
		Label2.Size = New System.Drawing.Size(57, 13)
		Label2.Location = New System.Drawing.Point(16, 544)
		Label2.TabIndex = 9
		Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Label2.BackColor = System.Drawing.Color.Transparent
		Label2.Enabled = True
		Label2.Cursor = System.Windows.Forms.Cursors.Default
		Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label2.UseMnemonic = True
		Label2.Visible = True
		Label2.AutoSize = True
		Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Label2.Name = "Label2"
		Label5.Text = "記録済みのログ"
		Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Label5.ForeColor = System.Drawing.Color.FromARGB(0, 0, 128)
		Label5.Size = New System.Drawing.Size(99, 13)
		Label5.Location = New System.Drawing.Point(15, 423)
		Label5.TabIndex = 3
		Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Label5.BackColor = System.Drawing.Color.Transparent
		Label5.Enabled = True
		Label5.Cursor = System.Windows.Forms.Cursors.Default
		Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label5.UseMnemonic = True
		Label5.Visible = True
		Label5.AutoSize = True
		Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
		Label5.Name = "Label5"
		Label3.Text = "通信プロセス"
		Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Label3.ForeColor = System.Drawing.Color.FromARGB(0, 0, 128)
		Label3.Size = New System.Drawing.Size(85, 13)
		Label3.Location = New System.Drawing.Point(15, 222)
		Label3.TabIndex = 2
		Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Label3.BackColor = System.Drawing.Color.Transparent
		Label3.Enabled = True
		Label3.Cursor = System.Windows.Forms.Cursors.Default
		Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label3.UseMnemonic = True
		Label3.Visible = True
		Label3.AutoSize = True
		Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Label3.Name = "Label3"
		Label1.Text = "送信コード"
		Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Label1.ForeColor = System.Drawing.Color.FromARGB(0, 0, 128)
		Label1.Size = New System.Drawing.Size(71, 13)
		Label1.Location = New System.Drawing.Point(18, 18)
		Label1.TabIndex = 1
		Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Label1.BackColor = System.Drawing.Color.Transparent
		Label1.Enabled = True
		Label1.Cursor = System.Windows.Forms.Cursors.Default
		Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label1.UseMnemonic = True
		Label1.Visible = True
		Label1.AutoSize = True
		Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Label1.Name = "Label1"
		Me.Controls.Add(Picture1)
		Me.Controls.Add(txtSendValue)
		Me.Controls.Add(txtLog)
		Me.Controls.Add(cmdDelComuniMemo)
		Me.Controls.Add(txtComuniStatus)
		Me.Controls.Add(cmdClose)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label5)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label1)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
