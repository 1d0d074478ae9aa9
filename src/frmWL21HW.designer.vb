Partial Friend Class frmWL21HW
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナによって生成されたコード "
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
    '★フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public WithEvents _txtTelNum_2 As System.Windows.Forms.TextBox
    Public WithEvents _lblTelNum_2 As System.Windows.Forms.Label
    Public WithEvents _Frame2_2 As System.Windows.Forms.GroupBox
    Public WithEvents _txtTelNum_6 As System.Windows.Forms.TextBox
    Public WithEvents _lblTelNum_6 As System.Windows.Forms.Label
    Public WithEvents _Frame2_6 As System.Windows.Forms.GroupBox
    Public WithEvents _cmdCenter_5 As System.Windows.Forms.Button
    Public WithEvents _txtTelNum_5 As System.Windows.Forms.TextBox
    Public WithEvents _lblTelNum_5 As System.Windows.Forms.Label
    Public WithEvents _Frame2_5 As System.Windows.Forms.GroupBox
    Public WithEvents _txtTelNum_4 As System.Windows.Forms.TextBox
    Public WithEvents _lblTelNum_4 As System.Windows.Forms.Label
    Public WithEvents _Frame2_4 As System.Windows.Forms.GroupBox
    Public WithEvents _txtTelNum_3 As System.Windows.Forms.TextBox
    Public WithEvents _lblTelNum_3 As System.Windows.Forms.Label
    Public WithEvents _Frame2_3 As System.Windows.Forms.GroupBox
    Public WithEvents _txtTelNum_1 As System.Windows.Forms.TextBox
    Public WithEvents _lblTelNum_1 As System.Windows.Forms.Label
    Public WithEvents _Frame2_1 As System.Windows.Forms.GroupBox
    Public WithEvents _Picture1_0 As System.Windows.Forms.Panel
    Public WithEvents _txtMessage_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtMessage_1 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_12 As System.Windows.Forms.Label
    Public WithEvents _lblMes_12 As System.Windows.Forms.Label
    Public WithEvents lblLimitHelp As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_11 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_10 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_9 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_8 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_7 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_6 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_5 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_4 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_3 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_2 As System.Windows.Forms.Label
    Public WithEvents _lblMojiSuu_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_12 As System.Windows.Forms.Label
    Public WithEvents _lblMes_11 As System.Windows.Forms.Label
    Public WithEvents _lblMes_10 As System.Windows.Forms.Label
    Public WithEvents _lblMes_9 As System.Windows.Forms.Label
    Public WithEvents _lblMes_8 As System.Windows.Forms.Label
    Public WithEvents _lblMes_7 As System.Windows.Forms.Label
    Public WithEvents _lblMes_6 As System.Windows.Forms.Label
    Public WithEvents _lblMes_5 As System.Windows.Forms.Label
    Public WithEvents _lblMes_4 As System.Windows.Forms.Label
    Public WithEvents _lblMes_3 As System.Windows.Forms.Label
    Public WithEvents _lblMes_2 As System.Windows.Forms.Label
    Public WithEvents _lblMes_1 As System.Windows.Forms.Label
    Public WithEvents _Picture1_2 As System.Windows.Forms.Panel
    Public WithEvents _Picture1_1 As System.Windows.Forms.Panel
    Public WithEvents TabStrip1 As AxMSComctlLib.AxTabStrip
    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents lblProsessMsg As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame2 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Picture1 As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents chkInputType As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents cmbTelType As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents cmdCenter As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents cmdOuter As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
#End Region
    Private txtJidouNoIn(5) As Boolean
    Private chkINSMS1In(5) As Boolean
    Private chkINSMS2In(5) As Boolean
    Private chkINSMS3In(5) As Boolean
    Private chkINSMS4In(5) As Boolean
    Private chkINSMS5In(5) As Boolean
    Private chkINSMS6In(5) As Boolean
    Private chkINSMS7In(5) As Boolean
    Private chkINSMS8In(5) As Boolean
    Private chkTeikiSMSIn(5) As Boolean
    Private chkTeihukuSMSIN(5) As Boolean
    Private chkIN1In(5) As Boolean
    Private chkIN2In(5) As Boolean
    Private chkIN3In(5) As Boolean
    Private chkIN4In(5) As Boolean
    Private chkIN5In(5) As Boolean
    Private chkIN6In(5) As Boolean
    Private chkIN7In(5) As Boolean
    Private chkIN8In(5) As Boolean
    Private chkZenOrTeiIn(5) As Boolean
    Private chkTeihukuIN(5) As Boolean
    Private intTtpTime As Integer = 10000
End Class
