Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOuter
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Visual Basic 6.0 Frame デザイナへの互換性を提供するための呼び出しです。
		'注意: 次のプロシージャは Visual Basic 6.0 Frame デザイナで必要です。
		'Windows フォーム デザイナを使用して変更できます。
		'コード エディタを使用して変更しないでください。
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents _cmdNum_10 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_9 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_8 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_7 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_6 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_5 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_4 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_3 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_2 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_1 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_0 As System.Windows.Forms.Button
    Public WithEvents cmdNum As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使用して変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOuter))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me._cmdNum_10 = New System.Windows.Forms.Button()
        Me._cmdNum_9 = New System.Windows.Forms.Button()
        Me._cmdNum_8 = New System.Windows.Forms.Button()
        Me._cmdNum_7 = New System.Windows.Forms.Button()
        Me._cmdNum_6 = New System.Windows.Forms.Button()
        Me._cmdNum_5 = New System.Windows.Forms.Button()
        Me._cmdNum_4 = New System.Windows.Forms.Button()
        Me._cmdNum_3 = New System.Windows.Forms.Button()
        Me._cmdNum_2 = New System.Windows.Forms.Button()
        Me._cmdNum_1 = New System.Windows.Forms.Button()
        Me._cmdNum_0 = New System.Windows.Forms.Button()
        Me.cmdNum = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        CType(Me.cmdNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "外線発信番号"
        Me.ClientSize = New System.Drawing.Size(120, 96)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmOuter"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton = Me.cmdCancel
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.Size = New System.Drawing.Size(121, 25)
        Me.cmdCancel.Location = New System.Drawing.Point(0, 72)
        Me.cmdCancel.TabIndex = 11
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        Me._cmdNum_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_10.Text = "なし"
        Me._cmdNum_10.Size = New System.Drawing.Size(121, 25)
        Me._cmdNum_10.Location = New System.Drawing.Point(0, 48)
        Me._cmdNum_10.TabIndex = 10
        Me._cmdNum_10.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_10.CausesValidation = True
        Me._cmdNum_10.Enabled = True
        Me._cmdNum_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_10.TabStop = True
        Me._cmdNum_10.Name = "_cmdNum_10"
        Me._cmdNum_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_9.Text = "９"
        Me._cmdNum_9.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_9.Location = New System.Drawing.Point(96, 24)
        Me._cmdNum_9.TabIndex = 9
        Me._cmdNum_9.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_9.CausesValidation = True
        Me._cmdNum_9.Enabled = True
        Me._cmdNum_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_9.TabStop = True
        Me._cmdNum_9.Name = "_cmdNum_9"
        Me._cmdNum_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_8.Text = "８"
        Me._cmdNum_8.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_8.Location = New System.Drawing.Point(72, 24)
        Me._cmdNum_8.TabIndex = 8
        Me._cmdNum_8.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_8.CausesValidation = True
        Me._cmdNum_8.Enabled = True
        Me._cmdNum_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_8.TabStop = True
        Me._cmdNum_8.Name = "_cmdNum_8"
        Me._cmdNum_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_7.Text = "７"
        Me._cmdNum_7.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_7.Location = New System.Drawing.Point(48, 24)
        Me._cmdNum_7.TabIndex = 7
        Me._cmdNum_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_7.CausesValidation = True
        Me._cmdNum_7.Enabled = True
        Me._cmdNum_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_7.TabStop = True
        Me._cmdNum_7.Name = "_cmdNum_7"
        Me._cmdNum_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_6.Text = "６"
        Me._cmdNum_6.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_6.Location = New System.Drawing.Point(24, 24)
        Me._cmdNum_6.TabIndex = 6
        Me._cmdNum_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_6.CausesValidation = True
        Me._cmdNum_6.Enabled = True
        Me._cmdNum_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_6.TabStop = True
        Me._cmdNum_6.Name = "_cmdNum_6"
        Me._cmdNum_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_5.Text = "５"
        Me._cmdNum_5.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_5.Location = New System.Drawing.Point(0, 24)
        Me._cmdNum_5.TabIndex = 5
        Me._cmdNum_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_5.CausesValidation = True
        Me._cmdNum_5.Enabled = True
        Me._cmdNum_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_5.TabStop = True
        Me._cmdNum_5.Name = "_cmdNum_5"
        Me._cmdNum_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_4.Text = "４"
        Me._cmdNum_4.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_4.Location = New System.Drawing.Point(96, 0)
        Me._cmdNum_4.TabIndex = 4
        Me._cmdNum_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_4.CausesValidation = True
        Me._cmdNum_4.Enabled = True
        Me._cmdNum_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_4.TabStop = True
        Me._cmdNum_4.Name = "_cmdNum_4"
        Me._cmdNum_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_3.Text = "３"
        Me._cmdNum_3.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_3.Location = New System.Drawing.Point(72, 0)
        Me._cmdNum_3.TabIndex = 3
        Me._cmdNum_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_3.CausesValidation = True
        Me._cmdNum_3.Enabled = True
        Me._cmdNum_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_3.TabStop = True
        Me._cmdNum_3.Name = "_cmdNum_3"
        Me._cmdNum_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_2.Text = "２"
        Me._cmdNum_2.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_2.Location = New System.Drawing.Point(48, 0)
        Me._cmdNum_2.TabIndex = 2
        Me._cmdNum_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_2.CausesValidation = True
        Me._cmdNum_2.Enabled = True
        Me._cmdNum_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_2.TabStop = True
        Me._cmdNum_2.Name = "_cmdNum_2"
        Me._cmdNum_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_1.Text = "１"
        Me._cmdNum_1.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_1.Location = New System.Drawing.Point(24, 0)
        Me._cmdNum_1.TabIndex = 1
        Me._cmdNum_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_1.CausesValidation = True
        Me._cmdNum_1.Enabled = True
        Me._cmdNum_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_1.TabStop = True
        Me._cmdNum_1.Name = "_cmdNum_1"
        Me._cmdNum_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdNum_0.Text = "０"
        Me._cmdNum_0.Size = New System.Drawing.Size(25, 25)
        Me._cmdNum_0.Location = New System.Drawing.Point(0, 0)
        Me._cmdNum_0.TabIndex = 0
        Me._cmdNum_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_0.CausesValidation = True
        Me._cmdNum_0.Enabled = True
        Me._cmdNum_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_0.TabStop = True
        Me._cmdNum_0.Name = "_cmdNum_0"
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(_cmdNum_10)
        Me.Controls.Add(_cmdNum_9)
        Me.Controls.Add(_cmdNum_8)
        Me.Controls.Add(_cmdNum_7)
        Me.Controls.Add(_cmdNum_6)
        Me.Controls.Add(_cmdNum_5)
        Me.Controls.Add(_cmdNum_4)
        Me.Controls.Add(_cmdNum_3)
        Me.Controls.Add(_cmdNum_2)
        Me.Controls.Add(_cmdNum_1)
        Me.Controls.Add(_cmdNum_0)
        Me.cmdNum.SetIndex(_cmdNum_10, CType(10, Short))
        Me.cmdNum.SetIndex(_cmdNum_9, CType(9, Short))
        Me.cmdNum.SetIndex(_cmdNum_8, CType(8, Short))
        Me.cmdNum.SetIndex(_cmdNum_7, CType(7, Short))
        Me.cmdNum.SetIndex(_cmdNum_6, CType(6, Short))
        Me.cmdNum.SetIndex(_cmdNum_5, CType(5, Short))
        Me.cmdNum.SetIndex(_cmdNum_4, CType(4, Short))
        Me.cmdNum.SetIndex(_cmdNum_3, CType(3, Short))
        Me.cmdNum.SetIndex(_cmdNum_2, CType(2, Short))
        Me.cmdNum.SetIndex(_cmdNum_1, CType(1, Short))
        Me.cmdNum.SetIndex(_cmdNum_0, CType(0, Short))
        CType(Me.cmdNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
	End Sub
#End Region
End Class
