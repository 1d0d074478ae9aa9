Partial Class frmWL21HW
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkIN4_1 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.nudITeiFuku = New System.Windows.Forms.NumericUpDown()
        Me.nudIN8 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN7 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN6 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN5 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN4 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN3 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN2 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN1 = New System.Windows.Forms.NumericUpDown()
        Me.txtJidouNo1 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo2 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo3 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo4 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo5 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo6 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS6 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS5 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS4 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS3 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS2 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS1 = New System.Windows.Forms.TextBox()
        Me.cmbTeikiDay = New System.Windows.Forms.ComboBox()
        Me.cmbTeikiTime = New System.Windows.Forms.ComboBox()
        Me.chkSMSKobetu = New System.Windows.Forms.CheckBox()
        Me._Picture1_0 = New System.Windows.Forms.Panel()
        Me._Frame2_2 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_2 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_2 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_2 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_2 = New System.Windows.Forms.Label()
        Me._Frame2_6 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_6 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_6 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_6 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_6 = New System.Windows.Forms.Label()
        Me._Frame2_5 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_5 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_5 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_5 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_5 = New System.Windows.Forms.Label()
        Me._Frame2_4 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_4 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_4 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_4 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_4 = New System.Windows.Forms.Label()
        Me._Frame2_3 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_3 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_3 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_3 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_3 = New System.Windows.Forms.Label()
        Me._Frame2_1 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_1 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_1 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_1 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_1 = New System.Windows.Forms.Label()
        Me._cmdCenter_5 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me._Picture1_2 = New System.Windows.Forms.Panel()
        Me.lblMessInfo = New System.Windows.Forms.Label()
        Me.lblNoKaijo = New System.Windows.Forms.Label()
        Me.lblNoHassei = New System.Windows.Forms.Label()
        Me.lblNoSyozaiti = New System.Windows.Forms.Label()
        Me.txtKaijo = New System.Windows.Forms.TextBox()
        Me.txtHassei = New System.Windows.Forms.TextBox()
        Me.txtSyozaiti = New System.Windows.Forms.TextBox()
        Me.lblKaijo = New System.Windows.Forms.Label()
        Me.lblHassei = New System.Windows.Forms.Label()
        Me.lblSyozaiti = New System.Windows.Forms.Label()
        Me._txtMessage_12 = New System.Windows.Forms.TextBox()
        Me._txtMessage_11 = New System.Windows.Forms.TextBox()
        Me._txtMessage_10 = New System.Windows.Forms.TextBox()
        Me._txtMessage_9 = New System.Windows.Forms.TextBox()
        Me._txtMessage_8 = New System.Windows.Forms.TextBox()
        Me._txtMessage_7 = New System.Windows.Forms.TextBox()
        Me._txtMessage_6 = New System.Windows.Forms.TextBox()
        Me._txtMessage_5 = New System.Windows.Forms.TextBox()
        Me._txtMessage_4 = New System.Windows.Forms.TextBox()
        Me._txtMessage_3 = New System.Windows.Forms.TextBox()
        Me._txtMessage_2 = New System.Windows.Forms.TextBox()
        Me._txtMessage_1 = New System.Windows.Forms.TextBox()
        Me._lblMojiSuu_12 = New System.Windows.Forms.Label()
        Me._lblMes_12 = New System.Windows.Forms.Label()
        Me.lblLimitHelp = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_11 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_10 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_9 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_8 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_7 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_6 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_5 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_4 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_3 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_2 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_1 = New System.Windows.Forms.Label()
        Me._Label2_12 = New System.Windows.Forms.Label()
        Me._lblMes_11 = New System.Windows.Forms.Label()
        Me._lblMes_10 = New System.Windows.Forms.Label()
        Me._lblMes_9 = New System.Windows.Forms.Label()
        Me._lblMes_8 = New System.Windows.Forms.Label()
        Me._lblMes_7 = New System.Windows.Forms.Label()
        Me._lblMes_6 = New System.Windows.Forms.Label()
        Me._lblMes_5 = New System.Windows.Forms.Label()
        Me._lblMes_4 = New System.Windows.Forms.Label()
        Me._lblMes_3 = New System.Windows.Forms.Label()
        Me._lblMes_2 = New System.Windows.Forms.Label()
        Me._lblMes_1 = New System.Windows.Forms.Label()
        Me._Picture1_1 = New System.Windows.Forms.Panel()
        Me.dlgFileActionOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgFileActionSave = New System.Windows.Forms.SaveFileDialog()
        Me.TabStrip1 = New AxMSComctlLib.AxTabStrip()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblProsessMsg = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Frame2 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Picture1 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.chkInputType = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.cmbTelType = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.cmdCenter = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.cmdOuter = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.lblCT = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblCTMS = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblInfo = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblMailCenter = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblMes = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblMojiSuu = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblTelNum = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.mnuFileRef = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me._mnuFileRef_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileRef_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileRef_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileRef_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileRef_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileRef_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileRef_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileRef_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileRef_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileRef_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.optAnyOne = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.optBlackOut = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.optCircuit = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.optMustCall = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.optReceive = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.txtMessage = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.txtTelNum = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewConfigFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenConfigFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOverwriteFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMakeConfigFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReadTransFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEndOfApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSendData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlZentai = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rdbNoJidou = New System.Windows.Forms.RadioButton()
        Me.rdbJidouAny = New System.Windows.Forms.RadioButton()
        Me.rdbJidou1min = New System.Windows.Forms.RadioButton()
        Me.rdbJidouSitei = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkInAB8 = New System.Windows.Forms.CheckBox()
        Me.chkInAB7 = New System.Windows.Forms.CheckBox()
        Me.chkInAB6 = New System.Windows.Forms.CheckBox()
        Me.chkInAB5 = New System.Windows.Forms.CheckBox()
        Me.chkInAB4 = New System.Windows.Forms.CheckBox()
        Me.chkInAB3 = New System.Windows.Forms.CheckBox()
        Me.chkInAB2 = New System.Windows.Forms.CheckBox()
        Me.chkInAB1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdbTuuhouAll = New System.Windows.Forms.RadioButton()
        Me.rdbTuujouKobetu = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlKakuninn = New System.Windows.Forms.Panel()
        Me.lblInfoInfo = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblWL21Ver = New System.Windows.Forms.Label()
        Me.lblUM01Ver = New System.Windows.Forms.Label()
        Me.lblUM01Ser = New System.Windows.Forms.Label()
        Me.lblSimTel = New System.Windows.Forms.Label()
        Me.pnlSMS = New System.Windows.Forms.Panel()
        Me.gpbSMSTel6 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_6 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_6 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS6 = New System.Windows.Forms.Label()
        Me.gpbSMSTel4 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_4 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_4 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS4 = New System.Windows.Forms.Label()
        Me.gpbSMSTel3 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_3 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_3 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS3 = New System.Windows.Forms.Label()
        Me.gpbSMSTel2 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_2 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_2 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS2 = New System.Windows.Forms.Label()
        Me.gpbSMSTel1 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_1 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_1 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS1 = New System.Windows.Forms.Label()
        Me.gpbSMSTel5 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_5 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_5 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS5 = New System.Windows.Forms.Label()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sysTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip4 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip5 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip6 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip7 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip8 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip9 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip10 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip11 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.nudITeiFuku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Picture1_0.SuspendLayout()
        Me._Frame2_2.SuspendLayout()
        Me._Frame2_6.SuspendLayout()
        Me._Frame2_5.SuspendLayout()
        Me._Frame2_4.SuspendLayout()
        Me._Frame2_3.SuspendLayout()
        Me._Frame2_1.SuspendLayout()
        Me._Picture1_2.SuspendLayout()
        CType(Me.TabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Frame2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInputType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTelType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdOuter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCTMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMailCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMojiSuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTelNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuFileRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optAnyOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBlackOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCircuit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optMustCall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optReceive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.pnlZentai.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlKakuninn.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.pnlSMS.SuspendLayout()
        Me.gpbSMSTel6.SuspendLayout()
        Me.gpbSMSTel4.SuspendLayout()
        Me.gpbSMSTel3.SuspendLayout()
        Me.gpbSMSTel2.SuspendLayout()
        Me.gpbSMSTel1.SuspendLayout()
        Me.gpbSMSTel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkIN4_1
        '
        Me.chkIN4_1.AutoSize = True
        Me.chkIN4_1.Checked = True
        Me.chkIN4_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN4_1.Location = New System.Drawing.Point(227, 47)
        Me.chkIN4_1.Name = "chkIN4_1"
        Me.chkIN4_1.Size = New System.Drawing.Size(54, 16)
        Me.chkIN4_1.TabIndex = 1
        Me.chkIN4_1.Text = "入力4"
        Me.chkIN4_1.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 300
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 300
        Me.ToolTip1.ReshowDelay = 60
        '
        'nudITeiFuku
        '
        Me.nudITeiFuku.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudITeiFuku.Location = New System.Drawing.Point(101, 319)
        Me.nudITeiFuku.Maximum = New Decimal(New Integer() {300000, 0, 0, 0})
        Me.nudITeiFuku.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudITeiFuku.Name = "nudITeiFuku"
        Me.nudITeiFuku.Size = New System.Drawing.Size(90, 19)
        Me.nudITeiFuku.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.nudITeiFuku, "停電時、復電時とも遅延します。200mSec～300000mSec(5分)")
        Me.nudITeiFuku.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN8
        '
        Me.nudIN8.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN8.Location = New System.Drawing.Point(101, 283)
        Me.nudIN8.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN8.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN8.Name = "nudIN8"
        Me.nudIN8.Size = New System.Drawing.Size(90, 19)
        Me.nudIN8.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.nudIN8, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN8.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN7
        '
        Me.nudIN7.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN7.Location = New System.Drawing.Point(101, 247)
        Me.nudIN7.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN7.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN7.Name = "nudIN7"
        Me.nudIN7.Size = New System.Drawing.Size(90, 19)
        Me.nudIN7.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.nudIN7, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN7.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN6
        '
        Me.nudIN6.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN6.Location = New System.Drawing.Point(101, 211)
        Me.nudIN6.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN6.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN6.Name = "nudIN6"
        Me.nudIN6.Size = New System.Drawing.Size(90, 19)
        Me.nudIN6.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.nudIN6, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN6.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN5
        '
        Me.nudIN5.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN5.Location = New System.Drawing.Point(101, 175)
        Me.nudIN5.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN5.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN5.Name = "nudIN5"
        Me.nudIN5.Size = New System.Drawing.Size(90, 19)
        Me.nudIN5.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.nudIN5, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN5.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN4
        '
        Me.nudIN4.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN4.Location = New System.Drawing.Point(101, 139)
        Me.nudIN4.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN4.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN4.Name = "nudIN4"
        Me.nudIN4.Size = New System.Drawing.Size(90, 19)
        Me.nudIN4.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.nudIN4, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN4.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN3
        '
        Me.nudIN3.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN3.Location = New System.Drawing.Point(101, 103)
        Me.nudIN3.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN3.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN3.Name = "nudIN3"
        Me.nudIN3.Size = New System.Drawing.Size(90, 19)
        Me.nudIN3.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.nudIN3, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN3.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN2
        '
        Me.nudIN2.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN2.Location = New System.Drawing.Point(101, 67)
        Me.nudIN2.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN2.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN2.Name = "nudIN2"
        Me.nudIN2.Size = New System.Drawing.Size(90, 19)
        Me.nudIN2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.nudIN2, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN2.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN1
        '
        Me.nudIN1.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN1.Location = New System.Drawing.Point(101, 31)
        Me.nudIN1.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN1.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN1.Name = "nudIN1"
        Me.nudIN1.Size = New System.Drawing.Size(90, 19)
        Me.nudIN1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.nudIN1, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN1.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'txtJidouNo1
        '
        Me.txtJidouNo1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo1.Location = New System.Drawing.Point(54, 19)
        Me.txtJidouNo1.MaxLength = 14
        Me.txtJidouNo1.Name = "txtJidouNo1"
        Me.txtJidouNo1.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtJidouNo1, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo2
        '
        Me.txtJidouNo2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo2.Location = New System.Drawing.Point(53, 46)
        Me.txtJidouNo2.MaxLength = 14
        Me.txtJidouNo2.Name = "txtJidouNo2"
        Me.txtJidouNo2.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtJidouNo2, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo3
        '
        Me.txtJidouNo3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo3.Location = New System.Drawing.Point(54, 73)
        Me.txtJidouNo3.MaxLength = 14
        Me.txtJidouNo3.Name = "txtJidouNo3"
        Me.txtJidouNo3.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo3.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtJidouNo3, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo4
        '
        Me.txtJidouNo4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo4.Location = New System.Drawing.Point(54, 100)
        Me.txtJidouNo4.MaxLength = 14
        Me.txtJidouNo4.Name = "txtJidouNo4"
        Me.txtJidouNo4.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo4.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtJidouNo4, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo5
        '
        Me.txtJidouNo5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo5.Location = New System.Drawing.Point(54, 127)
        Me.txtJidouNo5.MaxLength = 14
        Me.txtJidouNo5.Name = "txtJidouNo5"
        Me.txtJidouNo5.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo5.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtJidouNo5, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo6
        '
        Me.txtJidouNo6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo6.Location = New System.Drawing.Point(54, 154)
        Me.txtJidouNo6.MaxLength = 14
        Me.txtJidouNo6.Name = "txtJidouNo6"
        Me.txtJidouNo6.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo6.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtJidouNo6, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS6
        '
        Me.txtTelNumSMS6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS6.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS6.MaxLength = 14
        Me.txtTelNumSMS6.Name = "txtTelNumSMS6"
        Me.txtTelNumSMS6.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS6.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS6, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS5
        '
        Me.txtTelNumSMS5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS5.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS5.MaxLength = 14
        Me.txtTelNumSMS5.Name = "txtTelNumSMS5"
        Me.txtTelNumSMS5.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS5.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS5, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS4
        '
        Me.txtTelNumSMS4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS4.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS4.MaxLength = 14
        Me.txtTelNumSMS4.Name = "txtTelNumSMS4"
        Me.txtTelNumSMS4.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS4.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS4, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS3
        '
        Me.txtTelNumSMS3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS3.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS3.MaxLength = 14
        Me.txtTelNumSMS3.Name = "txtTelNumSMS3"
        Me.txtTelNumSMS3.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS3.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS3, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS2
        '
        Me.txtTelNumSMS2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS2.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS2.MaxLength = 14
        Me.txtTelNumSMS2.Name = "txtTelNumSMS2"
        Me.txtTelNumSMS2.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS2.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS2, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS1
        '
        Me.txtTelNumSMS1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS1.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS1.MaxLength = 14
        Me.txtTelNumSMS1.Name = "txtTelNumSMS1"
        Me.txtTelNumSMS1.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS1, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'cmbTeikiDay
        '
        Me.cmbTeikiDay.FormattingEnabled = True
        Me.cmbTeikiDay.Location = New System.Drawing.Point(100, 18)
        Me.cmbTeikiDay.Name = "cmbTeikiDay"
        Me.cmbTeikiDay.Size = New System.Drawing.Size(60, 20)
        Me.cmbTeikiDay.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cmbTeikiDay, "1日～28日または日付を指定しないときは空白を選択します。")
        '
        'cmbTeikiTime
        '
        Me.cmbTeikiTime.FormattingEnabled = True
        Me.cmbTeikiTime.Location = New System.Drawing.Point(100, 47)
        Me.cmbTeikiTime.Name = "cmbTeikiTime"
        Me.cmbTeikiTime.Size = New System.Drawing.Size(60, 20)
        Me.cmbTeikiTime.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cmbTeikiTime, "0時～23時から選択します。")
        '
        'chkSMSKobetu
        '
        Me.chkSMSKobetu.AutoSize = True
        Me.chkSMSKobetu.Location = New System.Drawing.Point(12, 20)
        Me.chkSMSKobetu.Name = "chkSMSKobetu"
        Me.chkSMSKobetu.Size = New System.Drawing.Size(48, 16)
        Me.chkSMSKobetu.TabIndex = 0
        Me.chkSMSKobetu.Text = "する"
        Me.chkSMSKobetu.UseVisualStyleBackColor = True
        '
        '_Picture1_0
        '
        Me._Picture1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Picture1_0.Controls.Add(Me._Frame2_2)
        Me._Picture1_0.Controls.Add(Me._Frame2_6)
        Me._Picture1_0.Controls.Add(Me._Frame2_5)
        Me._Picture1_0.Controls.Add(Me._Frame2_4)
        Me._Picture1_0.Controls.Add(Me._Frame2_3)
        Me._Picture1_0.Controls.Add(Me._Frame2_1)
        Me._Picture1_0.Controls.Add(Me._cmdCenter_5)
        Me._Picture1_0.Controls.Add(Me.Label5)
        Me._Picture1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Picture1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.SetIndex(Me._Picture1_0, CType(0, Short))
        Me._Picture1_0.Location = New System.Drawing.Point(3, 119)
        Me._Picture1_0.Name = "_Picture1_0"
        Me._Picture1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Picture1_0.Size = New System.Drawing.Size(789, 401)
        Me._Picture1_0.TabIndex = 16
        '
        '_Frame2_2
        '
        Me._Frame2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_2.Controls.Add(Me.chkTeihuku_2)
        Me._Frame2_2.Controls.Add(Me.chkZenOrTei_2)
        Me._Frame2_2.Controls.Add(Me.chkIN8_2)
        Me._Frame2_2.Controls.Add(Me.chkIN7_2)
        Me._Frame2_2.Controls.Add(Me.chkIN6_2)
        Me._Frame2_2.Controls.Add(Me.chkIN5_2)
        Me._Frame2_2.Controls.Add(Me.chkIN4_2)
        Me._Frame2_2.Controls.Add(Me.chkIN3_2)
        Me._Frame2_2.Controls.Add(Me.chkIN2_2)
        Me._Frame2_2.Controls.Add(Me.chkIN1_2)
        Me._Frame2_2.Controls.Add(Me._txtTelNum_2)
        Me._Frame2_2.Controls.Add(Me._lblTelNum_2)
        Me._Frame2_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.SetIndex(Me._Frame2_2, CType(2, Short))
        Me._Frame2_2.Location = New System.Drawing.Point(8, 136)
        Me._Frame2_2.Name = "_Frame2_2"
        Me._Frame2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_2.Size = New System.Drawing.Size(377, 129)
        Me._Frame2_2.TabIndex = 88
        Me._Frame2_2.TabStop = False
        Me._Frame2_2.Text = "通報先２"
        '
        'chkTeihuku_2
        '
        Me.chkTeihuku_2.AutoSize = True
        Me.chkTeihuku_2.Checked = True
        Me.chkTeihuku_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTeihuku_2.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihuku_2.Name = "chkTeihuku_2"
        Me.chkTeihuku_2.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihuku_2.TabIndex = 2
        Me.chkTeihuku_2.Text = "停電復電"
        Me.chkTeihuku_2.UseVisualStyleBackColor = True
        '
        'chkZenOrTei_2
        '
        Me.chkZenOrTei_2.AutoSize = True
        Me.chkZenOrTei_2.Checked = True
        Me.chkZenOrTei_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZenOrTei_2.Location = New System.Drawing.Point(227, 68)
        Me.chkZenOrTei_2.Name = "chkZenOrTei_2"
        Me.chkZenOrTei_2.Size = New System.Drawing.Size(60, 16)
        Me.chkZenOrTei_2.TabIndex = 2
        Me.chkZenOrTei_2.Text = "全解除"
        Me.chkZenOrTei_2.UseVisualStyleBackColor = True
        '
        'chkIN8_2
        '
        Me.chkIN8_2.AutoSize = True
        Me.chkIN8_2.Checked = True
        Me.chkIN8_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN8_2.Location = New System.Drawing.Point(154, 68)
        Me.chkIN8_2.Name = "chkIN8_2"
        Me.chkIN8_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN8_2.TabIndex = 2
        Me.chkIN8_2.Text = "入力8"
        Me.chkIN8_2.UseVisualStyleBackColor = True
        '
        'chkIN7_2
        '
        Me.chkIN7_2.AutoSize = True
        Me.chkIN7_2.Checked = True
        Me.chkIN7_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN7_2.Location = New System.Drawing.Point(81, 68)
        Me.chkIN7_2.Name = "chkIN7_2"
        Me.chkIN7_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN7_2.TabIndex = 2
        Me.chkIN7_2.Text = "入力7"
        Me.chkIN7_2.UseVisualStyleBackColor = True
        '
        'chkIN6_2
        '
        Me.chkIN6_2.AutoSize = True
        Me.chkIN6_2.Checked = True
        Me.chkIN6_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN6_2.Location = New System.Drawing.Point(8, 68)
        Me.chkIN6_2.Name = "chkIN6_2"
        Me.chkIN6_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN6_2.TabIndex = 2
        Me.chkIN6_2.Text = "入力6"
        Me.chkIN6_2.UseVisualStyleBackColor = True
        '
        'chkIN5_2
        '
        Me.chkIN5_2.AutoSize = True
        Me.chkIN5_2.Checked = True
        Me.chkIN5_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN5_2.Location = New System.Drawing.Point(300, 47)
        Me.chkIN5_2.Name = "chkIN5_2"
        Me.chkIN5_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN5_2.TabIndex = 2
        Me.chkIN5_2.Text = "入力5"
        Me.chkIN5_2.UseVisualStyleBackColor = True
        '
        'chkIN4_2
        '
        Me.chkIN4_2.AutoSize = True
        Me.chkIN4_2.Checked = True
        Me.chkIN4_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN4_2.Location = New System.Drawing.Point(227, 47)
        Me.chkIN4_2.Name = "chkIN4_2"
        Me.chkIN4_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN4_2.TabIndex = 2
        Me.chkIN4_2.Text = "入力4"
        Me.chkIN4_2.UseVisualStyleBackColor = True
        '
        'chkIN3_2
        '
        Me.chkIN3_2.AutoSize = True
        Me.chkIN3_2.Checked = True
        Me.chkIN3_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN3_2.Location = New System.Drawing.Point(154, 47)
        Me.chkIN3_2.Name = "chkIN3_2"
        Me.chkIN3_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN3_2.TabIndex = 2
        Me.chkIN3_2.Text = "入力3"
        Me.chkIN3_2.UseVisualStyleBackColor = True
        '
        'chkIN2_2
        '
        Me.chkIN2_2.AutoSize = True
        Me.chkIN2_2.Checked = True
        Me.chkIN2_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN2_2.Location = New System.Drawing.Point(81, 47)
        Me.chkIN2_2.Name = "chkIN2_2"
        Me.chkIN2_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN2_2.TabIndex = 2
        Me.chkIN2_2.Text = "入力2"
        Me.chkIN2_2.UseVisualStyleBackColor = True
        '
        'chkIN1_2
        '
        Me.chkIN1_2.AutoSize = True
        Me.chkIN1_2.Checked = True
        Me.chkIN1_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN1_2.Location = New System.Drawing.Point(8, 47)
        Me.chkIN1_2.Name = "chkIN1_2"
        Me.chkIN1_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN1_2.TabIndex = 2
        Me.chkIN1_2.Text = "入力1"
        Me.chkIN1_2.UseVisualStyleBackColor = True
        '
        '_txtTelNum_2
        '
        Me._txtTelNum_2.AcceptsReturn = True
        Me._txtTelNum_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtTelNum_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTelNum_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtTelNum_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTelNum_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNum.SetIndex(Me._txtTelNum_2, CType(2, Short))
        Me._txtTelNum_2.Location = New System.Drawing.Point(106, 16)
        Me._txtTelNum_2.MaxLength = 14
        Me._txtTelNum_2.Name = "_txtTelNum_2"
        Me._txtTelNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTelNum_2.Size = New System.Drawing.Size(153, 19)
        Me._txtTelNum_2.TabIndex = 90
        Me._txtTelNum_2.Text = "123456789012345678901234"
        '
        '_lblTelNum_2
        '
        Me._lblTelNum_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblTelNum_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTelNum_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTelNum_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelNum.SetIndex(Me._lblTelNum_2, CType(2, Short))
        Me._lblTelNum_2.Location = New System.Drawing.Point(8, 18)
        Me._lblTelNum_2.Name = "_lblTelNum_2"
        Me._lblTelNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTelNum_2.Size = New System.Drawing.Size(105, 17)
        Me._lblTelNum_2.TabIndex = 94
        Me._lblTelNum_2.Text = "通報先の電話番号"
        '
        '_Frame2_6
        '
        Me._Frame2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_6.Controls.Add(Me.chkTeihuku_6)
        Me._Frame2_6.Controls.Add(Me.chkZenOrTei_6)
        Me._Frame2_6.Controls.Add(Me.chkIN8_6)
        Me._Frame2_6.Controls.Add(Me.chkIN7_6)
        Me._Frame2_6.Controls.Add(Me.chkIN6_6)
        Me._Frame2_6.Controls.Add(Me.chkIN5_6)
        Me._Frame2_6.Controls.Add(Me.chkIN4_6)
        Me._Frame2_6.Controls.Add(Me.chkIN3_6)
        Me._Frame2_6.Controls.Add(Me.chkIN2_6)
        Me._Frame2_6.Controls.Add(Me.chkIN1_6)
        Me._Frame2_6.Controls.Add(Me._txtTelNum_6)
        Me._Frame2_6.Controls.Add(Me._lblTelNum_6)
        Me._Frame2_6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame2_6.ForeColor = System.Drawing.SystemColors.ControlText
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
#End Region
End Class
