Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmEditCenter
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
	Public WithEvents cmdOuter As System.Windows.Forms.Button
	Public WithEvents txtCmd As System.Windows.Forms.TextBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents lstCommand As System.Windows.Forms.ListBox
	Public WithEvents cmbCenter As System.Windows.Forms.ComboBox
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lblCmd As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。 
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEditCenter))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdOuter = New System.Windows.Forms.Button
        Me.txtCmd = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lstCommand = New System.Windows.Forms.ListBox
        Me.cmbCenter = New System.Windows.Forms.ComboBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblCmd = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmEditCenter
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "携帯ﾒｰﾙｾﾝﾀｰ設定"
        Me.ClientSize = New System.Drawing.Size(389, 432)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.ControlBox = False
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmEditCenter"
        '
        'cmdOuter
        '
        Me.cmdOuter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOuter.Text = "外線発信番号..."
        Me.cmdOuter.Size = New System.Drawing.Size(97, 21)
        Me.cmdOuter.Location = New System.Drawing.Point(288, 144)
        Me.cmdOuter.TabIndex = 11
        Me.cmdOuter.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOuter.CausesValidation = True
        Me.cmdOuter.Enabled = True
        Me.cmdOuter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOuter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOuter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOuter.TabStop = True
        Me.cmdOuter.Name = "cmdOuter"
        '
        'txtCmd
        '
        Me.txtCmd.AutoSize = False
        Me.txtCmd.Size = New System.Drawing.Size(377, 33)
        Me.txtCmd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCmd.Location = New System.Drawing.Point(8, 168)
        Me.txtCmd.Multiline = True
        Me.txtCmd.TabIndex = 5
        Me.txtCmd.Text = "Text1"
        Me.txtCmd.AcceptsReturn = True
        Me.txtCmd.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtCmd.BackColor = System.Drawing.SystemColors.Window
        Me.txtCmd.CausesValidation = True
        Me.txtCmd.Enabled = True
        Me.txtCmd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCmd.HideSelection = True
        Me.txtCmd.ReadOnly = False
        Me.txtCmd.MaxLength = 0
        Me.txtCmd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCmd.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCmd.TabStop = True
        Me.txtCmd.Visible = True
        Me.txtCmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCmd.Name = "txtCmd"
        '
        'cmdCancel
        '
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton = Me.cmdCancel
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.Size = New System.Drawing.Size(89, 25)
        Me.cmdCancel.Location = New System.Drawing.Point(296, 400)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        '
        'cmdOK
        '
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "OK"
        Me.AcceptButton = Me.cmdOK
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.Location = New System.Drawing.Point(8, 400)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        '
        'lstCommand
        '
        Me.lstCommand.Size = New System.Drawing.Size(177, 163)
        Me.lstCommand.Location = New System.Drawing.Point(8, 224)
        Me.lstCommand.TabIndex = 2
        Me.lstCommand.TabStop = False
        Me.lstCommand.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lstCommand.BackColor = System.Drawing.SystemColors.Window
        Me.lstCommand.CausesValidation = True
        Me.lstCommand.Enabled = True
        Me.lstCommand.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstCommand.IntegralHeight = True
        Me.lstCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstCommand.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.lstCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCommand.Sorted = False
        Me.lstCommand.Visible = True
        Me.lstCommand.MultiColumn = False
        Me.lstCommand.Name = "lstCommand"
        '
        'cmbCenter
        '
        Me.cmbCenter.Size = New System.Drawing.Size(281, 20)
        Me.cmbCenter.Location = New System.Drawing.Point(104, 7)
        Me.cmbCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCenter.TabIndex = 1
        Me.cmbCenter.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCenter.CausesValidation = True
        Me.cmbCenter.Enabled = True
        Me.cmbCenter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbCenter.IntegralHeight = True
        Me.cmbCenter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCenter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbCenter.Sorted = False
        Me.cmbCenter.TabStop = True
        Me.cmbCenter.Visible = True
        Me.cmbCenter.Name = "cmbCenter"
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblInfo.Text = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(377, 105)
        Me.lblInfo.Location = New System.Drawing.Point(6, 32)
        Me.lblInfo.TabIndex = 10
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInfo.Enabled = True
        Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInfo.UseMnemonic = True
        Me.lblInfo.Visible = True
        Me.lblInfo.AutoSize = False
        Me.lblInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo.Name = "lblInfo"
        '
        'Label5
        '
        Me.Label5.Text = "文字の説明"
        Me.Label5.Size = New System.Drawing.Size(73, 17)
        Me.Label5.Location = New System.Drawing.Point(200, 208)
        Me.Label5.TabIndex = 9
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = False
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.Text = "手順詳細"
        Me.Label4.Size = New System.Drawing.Size(73, 17)
        Me.Label4.Location = New System.Drawing.Point(8, 208)
        Me.Label4.TabIndex = 8
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.Text = "コマンドの説明"
        Me.Label3.Size = New System.Drawing.Size(193, 169)
        Me.Label3.Location = New System.Drawing.Point(192, 224)
        Me.Label3.TabIndex = 7
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        '
        'lblCmd
        '
        Me.lblCmd.Text = "手順文字列"
        Me.lblCmd.Size = New System.Drawing.Size(73, 17)
        Me.lblCmd.Location = New System.Drawing.Point(8, 144)
        Me.lblCmd.TabIndex = 6
        Me.lblCmd.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCmd.BackColor = System.Drawing.SystemColors.Control
        Me.lblCmd.Enabled = True
        Me.lblCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCmd.UseMnemonic = True
        Me.lblCmd.Visible = True
        Me.lblCmd.AutoSize = False
        Me.lblCmd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCmd.Name = "lblCmd"
        '
        'Label1
        '
        Me.Label1.Text = "携帯メールセンター"
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(cmdOuter)
        Me.Controls.Add(txtCmd)
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(lstCommand)
        Me.Controls.Add(cmbCenter)
        Me.Controls.Add(lblInfo)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(lblCmd)
        Me.Controls.Add(Label1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
