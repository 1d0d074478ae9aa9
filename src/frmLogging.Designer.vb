Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmLogging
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
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents txtLog As System.Windows.Forms.TextBox
	Public WithEvents mnuCOM As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents _mnuCOM_1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuCOM_2 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuCOM_3 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuCOM_4 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuCOM_5 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuCOM_6 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuCOM_7 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuCOM_8 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuCOM_9 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuConnect As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLogging))
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command1 = New System.Windows.Forms.Button
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.cmdClose = New System.Windows.Forms.Button
		Me.txtLog = New System.Windows.Forms.TextBox
		Me.mnuCOM = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(components)
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.mnuConnect = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuCOM_1 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuCOM_2 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuCOM_3 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuCOM_4 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuCOM_5 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuCOM_6 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuCOM_7 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuCOM_8 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuCOM_9 = New System.Windows.Forms.ToolStripMenuItem
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip1
		'
		Me.ToolTip1.Active = True
		CType(Me.mnuCOM, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Text = "ログ"
		Me.ClientSize = New System.Drawing.Size(389, 432)
		Me.Location = New System.Drawing.Point(10, 29)
		Me.ControlBox = False
		Me.Icon = CType(resources.GetObject("frmLogging.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.Enabled = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "frmLogging"
		Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Command1.Text = "ログファイルを開く"
		Me.Command1.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command1.Size = New System.Drawing.Size(97, 25)
		Me.Command1.Location = New System.Drawing.Point(200, 400)
		Me.Command1.TabIndex = 2
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.CausesValidation = True
		Me.Command1.Enabled = True
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.TabStop = True
		Me.Command1.Name = "Command1"
		Me.Timer1.Interval = 1
		Me.Timer1.Enabled = True
		Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdClose.Text = "閉じる"
		Me.cmdClose.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdClose.Size = New System.Drawing.Size(81, 25)
		Me.cmdClose.Location = New System.Drawing.Point(304, 400)
		Me.cmdClose.TabIndex = 1
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.CausesValidation = True
		Me.cmdClose.Enabled = True
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.TabStop = True
		Me.cmdClose.Name = "cmdClose"
		Me.txtLog.AutoSize = False
		Me.txtLog.Font = New System.Drawing.Font("ＭＳ 明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtLog.Size = New System.Drawing.Size(385, 393)
		Me.txtLog.Location = New System.Drawing.Point(0, 0)
		Me.txtLog.Multiline = True
		Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.txtLog.WordWrap = False
		Me.txtLog.TabIndex = 0
		Me.txtLog.AcceptsReturn = True
		Me.txtLog.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtLog.BackColor = System.Drawing.SystemColors.Window
		Me.txtLog.CausesValidation = True
		Me.txtLog.Enabled = True
		Me.txtLog.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLog.HideSelection = True
		Me.txtLog.ReadOnly = False
		Me.txtLog.MaxLength = 0
		Me.txtLog.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLog.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLog.TabStop = True
		Me.txtLog.Visible = True
		Me.txtLog.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtLog.Name = "txtLog"
		Me.mnuConnect.Name = "mnuConnect"
		Me.mnuConnect.Text = "接続(&C)"
		Me.mnuConnect.Checked = False
		Me.mnuConnect.Enabled = True
		Me.mnuConnect.Visible = True
		Me._mnuCOM_1.Name = "_mnuCOM_1"
		Me._mnuCOM_1.Text = "COM1"
		Me._mnuCOM_1.Checked = False
		Me._mnuCOM_1.Enabled = True
		Me._mnuCOM_1.Visible = True
		Me._mnuCOM_2.Name = "_mnuCOM_2"
		Me._mnuCOM_2.Text = "COM2"
		Me._mnuCOM_2.Checked = False
		Me._mnuCOM_2.Enabled = True
		Me._mnuCOM_2.Visible = True
		Me._mnuCOM_3.Name = "_mnuCOM_3"
		Me._mnuCOM_3.Text = "COM3"
		Me._mnuCOM_3.Checked = False
		Me._mnuCOM_3.Enabled = True
		Me._mnuCOM_3.Visible = True
		Me._mnuCOM_4.Name = "_mnuCOM_4"
		Me._mnuCOM_4.Text = "COM4"
		Me._mnuCOM_4.Checked = False
		Me._mnuCOM_4.Enabled = True
		Me._mnuCOM_4.Visible = True
		Me._mnuCOM_5.Name = "_mnuCOM_5"
		Me._mnuCOM_5.Text = "COM5"
		Me._mnuCOM_5.Checked = False
		Me._mnuCOM_5.Enabled = True
		Me._mnuCOM_5.Visible = True
		Me._mnuCOM_6.Name = "_mnuCOM_6"
		Me._mnuCOM_6.Text = "COM6"
		Me._mnuCOM_6.Checked = False
		Me._mnuCOM_6.Enabled = True
		Me._mnuCOM_6.Visible = True
		Me._mnuCOM_7.Name = "_mnuCOM_7"
		Me._mnuCOM_7.Text = "COM7"
		Me._mnuCOM_7.Checked = False
		Me._mnuCOM_7.Enabled = True
		Me._mnuCOM_7.Visible = True
		Me._mnuCOM_8.Name = "_mnuCOM_8"
		Me._mnuCOM_8.Text = "COM8"
		Me._mnuCOM_8.Checked = False
		Me._mnuCOM_8.Enabled = True
		Me._mnuCOM_8.Visible = True
		Me._mnuCOM_9.Name = "_mnuCOM_9"
		Me._mnuCOM_9.Text = "COM9"
		Me._mnuCOM_9.Checked = False
		Me._mnuCOM_9.Enabled = True
		Me._mnuCOM_9.Visible = True
		Me.Controls.Add(Command1)
		Me.Controls.Add(cmdClose)
		Me.Controls.Add(txtLog)
		Me.mnuCOM.SetIndex(_mnuCOM_1, CType(1, Short))
		Me.mnuCOM.SetIndex(_mnuCOM_2, CType(2, Short))
		Me.mnuCOM.SetIndex(_mnuCOM_3, CType(3, Short))
		Me.mnuCOM.SetIndex(_mnuCOM_4, CType(4, Short))
		Me.mnuCOM.SetIndex(_mnuCOM_5, CType(5, Short))
		Me.mnuCOM.SetIndex(_mnuCOM_6, CType(6, Short))
		Me.mnuCOM.SetIndex(_mnuCOM_7, CType(7, Short))
		Me.mnuCOM.SetIndex(_mnuCOM_8, CType(8, Short))
		Me.mnuCOM.SetIndex(_mnuCOM_9, CType(9, Short))
		CType(Me.mnuCOM, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnect})
		Me.mnuConnect.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuCOM_1, Me._mnuCOM_2, Me._mnuCOM_3, Me._mnuCOM_4, Me._mnuCOM_5, Me._mnuCOM_6, Me._mnuCOM_7, Me._mnuCOM_8, Me._mnuCOM_9})
		Me.Controls.Add(MainMenu1)
		Me.MainMenu1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
