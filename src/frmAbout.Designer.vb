<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAbout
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
	Public WithEvents lblProduct As System.Windows.Forms.Label
	Public WithEvents lblVersion As System.Windows.Forms.Label
	Public WithEvents lblMaker As System.Windows.Forms.Label
	Public WithEvents cmdOK As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblProduct = New System.Windows.Forms.Label()
		Me.lblVersion = New System.Windows.Forms.Label()
		Me.lblMaker = New System.Windows.Forms.Label()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		Me.lblProduct.Location = New System.Drawing.Point(16, 16)
		Me.lblProduct.Name = "lblProduct"
		Me.lblProduct.Size = New System.Drawing.Size(288, 20)
		Me.lblVersion.Location = New System.Drawing.Point(16, 44)
		Me.lblVersion.Name = "lblVersion"
		Me.lblVersion.Size = New System.Drawing.Size(288, 20)
		Me.lblMaker.Location = New System.Drawing.Point(16, 72)
		Me.lblMaker.Name = "lblMaker"
		Me.lblMaker.Size = New System.Drawing.Size(288, 20)
		Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.cmdOK.Location = New System.Drawing.Point(120, 104)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(81, 25)
		Me.cmdOK.Text = "OK"
		Me.AcceptButton = Me.cmdOK
		Me.ClientSize = New System.Drawing.Size(320, 141)
		Me.Controls.Add(Me.lblProduct)
		Me.Controls.Add(Me.lblVersion)
		Me.Controls.Add(Me.lblMaker)
		Me.Controls.Add(Me.cmdOK)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAbout"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
