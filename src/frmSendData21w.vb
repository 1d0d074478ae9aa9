Option Strict Off
Option Explicit On
Imports System.IO.Ports
Imports VB = Microsoft.VisualBasic
''' <summary>
''' 設定データの転送（書込み）/本体からの読込み。Step1～3.bmp の説明を順に表示し、最後のステップから
''' 通信ポート useComName で本体と１フレームずつやり取りする。
''' フレーム（ASCII、CR終端）：コード C + hex(件数) + hex(メモリ171バイト) + T
''' （T は所在地、警報発生ヘッダ、警報解除ヘッダ、メッセージ１～１０の各々を "," + hex(SJIS)）
''' 本体の応答は更に "," ソフトウェアバージョン "," 無線モジュールFW "," 製造番号 "," SIM電話番号 が続く。
''' </summary>
Friend Class frmSendData21w
	Inherits System.Windows.Forms.Form
	
	Private Const MODULE_NAME As String = "frmSendData21w."
	''' <summary>
	''' ShowStep loads StepN.bmp from the application folder for each N from 1 to this value, and
	''' the last step turns the Next button into the start button.
	''' </summary>
	Private Const STEP_MAX As Short = 3
	''' <summary>
	''' Milliseconds used for the write and for each single ReadByte in Exchange, so the limit
	''' restarts with every byte received rather than covering the whole answer.
	''' </summary>
	Private Const RECV_TIMEOUT As Integer = 3000
	Private Const WRITE_ERR_MESS As String = "書き込みできませんでした。" & vbCrLf & "本体との通信が正しく完了しませんでした。"
	
	'True : 本体から読込み / False : 本体へ書込み
	Public M_IsReadMode As Boolean
	
	''' <summary>
	''' Current instruction step, from 1 to STEP_MAX; Load resets it to 1.
	''' </summary>
	Private M_intStep As Short
	
	Private Sub frmSendData21w_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = IIf(M_IsReadMode, "本体から設定を読み込む", "設定内容の転送")
		M_intStep = 1
		ShowStep()
	End Sub
	
	Private Sub ShowStep()
		Dim strFile As String
		strFile = My.Application.Info.DirectoryPath & "\Step" & M_intStep & ".bmp"
		If picStep.Image IsNot Nothing Then picStep.Image.Dispose()
		' The bitmap is read through a memory stream, so the file is not held open; the previous
		' image is disposed first so that repeated steps do not keep old bitmaps.
		picStep.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(strFile)))
		lblStep.Text = "手順" & M_intStep & "／" & STEP_MAX
		If M_intStep = STEP_MAX Then
			lblStep.Text = lblStep.Text & "　［" & IIf(M_IsReadMode, "読込開始", "転送開始") & "］をクリックして下さい。"
			cmdNext.Text = IIf(M_IsReadMode, "読込開始", "転送開始")
		Else
			lblStep.Text = lblStep.Text & "　準備ができたら［次へ］をクリックして下さい。"
			cmdNext.Text = "次へ(&N)"
		End If
	End Sub
	
	Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
		' Before the last step a click only advances. At the last step it runs one transfer and
		' then closes the form, whether the transfer succeeded or not.
		If M_intStep < STEP_MAX Then
			M_intStep = M_intStep + 1
			ShowStep()
			Exit Sub
		End If
		cmdNext.Enabled = False
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		If M_IsReadMode Then
			ReadFromDevice()
		Else
			WriteToDevice()
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
		cmdNext.Enabled = True
		Me.Close()
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub frmSendData21w_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' メイン画面は転送中非表示なので、どの閉じ方でも再表示する
		frmWL21HW.Visible = True
	End Sub
	
	Private Function FrameCode() As String
		' DecodeAnswer compares the first three answer characters with this code and reads the
		' count from position 4, so the frame layout assumes a three-character code.
		FrameCode = IIf(G_intEditWlType = WL21HWA, G_WL21HWA_CODE, G_WL21HWD_CODE)
	End Function
	
	'本体から読込み
	Private Sub ReadFromDevice()
		Dim strAns As String
		Dim i As Short
		
		frmDontShow.G_viewComuniStatus("読込開始", useComName)
		' A read request is only the frame code and a CR; the device replies with the full frame.
		strAns = Exchange(FrameCode() & vbCr)
		If strAns Is Nothing Then Exit Sub
		
		' The count byte must equal G_EEP_MAX_NUM, so an answer is refused even when it parses if
		' it carries a different memory size.
		If Not DecodeAnswer(strAns) OrElse tmpEEPRNo <> G_EEP_MAX_NUM Then
			frmDontShow.G_viewComuniStatus("読込失敗", "")
			MsgBox(G_TUUSINFRR_MESS, MsgBoxStyle.Exclamation, APPLICATION_TITLE)
			Exit Sub
		End If
		
		' This runs only after DecodeAnswer has filled tmpEEPRD; the 13 decoded texts are then
		' copied into the live configuration.
		Call EEPtoIntSet()
		udtWL21HWNowCfg.strSyozaiti = tmpSyozaiti
		udtWL21HWNowCfg.strKeihouOnHd = tmpKeihouOnHd
		udtWL21HWNowCfg.strKeihouOffHd = tmpKeihouOffHd
		For i = 1 To 10
			udtWL21HWNowCfg.strSettenInputMsg(i) = tmpSettenInputMsg(i)
		Next
		frmDontShow.G_viewComuniStatus("読込完了", "")
		' DataReaded redraws the main form from udtWL21HWNowCfg, so that configuration must be
		' complete before this call.
		frmWL21HW.DataReaded()
		MsgBox("本体から設定を読み込みました。", MsgBoxStyle.Information, APPLICATION_TITLE)
	End Sub
	
	'本体へ書込み
	Private Sub WriteToDevice()
		Dim strSend, strAns As String
		Dim i As Short
		Dim blnOK As Boolean
		
		' This runs before the frame is built from tmpEEPWD.
		Call IntSettoEEP()
		' Appending an empty string turns a Nothing field into an empty string before it is
		' encoded and later compared.
		tmpSyozaiti_old = udtWL21HWNowCfg.strSyozaiti & ""
		tmpKeihouOnHd_old = udtWL21HWNowCfg.strKeihouOnHd & ""
		tmpKeihouOffHd_old = udtWL21HWNowCfg.strKeihouOffHd & ""
		For i = 1 To 10
			tmpSettenInputMsg_old(i) = udtWL21HWNowCfg.strSettenInputMsg(i) & ""
		Next
		
		' ToHexText sends tmpEEPWD(0) through tmpEEPWD(G_EEP_MAX_NUM), so element 0 takes the
		' count position and the rest are memory. With 171 memory bytes this gives 172 bytes,
		' which is 344 hex characters.
		strSend = FrameCode() & ToHexText(tmpEEPWD, 0, G_EEP_MAX_NUM) & TextsToHex(tmpSyozaiti_old, tmpKeihouOnHd_old, tmpKeihouOffHd_old, tmpSettenInputMsg_old) & vbCr
		frmDontShow.G_viewComuniStatus("書込開始", useComName)
		strAns = Exchange(strSend)
		If strAns Is Nothing Then Exit Sub
		
		' 応答のメモリとテキストが送った内容と一致すれば書込み成功
		blnOK = DecodeAnswer(strAns) AndAlso tmpEEPRNo = G_EEP_MAX_NUM
		' tmpEEPRD starts at the first memory byte, but tmpEEPWD(0) held the count, hence the
		' offset of one; for example, tmpEEPRD(0) is checked against tmpEEPWD(1).
		For i = 0 To G_EEP_MAX_NUM - 1
			If tmpEEPRD(i) <> tmpEEPWD(i + 1) Then blnOK = False
		Next
		' When DecodeAnswer failed, the tmp texts still hold earlier values, but blnOK is already
		' False and AndAlso keeps it False.
		blnOK = blnOK AndAlso tmpSyozaiti = tmpSyozaiti_old AndAlso tmpKeihouOnHd = tmpKeihouOnHd_old AndAlso tmpKeihouOffHd = tmpKeihouOffHd_old
		For i = 1 To 10
			If tmpSettenInputMsg(i) <> tmpSettenInputMsg_old(i) Then blnOK = False
		Next
		
		If Not blnOK Then
			frmDontShow.G_viewComuniStatus("書込失敗", "応答が送信内容と一致しません")
			MsgBox(WRITE_ERR_MESS, MsgBoxStyle.Exclamation, APPLICATION_TITLE)
			Exit Sub
		End If
		frmDontShow.G_viewComuniStatus("書込完了", "")
		' The main form is notified only after the echo has been verified.
		frmWL21HW.DataWrited()
		MsgBox("設定内容の転送が完了しました。", MsgBoxStyle.Information, APPLICATION_TITLE)
	End Sub
	
	''' <summary>
	''' Sends one frame and returns the answer up to (not including) its CR, or Nothing after a
	''' message when there is no port, the port fails or no answer comes within the timeout.
	''' </summary>
	Private Function Exchange(ByVal strSend As String) As String
		Dim bytSend() As Byte
		Dim lstRecv As New System.Collections.Generic.List(Of Byte)
		Dim intByte As Integer
		
		' An empty port name stops the call before anything is sent.
		If useComName = "" Then
			MsgBox(G_NOCOMNO_MESS, MsgBoxStyle.Exclamation, APPLICATION_TITLE)
			Return Nothing
		End If
		
		bytSend = System.Text.Encoding.ASCII.GetBytes(strSend)
		frmDontShow.txtSendValue.Text = Replace(strSend, vbCr, "")
		Try
			' The port uses 9600 baud, 8 data bits, no parity, one stop bit and no handshake.
			' Using closes the port on every exit, including a timeout.
			Using port As New SerialPort(useComName, 9600, Parity.None, 8, StopBits.One)
				port.Handshake = Handshake.None
				port.ReadTimeout = RECV_TIMEOUT
				port.WriteTimeout = RECV_TIMEOUT
				port.Open()
				' Old bytes are dropped so that the first CR read ends this answer and not an
				' earlier one.
				port.DiscardInBuffer()
				port.Write(bytSend, 0, bytSend.Length)
				frmDontShow.G_viewComuniStatusBytes("送信", bytSend)
				' Bytes are collected up to the CR, which is not stored. Silence longer than
				' RECV_TIMEOUT raises an exception, which is handled below like any other port
				' failure.
				Do
					intByte = port.ReadByte()
					If intByte = &HD Then Exit Do
					lstRecv.Add(CByte(intByte))
				Loop
			End Using
		Catch ex As Exception
			frmDontShow.G_viewComuniStatus("通信エラー", ex.Message)
			' Any bytes received before the failure are still logged.
			If lstRecv.Count > 0 Then frmDontShow.G_viewComuniStatusBytes("受信", lstRecv.ToArray())
			MsgBox(IIf(M_IsReadMode, G_TUUSINFRR_MESS, WRITE_ERR_MESS), MsgBoxStyle.Exclamation, APPLICATION_TITLE)
			Return Nothing
		End Try
		frmDontShow.G_viewComuniStatusBytes("受信", lstRecv.ToArray())
		Return System.Text.Encoding.ASCII.GetString(lstRecv.ToArray())
	End Function
	
	''' <summary>
	''' Splits a device answer into tmpEEPRNo, tmpEEPRD(0..170), the 13 texts and the four device
	''' strings, and sets the chip version. False when it does not start with this model's code or
	''' does not parse; nothing is changed then.
	''' </summary>
	Private Function DecodeAnswer(ByVal strAns As String) As Boolean
		Dim bytNo(), bytMem(), bytText() As Byte
		Dim strPart() As String
		Dim strText(13) As String
		Dim i As Short
		Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)
		
		DecodeAnswer = False
		' The minimum length is 3 code characters, 2 count characters and 2 characters per memory
		' byte; with 171 memory bytes that is 347.
		If Len(strAns) < 5 + G_EEP_MAX_NUM * 2 OrElse VB.Left(strAns, 3) <> FrameCode() Then Exit Function
		If Not FromHexText(Mid(strAns, 4, 2), bytNo) Then Exit Function
		If Not FromHexText(Mid(strAns, 6, G_EEP_MAX_NUM * 2), bytMem) Then Exit Function
		' The rest must begin with a comma, so Split gives an empty first part, 13 hex texts and 4
		' device strings, which is upper bound 17.
		strPart = Split(Mid(strAns, 6 + G_EEP_MAX_NUM * 2), ",")
		If UBound(strPart) <> 17 OrElse strPart(0) <> "" Then Exit Function
		For i = 1 To 13
			' An empty part gives a zero-length array from FromHexText and so decodes to an empty
			' string.
			If Not FromHexText(strPart(i), bytText) Then Exit Function
			strText(i) = sjis.GetString(bytText)
		Next
		
		' Globals are written only after every part has parsed, so a rejected answer changes
		' nothing.
		tmpEEPRNo = bytNo(0)
		Array.Copy(bytMem, tmpEEPRD, G_EEP_MAX_NUM)
		tmpSyozaiti = strText(1)
		tmpKeihouOnHd = strText(2)
		tmpKeihouOffHd = strText(3)
		For i = 1 To 10
			tmpSettenInputMsg(i) = strText(i + 3)
		Next
		wl21Ver = strPart(14)
		um01Ver = strPart(15)
		um01Ser = strPart(16)
		simTel = strPart(17)
		Call SetTipVersion(wl21Ver)
		DecodeAnswer = True
	End Function
	
	''' <summary>
	''' Produces a comma plus hex for each text, in the order DecodeAnswer expects: location,
	''' alarm-on header, alarm-off header, then strMsg(1) to strMsg(10).
	''' </summary>
	Private Function TextsToHex(ByVal strSyozaiti As String, ByVal strOnHd As String, ByVal strOffHd As String, ByVal strMsg() As String) As String
		Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)
		Dim bytText() As Byte
		Dim strText As String
		Dim i As Short
		TextsToHex = ""
		For i = 1 To 13
			Select Case i
				Case 1 : strText = strSyozaiti
				Case 2 : strText = strOnHd
				Case 3 : strText = strOffHd
				Case Else : strText = strMsg(i - 3)
			End Select
			' Texts are encoded as Shift_JIS (code page 932). An empty text gives UBound -1, so
			' ToHexText adds nothing and only the comma remains.
			bytText = sjis.GetBytes(strText & "")
			TextsToHex = TextsToHex & "," & ToHexText(bytText, 0, UBound(bytText))
		Next
	End Function
	
	'バイナリ → 大文字16進２文字ずつ（toAscii2）
	Private Function ToHexText(ByVal bytData() As Byte, ByVal intFrom As Integer, ByVal intTo As Integer) As String
		Dim sb As New System.Text.StringBuilder
		Dim bytU, bytL As Byte
		Dim i As Integer
		' The range is inclusive, so intFrom 0 and intTo N convert N + 1 bytes.
		For i = intFrom To intTo
			toAscii2(bytData(i), bytU, bytL)
			sb.Append(ChrW(bytU)).Append(ChrW(bytL))
		Next
		ToHexText = sb.ToString()
	End Function
	
	'16進２文字ずつ → バイナリ（toHex2）。16進でない文字があれば False
	Private Function FromHexText(ByVal strHex As String, ByRef bytData() As Byte) As Boolean
		Dim i As Integer
		FromHexText = False
		' Each byte takes exactly two characters, so an odd length is refused.
		If Len(strHex) Mod 2 <> 0 Then Exit Function
		ReDim bytData(Len(strHex) \ 2 - 1)
		For i = 0 To UBound(bytData)
			' Each pair is checked before toHex2 converts it, so a bad pair returns False with
			' bytData only partly filled, and DecodeAnswer then gives up.
			If Not (Mid(strHex, i * 2 + 1, 2) Like "[0-9A-F][0-9A-F]") Then Exit Function
			toHex2(AscW(Mid(strHex, i * 2 + 1, 1)), AscW(Mid(strHex, i * 2 + 2, 1)), bytData(i))
		Next
		FromHexText = True
	End Function
End Class
