<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSendData21w
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public WithEvents picStep As System.Windows.Forms.PictureBox
	Public WithEvents lblStep As System.Windows.Forms.Label
	Public WithEvents cmdNext As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.picStep = New System.Windows.Forms.PictureBox()
		Me.lblStep = New System.Windows.Forms.Label()
		Me.cmdNext = New System.Windows.Forms.Button()
		Me.cmdCancel = New System.Windows.Forms.Button()
		CType(Me.picStep, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.picStep.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picStep.Location = New System.Drawing.Point(12, 12)
		Me.picStep.Name = "picStep"
		Me.picStep.Size = New System.Drawing.Size(480, 300)
		Me.picStep.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.lblStep.Location = New System.Drawing.Point(12, 320)
		Me.lblStep.Name = "lblStep"
		Me.lblStep.Size = New System.Drawing.Size(480, 36)
		Me.cmdNext.Location = New System.Drawing.Point(300, 364)
		Me.cmdNext.Name = "cmdNext"
		Me.cmdNext.Size = New System.Drawing.Size(92, 27)
		Me.cmdNext.Text = "次へ(&N)"
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.Location = New System.Drawing.Point(400, 364)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(92, 27)
		Me.cmdCancel.Text = "キャンセル"
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(504, 403)
		Me.Controls.Add(Me.picStep)
		Me.Controls.Add(Me.lblStep)
		Me.Controls.Add(Me.cmdNext)
		Me.Controls.Add(Me.cmdCancel)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSendData21w"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		CType(Me.picStep, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
