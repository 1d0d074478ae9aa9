Partial Friend Class frmWL21HW
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	Public WithEvents lblCT As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblCTMS As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblInfo As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblMailCenter As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblMes As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblMojiSuu As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblTelNum As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents mnuFileRef As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents optAnyOne As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optBlackOut As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optCircuit As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optMustCall As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optReceive As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents txtMessage As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtTelNum As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents mnuNewConfigFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuOpenConfigFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuOverwriteFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuMakeConfigFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuReadTransFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuEndOfApp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSep1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _mnuFileRef_0 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuFileRef_1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuFileRef_2 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuFileRef_3 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuFileRef_4 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuFileRef_5 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuFileRef_6 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuFileRef_7 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuFileRef_8 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuFileRef_9 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSendData As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSelPort As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuViewVersion As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
#End Region 
End Class
