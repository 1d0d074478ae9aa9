Option Strict Off
Option Explicit On
''' <summary>バージョン情報（ﾍﾙﾌﾟ → ﾊﾞｰｼﾞｮﾝ情報）</summary>
Friend Class frmAbout
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs on each load and fills the window title and the product, version and maker labels from
	''' global values; the product label joins two names with a space.
	''' </summary>
	Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = APPLICATION_TITLE
		lblProduct.Text = G_OEM_FSTNAME & " " & G_OEM_SNAME_21HW
		lblVersion.Text = G_OEM_VER
		lblMaker.Text = G_OEM_DEVNAME
	End Sub
End Class
