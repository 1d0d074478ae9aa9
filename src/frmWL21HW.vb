' A Windows Forms form class, marked as designer generated and partial, that declares the form's
' controls, its constants and its private state fields. Most controls are declared WithEvents, so
' methods elsewhere in the class can bind to their events with Handles clauses. Alongside the
' individually named controls, it declares arrays of the same control types so that groups of
' controls can be reached by index. String lists, Short and Integer trackers and Boolean flags
' hold the form's working state; no initializers are given, so each starts as Nothing, zero or
' False.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmWL21HW
	Inherits System.Windows.Forms.Form

	'Windows フォーム デザイナで必要です。
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' The dialogs and ToolTip1 are Public fields without WithEvents, so no Handles clause can bind
	''' to their events; they are also visible outside the class.
	''' </summary>
	Public dlgFileActionOpen As System.Windows.Forms.OpenFileDialog
	Public dlgFileActionSave As System.Windows.Forms.SaveFileDialog
	''' <summary>
	''' Checkbox names follow a group and index pattern; groups 5 to 8 each declare indices 1 to 6,
	''' while group 4 declares only 1 and 2. Declaration order carries no meaning.
	''' </summary>
	Friend WithEvents chkINSMS4_2 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS4_1 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS5_6 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS5_5 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS5_4 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS5_3 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS5_2 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS6_1 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS5_1 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS6_6 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS6_5 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS6_4 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS6_3 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS6_2 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS7_5 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS7_4 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS7_3 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS7_2 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS7_1 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS7_6 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS8_6 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS8_5 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS8_4 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS8_3 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS8_2 As System.Windows.Forms.CheckBox
	Friend WithEvents chkINSMS8_1 As System.Windows.Forms.CheckBox
	''' <summary>
	''' Both the chkTeikiSMS_ and chkTeihukuSMS_ sets run from index 1 to 6, the same span as the
	''' full numbered groups above.
	''' </summary>
	Friend WithEvents chkTeikiSMS_6 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeikiSMS_5 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeikiSMS_4 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeikiSMS_3 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeikiSMS_2 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeikiSMS_1 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeihukuSMS_6 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeihukuSMS_5 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeihukuSMS_4 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeihukuSMS_3 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeihukuSMS_2 As System.Windows.Forms.CheckBox
	Friend WithEvents chkTeihukuSMS_1 As System.Windows.Forms.CheckBox
	Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	''' <summary>
	''' Six text boxes numbered 1 to 6; the txtJidouNo() array declared further down shares their
	''' name base.
	''' </summary>
	Friend WithEvents txtJidouNo6 As System.Windows.Forms.TextBox
	Friend WithEvents txtJidouNo5 As System.Windows.Forms.TextBox
	Friend WithEvents txtJidouNo4 As System.Windows.Forms.TextBox
	Friend WithEvents txtJidouNo3 As System.Windows.Forms.TextBox
	Friend WithEvents txtJidouNo2 As System.Windows.Forms.TextBox
	Friend WithEvents txtJidouNo1 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
	Friend WithEvents rdbJidouAny As System.Windows.Forms.RadioButton
	Friend WithEvents rdbJidou1min As System.Windows.Forms.RadioButton
	Friend WithEvents rdbJidouSitei As System.Windows.Forms.RadioButton
	Friend WithEvents rdbNoJidou As System.Windows.Forms.RadioButton
	Friend WithEvents lblMessInfo As System.Windows.Forms.Label
	Friend WithEvents cmbTeikiDay As System.Windows.Forms.ComboBox
	Friend WithEvents cmbTeikiTime As System.Windows.Forms.ComboBox
	''' <summary>
	''' Unlike ToolTip1, ToolTip2 to ToolTip11 are declared WithEvents and Friend, so their events
	''' can be handled by name.
	''' </summary>
	Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
	''' <summary>
	''' The Windows Forms Timer raises Tick on the UI thread, so a Tick handler can touch these
	''' controls directly.
	''' </summary>
	Friend WithEvents sysTimer1 As System.Windows.Forms.Timer
	Friend WithEvents ToolTip3 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip4 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip5 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip6 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip7 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip8 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip9 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip10 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip11 As System.Windows.Forms.ToolTip

	''' <summary>
	''' The trailing dot lets a member name be appended to build a qualified label, for example
	''' "frmWL21HW." &amp; "Load" gives "frmWL21HW.Load".
	''' </summary>
	Const MODULE_NAME As String = "frmWL21HW" & "."

	'情報センター一覧
	Dim M_slstProvider As CStringList
	''' <summary>
	''' Class-level Dim fields are Private; these lists stay Nothing until assigned.
	''' </summary>
	Dim M_slstProvCenter As CStringList

	'過去ファイル読込一覧
	Dim M_slstFileHistory As CStringList

	''' <summary>
	''' Like the other lists, this one is Nothing until an instance is assigned to it.
	''' </summary>
	Dim M_slstLimitHelp As CStringList

	'表示中の画面名一覧
	Dim M_intNowMessage As Short

	'前に選択されているタブインデックス
	Dim M_intPrevTab As Short

	'直前のプルダウンリストの値
	Dim M_lngPrevCTValue As Integer

	Dim M_sFreeTelCommand As String 'フリーテレコム送信コマンド
	Dim M_sToneModemCommand As String 'トーンモデム送信コマンド

	'メッセージで使用する項目について ｛0:入力欄 1:定期通報 2:停電復電時通報 3:全解除時通報 4:SMS通報｝
	' 目次（停電復電リセット，全解除通報）
	' ボーダ（停電復電設定，全解除設定)
	' 停電復電 (G,K)
	' 全解除   (H,L)
	Private blnUseCmbMsgMaxLen As Boolean
	''' <summary>
	''' The form's Boolean flags all start as False, because no initializer is given.
	''' </summary>
	Private chkSMSKobetuIn As Boolean
	Private cmbTeikiDayIn As Boolean
	Private cmbTeikiTimeIn As Boolean
	Private rdbTuujouKobetuIn As Boolean
	Private rdbTuuhouAllIn As Boolean
	Private mnuSendDataIn As Boolean
	Private mnuReadTransFileIn As Boolean

	''' <summary>
	''' The TTP_ constants hold Japanese tooltip text; this one tells the user that checked inputs
	''' are monitored and reported.
	''' </summary>
	Const TTP_INCHK As String = "チェックされた入力を監視し通報します。"

	''' <summary>
	''' Tooltip text asking the user to check the box for periodic reporting.
	''' </summary>
	Const TTP_TEIKICHK As String = "定期通報する場合はチェックしてください。"

	''' <summary>
	''' Tooltip text asking the user to check the box for reporting on power failure and
	''' restoration.
	''' </summary>
	Const TTP_TEIHUKUCHK As String = "停電復電時に通報する場合はチェックしてください。"

	''' <summary>
	''' Tooltip text asking the user to check the box for reporting on full release.
	''' </summary>
	Const TTP_ZENKAIJOCHK As String = "全解除時に通報する場合はチェックしてください。"

	''' <summary>
	''' Starts as False and is not changed by any code declared here.
	''' </summary>
	Dim IsUpdateControls As Boolean

	'2005.10.17コントロールの上書き中にフォーカス移動により前にあるコントロールに反映されないデータがある
	'不具合対応
	'コントロール配列に対してコントロールの逆引き配列を作る
	Dim chkIN1() As System.Windows.Forms.CheckBox
	''' <summary>
	''' Every control array here is Nothing until it is assigned, so indexing one earlier throws a
	''' NullReferenceException.
	''' </summary>
	Dim chkIN2() As System.Windows.Forms.CheckBox
	Dim chkIN3() As System.Windows.Forms.CheckBox
	Dim chkIN4() As System.Windows.Forms.CheckBox
	Dim chkIN5() As System.Windows.Forms.CheckBox
	Dim chkIN6() As System.Windows.Forms.CheckBox
	Dim chkIN7() As System.Windows.Forms.CheckBox
	Dim chkIN8() As System.Windows.Forms.CheckBox
	''' <summary>
	''' These arrays group controls of different types, so several controls can be handled by index
	''' in a single loop.
	''' </summary>
	Dim chkZenOrTei() As System.Windows.Forms.CheckBox
	Dim chkTeihuku() As System.Windows.Forms.CheckBox
	Dim nudIN() As System.Windows.Forms.NumericUpDown
	Dim chkInAB() As System.Windows.Forms.CheckBox
	Dim txtJidouNo() As System.Windows.Forms.TextBox
	''' <summary>
	''' The chkINSMS arrays for groups 1 to 3 have no individually declared chkINSMS1_ to chkINSMS3_
	''' checkboxes among the fields above.
	''' </summary>
	Dim chkINSMS1() As System.Windows.Forms.CheckBox
	Dim chkINSMS2() As System.Windows.Forms.CheckBox
	Dim chkINSMS3() As System.Windows.Forms.CheckBox
	Dim chkINSMS4() As System.Windows.Forms.CheckBox
	Dim chkINSMS5() As System.Windows.Forms.CheckBox
	Dim chkINSMS6() As System.Windows.Forms.CheckBox
	Dim chkINSMS7() As System.Windows.Forms.CheckBox
	Dim chkINSMS8() As System.Windows.Forms.CheckBox
	Dim chkTeikiSMS() As System.Windows.Forms.CheckBox
	Dim chkTeihukuSMS() As System.Windows.Forms.CheckBox
	''' <summary>
	''' Labels and text boxes for SMS telephone numbers are declared only as arrays, with no
	''' individually named fields.
	''' </summary>
	Dim lblTelNumSMS() As System.Windows.Forms.Label
	Dim txtTelNumSMS() As System.Windows.Forms.TextBox

End Class
