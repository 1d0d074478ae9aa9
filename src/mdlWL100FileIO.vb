' Keeps the editable settings of the WL21HWA and WL21HWD edit types in the WL21HW_CFG structure.
' It saves and loads them as keys of one INI section through Cls_Ini, and packs them into and out
' of a byte image laid out for the device's EEPROM. ReadConfigFile builds a local copy from
' ResetWL21HWCfg defaults and replaces udtWL21HWNowCfg only when the file's type checks out;
' SaveConfigFile, MakeEEPROMData and the chk* helpers read udtWL21HWNowCfg, SetEEPROMData writes
' back into it, and UpdateWlCfg reports whether it differs from udtWL21HWOldCfg. G_intEditWlType
' gates reading, saving and most of the comparison, and every WL21HW_CFG needs Initialize before
' its arrays are touched. Smaller helpers check and convert dial strings, translate between step
' lists and command strings, and keep port settings in a separate .CFG file beside the
' application.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Module mdlWL100FileIO
	'ＷＬ機の設定データを保存/読込する
	'ＩＮＩファイル書式で保存する
	
	Private Const MODULE_NAME As String = "mdlWL100FileIO."
	'機種の定数を定義（読込のＩＮＩファイル書式も）
	Public Const WL21HWA As Short = 5 'ラジオ ボタン コントロール配列
	''' <summary>
	''' Model codes written under GSTR_WLTYPE. ReadConfigFile accepts a file only when that value is
	''' one of these two, and most routines here act only when G_intEditWlType holds one of them.
	''' </summary>
	Public Const WL21HWD As Short = 6 'ラジオ ボタン コントロール配列
	''' <summary>
	''' Model chosen for editing; ResetWL21HWCfg copies it into intWlType, and ReadConfigFile,
	''' SaveConfigFile and UpdateWlCfg branch on it.
	''' </summary>
	Public G_intEditWlType As Short '保存・開くをしたときに書くのに使う
	Public G_strEditFileName As String
	
	'手順文字列の定数定義
	Public Const A_SETTEN As Short = 0
	Public Const B_SETTEN As Short = 1
	
	'手順変数の形式
	Public Const NONE_MSG As Short = 0
	Public Const VOICE_MSG As Short = 1
	Public Const STRING_MSG As Short = 2
	Public Const FREE_MSG As Short = 3
	Public Const WLKANSHI_MSG As Short = 4
	
	'ダイヤル種別の定数を定義
	Public Const AUTO_DETECT As Short = 0
	''' <summary>
	''' MakeEEPROMData sets a contact's bit only when its type equals TONE_DIAL, and SetEEPROMData
	''' turns a set bit back into 1 and a clear one into 0, so a stored PULSE_DIAL comes back from
	''' the image as 0.
	''' </summary>
	Public Const TONE_DIAL As Short = 1
	Public Const PULSE_DIAL As Short = 2
	
	Public Const MSG_MAX_STRLEN As Short = 16
	
	Public Const TEL_FIO_MAXLEN As Short = 14
	Public Const SHIKIBETU_FIO_MAXLEN As Short = 6
	Public Const MSG_FIO_MAXLEN As Short = 24
	Public Const TEL110_FIO_MAXLEN As Short = 24
	Public Const MSG110_FIO_MAXLEN As Short = 50
	
	Public Const SETTEN_MAX_NUM As Short = 8
	Public Const WLA_TEL_MAXNUM As Short = 2
	Public Const WLD_TEL_MAXNUM As Short = 6
	Public Const SETTEN110_MAX_NUM As Short = 8
	Public Const WL21HW_TEL_MAXNUM As Short = 6 'デジタルの設定項目の数
	''' <summary>
	''' MakeEEPROMData and SetEEPROMData use this as the distance in bytes between consecutive phone
	''' numbers in the image.
	''' </summary>
	Public Const MSG110_MAX_NUM As Integer = 12
	''' <summary>
	''' A last index, not a length: the image loops run 0 to 11, so each phone number takes 12
	''' bytes, or 24 packed digits.
	''' </summary>
	Public Const TEL_TXD_MAXLEN As Short = 11
	Public Const SHIKIBETU_TXD_MAXLEN As Short = 6
	Public Const MSG_TXD_MAXLEN As Short = 24
	Public Const ALL_TXD_LEN As Short = 64
	
	Public Const WL21HW_CENTER_MAXLEN As Short = 50
	''' <summary>
	''' MakeEEPROMData raises an error when the end address of its variable-length data is above
	''' this many bytes.
	''' </summary>
	Public Const WL21HW_24LCXX_MAXSIZE As Short = 4096
	
	''' <summary>
	''' Bytes below this offset form the address table that MakeEEPROMData clears to 0; the fixed
	''' settings block starts here.
	''' </summary>
	Public Const WL21HW_PARAM_BASE As Short = 74
	''' <summary>
	''' Upper bound of strAuthNumb, so MakeEEPROMData stores at most this many authentication
	''' numbers.
	''' </summary>
	Public Const WL21HW_AUTH_NUM As Short = 6 'WL11TERMINALと同数に定義した
	
	Public Const SYOZAITI_INFO_MAX As Short = 25
	
	Public Const HASSEI_HD_MAX As Short = 8
	Public Const KAJO_HD_MAX As Short = 8
	Public Const TEIKI_DAY_MAX As Short = 28
	Public Const TEIKI_TIME_MAX As Short = 23
	
	Public Const TX_EOF_CD As Short = &HFEs
	Public Const RX_EOF_CD As Short = &HFEs
	Public Const TERMINATE_CODE As Short = &HDs
	
	'ファイルの読込・保存の時の項目名(INIファイル書式)
	Public Const GSTR_SECTION_NAME As String = "設定"
	Public Const GSTR_WLTYPE As String = "White Lock の機種"
	
	''' <summary>
	''' Array entries are stored under these keys with the index appended, so entry 3 of strTelNumb
	''' is the key GSTR_TELNUMB followed by 3.
	''' </summary>
	Public Const GSTR_ALLOFFCALL As String = "全解除呼出"
	Public Const GSTR_ONEOFFCALL As String = "SMS個別解除呼出"
	Public Const GSTR_BLACKOUTCALL As String = "停電通報"
	Public Const GSTR_SETTENTYPE As String = "接点入力タイプ"
	Public Const GSTR_DIALTYPE As String = "ダイヤル種別"
	Public Const GSTR_TELNUMB As String = "電話番号"
	Public Const GSTR_TELNUMB_SMS As String = "電話番号(SMS)"
	Public Const GSTR_SYOZAITI As String = "所在地情報"
	Public Const GSTR_KEIHOUONHD As String = "警報発生ヘッダ"
	Public Const GSTR_KEIHOUOFFHD As String = "警報解除ヘッダ"
	Public Const GSTR_SETTENINPUTMSG As String = "接点メッセージ"
	Public Const GSTR_CHATTIME As String = "警報入力の遅延"
	Public Const GSTR_POWERCUTTIME As String = "停電・復電判定時間"
	Public Const GSTR_REGULARMAIL As String = "定期通報"
	Public Const GSTR_AUTHNUMB As String = "認証用電話番号"
	
	Public Const GSTR_CENTER_INFO_A_SECTION As String = "センター情報Ａ"
	Public Const GSTR_CENTER_INFO_D_SECTION As String = "センター情報Ｄ"
	Public Const GSTR_CENTER_NOTES_SECTION As String = "センター説明"
	Public Const GSTR_ANSWER_INFO_A_SECTION As String = "留守番情報Ａ"
	Public Const GSTR_ANSWER_INFO_D_SECTION As String = "留守番情報Ｄ"
	Public Const GSTR_ANSWER_NOTES_A_SECTION As String = "留守番説明Ａ"
	Public Const GSTR_ANSWER_NOTES_D_SECTION As String = "留守番説明Ｄ"
	Public Const GSTR_CORP_INFO_SECTION As String = "会社情報"
	Public Const GSTR_TEL_NUMBER_SECTION As String = "電話番号情報"
	Public Const GSTR_MOJI_LIMIT_SECTION As String = "文字数制限"
	Public Const GSTR_FREE_MESSAGE_SECTION As String = "フリーメッセージコード"
	Public Const GSTR_EXFREE_MESSAGE_SECTION As String = "拡張フリーメッセージコード"
	Public Const GSTR_PROCESS_STRING_A_SECTION As String = "手順文字列Ａ"
	Public Const GSTR_PROCESS_STRING_D_SECTION As String = "手順文字列Ｄ"
	Public Const GSTR_FREETEL_COMMAND As String = "タダ電通報"
	Public Const GSTR_TONEMODEM_COMMAND As String = "トーンモデム"
	Public Const GSTR_IGNORE_NUMBER_SECTION As String = "登録不可番号"
	
	Public Const GSTR_SITEIBI As String = "定期通報指定日"
	Public Const GSTR_SITEIJI As String = "定期通報指定時間"
	Public Const GSTR_ONSEITUUHOU_END As String = "音声通報終了条件"
	Public Const GSTR_JIDOU_TYAKUSIN As String = "自動着信条件"
	Public Const GSTR_IN1 As String = "入力1の音声通報先"
	Public Const GSTR_IN2 As String = "入力2の音声通報先"
	Public Const GSTR_IN3 As String = "入力3の音声通報先"
	Public Const GSTR_IN4 As String = "入力4の音声通報先"
	Public Const GSTR_IN5 As String = "入力5の音声通報先"
	Public Const GSTR_IN6 As String = "入力6の音声通報先"
	Public Const GSTR_IN7 As String = "入力7の音声通報先"
	Public Const GSTR_IN8 As String = "入力8の音声通報先"
	Public Const GSTR_ZENKAIJO As String = "全解除の音声通報先"
	Public Const GSTR_TEIHUKU As String = "停電・復電の音声通報先"
	Public Const GSTR_INSMS1 As String = "入力1のSMS通報先"
	Public Const GSTR_INSMS2 As String = "入力2のSMS通報先"
	Public Const GSTR_INSMS3 As String = "入力3のSMS通報先"
	Public Const GSTR_INSMS4 As String = "入力4のSMS通報先"
	Public Const GSTR_INSMS5 As String = "入力5のSMS通報先"
	Public Const GSTR_INSMS6 As String = "入力6のSMS通報先"
	Public Const GSTR_INSMS7 As String = "入力7のSMS通報先"
	Public Const GSTR_INSMS8 As String = "入力8のSMS通報先"
	Public Const GSTR_TEIKI_SMS As String = "定期通報のSMS通報先"
	Public Const GSTR_TEIHUKU_SMS As String = "停電・復電のSMS通報先"
	
	'WL21HWのウィザードの設定(new on ver 1.01)
	Public Const GSTR_APP_SECTION As String = "WL21HW設定"
	''' <summary>
	''' These keys live in section GSTR_APP_SECTION of the file named by GetIniFileName, not in a
	''' saved configuration file.
	''' </summary>
	Public Const GSTR_COM_AUTO As String = "COM自動"
	Public Const GSTR_COM_PORT_NO As String = "COMポート"
	Public Const GSTR_IGNORE_ERRORS As String = "IgnoreErrors"
	
	'起動したアプリケーションの一覧
	Public Const GSTR_FILE_SECTION As String = "履歴"
	
	''' <summary>
	''' GetMailCenterIndex and GetAnswerIndex scan G_slstCenterList and G_slstAnswerList, so both
	''' must be assigned before either is called.
	''' </summary>
	Public G_slstCenterNotes As CStringList
	Public G_slstCenterList As CStringList
	Public G_slstAnswerNotes As CStringList
	Public G_slstAnswerList As CStringList
	
	Public G_slstIgnoreList As CStringList
	
	Public Const DIAL_BUFSIZE As Short = 12
	
	'WL21HW専用の定数
	
	Public Const EEADR_SYSTEMDAT0 As Short = 0
	'bit0:"Q-Cast"電話局受信,パルス電話局
	'bit1:トーン出力,パルス出力
	'bit2:
	'bit3:停電後取り消し
	
	Public Const EEADR_SYSTEMDAT1 As Integer = 1
	'bit0:使用チャンネル
	'bit1:
	'bit2:自動着信待機時間
	'bit3:
	
	Public Const EEADR_SYSTEMDAT2 As Integer = 2
	'bit0:自動着信
	'bit1:自動更新
	'bit2:
	'bit3:MACアドレス
	
	Public Const EEADR_SYSTEMDAT3 As Integer = 3
	'bit0:分解ON時設定
	'bit1:分解OFF時設定
	'bit2:ジャックピン
	'bit3:
	
	Public Const EEADR_SYSTEMDAT4 As Integer = 4
	'bit0:
	'bit1:定期通報
	'bit2:全解除通報
	'bit3:停電・復電通報
	
	Public Const EEADR_SETTEN As Integer = 5
	
	Public Const EEADR_MUSTCALL As Integer = 6
	
	''' <summary>
	''' The six slot offsets step by 12 (7, 19, 31, 43, 55, 67), the same 12-byte width the image
	''' code uses for each phone number.
	''' </summary>
	Public Const EEADR_DIALNO0 As Integer = 7
	Public Const EEADR_DIALNO1 As Integer = 19
	Public Const EEADR_DIALNO2 As Integer = 31
	Public Const EEADR_DIALNO3 As Integer = 43
	Public Const EEADR_DIALNO4 As Integer = 55
	Public Const EEADR_DIALNO5 As Integer = 67
	
	Public Const EEADR_MSGTRANSWAIT As Integer = 79 '音声通報終了条件
	Public Const EEADR_MAXABORTWAIT As Integer = 80 'マルチリスト条件
	Public Const EEADR_MAXCALLWAIT As Integer = 81
	
	''' <summary>
	''' Each chat-time slot is two bytes, low byte first, which is why the offsets step by 2; (88 -
	''' 82) / 2 + 1 gives the four slots the image loops cover.
	''' </summary>
	Public Const EEADR_CHATTIME1 As Integer = 82
	Public Const EEADR_CHATTIME2 As Integer = 84
	Public Const EEADR_CHATTIME3 As Integer = 86
	Public Const EEADR_CHATTIME4 As Integer = 88
	
	''' <summary>
	''' Two bytes, low first, holding the power-cut time divided by 20.
	''' </summary>
	Public Const EEADR_POWERCUTTIME As Integer = 90
	
	Public Const EEADR_REDIALCOUNT As Integer = 92
	
	Public Const EEADR_REGULARTIME As Integer = 93
	
	''' <summary>
	''' MakeEEPROMData fills WL21HW_PARAM_BASE through WL21HW_PARAM_BASE + EEADR_REGULARTIME, bytes
	''' 74 to 167, with &amp;HFF; 74 + EEADR_END is 168, the &amp;HA8 where variable-length data
	''' begin.
	''' </summary>
	Public Const EEADR_END As Integer = 94
	
	'2001.07.27追加　手順設定文字列エラー時の出力メッセージ
	' ※ver2.02適応
	Public G_strTipVersion As String
	
	'ファイルコピーのためのAPI
	''' <summary>
	''' Stands in for shell32's SHFileOperation, which can't be had here: FO_COPY copies the first
	''' file of pFrom to the first name of pTo, overwriting it. Returns 0 on success.
	''' </summary>
	Private Function SHFileOperation(ByRef lpFileOp As SHFILEOPSTRUCT) As Integer
		' Only FO_COPY does any work. Other operation codes return 1 with no file touched, and
		' flags, window handle and progress title are not consulted.
		If lpFileOp.wFunc <> FO_COPY Then Return 1
		' The two pointers are read as single null-terminated ANSI names, which is why
		' SaveConfigFile appends vbNullChar; any exception from File.Copy reaches the caller's On
		' Error handler.
		System.IO.File.Copy(System.Runtime.InteropServices.Marshal.PtrToStringAnsi(lpFileOp.pFrom), System.Runtime.InteropServices.Marshal.PtrToStringAnsi(lpFileOp.pTo), True)
		Return 0
	End Function
	''' <summary>
	''' SaveConfigFile fills the three string pointers from CoTaskMem ANSI buffers and frees them
	''' right after the call.
	''' </summary>
	Private Structure SHFILEOPSTRUCT
		Dim hWnd As IntPtr
		Dim wFunc As Integer
		Dim pFrom As IntPtr
		Dim pTo As IntPtr
		Dim fFlags As Integer
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Bool)> Dim fAnyOperationsAborted As Boolean
		Dim hNameMappings As IntPtr
		Dim lpszProgressTitle As IntPtr
	End Structure
	Private Const FO_COPY As Short = &H2s
	Private Const FO_DELETE As Short = &H3s
	Private Const FO_MOVE As Short = &H1s
	Private Const FO_RENAME As Short = &H4s
	Private Const FOF_ALLOWUNDO As Short = &H40s
	Private Const FOF_CONFIRMMOUSE As Short = &H2s
	Private Const FOF_FILESONLY As Short = &H80s
	Private Const FOF_MULTIDESTFILES As Short = &H1s
	Private Const FOF_NOCONFIRMATION As Short = &H10s
	Private Const FOF_NOCONFIRMMKDIR As Short = &H200s
	Private Const FOF_RENAMEONCOLLISION As Short = &H8s
	Private Const FOF_SILENT As Short = &H4s
	Private Const FOF_SIMPLEPROGRESS As Short = &H100s
	Private Const FOF_WANTMAPPINGHANDLE As Short = &H20s
	
	'ＷＬ２１ＨＷの設定ハンドル
	Public udtWL21HWOldCfg As WL21HW_CFG
	''' <summary>
	''' The working configuration: reads, saves, image encoding and every chk* helper use
	''' udtWL21HWNowCfg, while udtWL21HWOldCfg is the baseline UpdateWlCfg compares it with.
	''' </summary>
	Public udtWL21HWNowCfg As WL21HW_CFG
	Public udtWL21HWBackCfg As WL21HW_CFG
	
	''' <summary>
	''' Array fields stay Nothing until Initialize runs, so every instance, including ones made with
	''' New, must call it before use. Most loops run from 1, but the image code also visits index 0
	''' of strSettenInputMsg.
	''' </summary>
	Public Structure WL21HW_CFG
		Dim intWlType As Short '機種
		Dim blnAllOffCall As Boolean
		Dim blnOneOffCall As Boolean 'on ver 3.x
		Dim blnBlackOutCall As Boolean
		Dim blnRegularMail As Boolean
		
		<VBFixedArray(SETTEN_MAX_NUM)> Dim intSettenType() As Short 'ゼロは使わない
		
		''' <summary>
		''' Slot i of strTelNumb is the voice destination that index i of blnIN1 to blnTeihuku
		''' refers to; strTelNumbSMS pairs with the blnINSMS, blnTeikiSMS and blnTeihukuSMS flags
		''' the same way.
		''' </summary>
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim strTelNumb() As String 'ゼロは使わない
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim strTelNumbSMS() As String
		' TEL_FIO_MAXLEN * (SETTEN_MAX_NUM + 1) バイト
		
		<VBFixedArray(SETTEN_MAX_NUM)> Dim lngChatTime() As Integer '単位は１ミリ秒 ゼロは使わない
		Dim lngPowerCutTime As Integer '単位は１ミリ秒
		<VBFixedArray(WL21HW_AUTH_NUM)> Dim strAuthNumb() As String '0は使わないか？
		
		Dim strSyozaiti As String '25+1(PADDING)=26byte
		Dim strKeihouOnHd As String '8+1=9byte
		Dim strKeihouOffHd As String '8+1=9byte
		''' <summary>
		''' Bounds 0 to 12. ResetWL21HWCfg fills 1 to 8 for the inputs, 9 for power cut and 10 for
		''' the periodic report, and chkSMSMess relies on that order; SaveConfigFile writes entries
		''' 1 to 10 and ReadConfigFile reads 1 to 12.
		''' </summary>
		<VBFixedArray(9 + 3)> Dim strSettenInputMsg() As String
		
		Dim intSiteibi As Short
		''' <summary>
		''' &amp;HFFFF, which is -1 as a Short, marks the periodic report time as not set;
		''' chkTeikiTimeSetting tests for it.
		''' </summary>
		Dim intSiteiji As Short
		Dim intOnseiEnd As Short
		Dim intJidouTyakusin As Short
		''' <summary>
		''' blnIN1(i) True means voice slot i is called for input 1; the same indexing holds for
		''' every flag array below.
		''' </summary>
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnIN1() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnIN2() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnIN3() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnIN4() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnIN5() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnIN6() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnIN7() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnIN8() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnZenkaijo() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnTeihuku() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnINSMS1() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnINSMS2() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnINSMS3() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnINSMS4() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnINSMS5() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnINSMS6() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnINSMS7() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnINSMS8() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnTeikiSMS() As Boolean
		<VBFixedArray(WL21HW_TEL_MAXNUM)> Dim blnTeihukuSMS() As Boolean
		
		''' <summary>
		''' ReDim gives each array an upper bound equal to its constant and discards existing
		''' contents, so calling this on a filled instance empties it. String elements start as
		''' Nothing, which VB compares equal to an empty string.
		''' </summary>
		Public Sub Initialize()
			ReDim intSettenType(SETTEN_MAX_NUM)
			ReDim strTelNumb(WL21HW_TEL_MAXNUM)
			ReDim strTelNumbSMS(WL21HW_TEL_MAXNUM)
			ReDim lngChatTime(SETTEN_MAX_NUM)
			ReDim strAuthNumb(WL21HW_AUTH_NUM)
			ReDim strSettenInputMsg(12)
			ReDim blnIN1(WL21HW_TEL_MAXNUM)
			ReDim blnIN2(WL21HW_TEL_MAXNUM)
			ReDim blnIN3(WL21HW_TEL_MAXNUM)
			ReDim blnIN4(WL21HW_TEL_MAXNUM)
			ReDim blnIN5(WL21HW_TEL_MAXNUM)
			ReDim blnIN6(WL21HW_TEL_MAXNUM)
			ReDim blnIN7(WL21HW_TEL_MAXNUM)
			ReDim blnIN8(WL21HW_TEL_MAXNUM)
			ReDim blnZenkaijo(WL21HW_TEL_MAXNUM)
			ReDim blnTeihuku(WL21HW_TEL_MAXNUM)
			ReDim blnINSMS1(WL21HW_TEL_MAXNUM)
			ReDim blnINSMS2(WL21HW_TEL_MAXNUM)
			ReDim blnINSMS3(WL21HW_TEL_MAXNUM)
			ReDim blnINSMS4(WL21HW_TEL_MAXNUM)
			ReDim blnINSMS5(WL21HW_TEL_MAXNUM)
			ReDim blnINSMS6(WL21HW_TEL_MAXNUM)
			ReDim blnINSMS7(WL21HW_TEL_MAXNUM)
			ReDim blnINSMS8(WL21HW_TEL_MAXNUM)
			ReDim blnTeikiSMS(WL21HW_TEL_MAXNUM)
			ReDim blnTeihukuSMS(WL21HW_TEL_MAXNUM)
		End Sub
	End Structure
	
	
	
	
	''' <summary>
	''' A structure assignment would leave both copies pointing at the same arrays, so each array is
	''' cloned while scalars and strings are assigned; src's arrays must exist, since Clone on
	''' Nothing throws.
	''' </summary>
	Public Function WL21HWCfgCopy(ByRef src As WL21HW_CFG, ByRef des As WL21HW_CFG) As Boolean
		'VBでは方法が異なります。もう一度 Redimしなおす必要がありました。
		des.intWlType = src.intWlType
		des.blnAllOffCall = src.blnAllOffCall
		des.blnOneOffCall = src.blnOneOffCall
		des.blnBlackOutCall = src.blnBlackOutCall
		des.blnRegularMail = src.blnRegularMail
		' TEL_FIO_MAXLEN * (SETTEN_MAX_NUM + 1) バイト
		des.intSettenType = src.intSettenType.Clone
		des.strTelNumb = src.strTelNumb.Clone
		des.strTelNumbSMS = src.strTelNumbSMS.Clone ' TEL_FIO_MAXLEN * (SETTEN_MAX_NUM + 1) バイト
		des.lngChatTime = src.lngChatTime.Clone
		des.lngPowerCutTime = src.lngPowerCutTime
		des.strAuthNumb = src.strAuthNumb.Clone
		des.strSyozaiti = src.strSyozaiti
		des.strKeihouOnHd = src.strKeihouOnHd
		des.strKeihouOffHd = src.strKeihouOffHd
		des.strSettenInputMsg = src.strSettenInputMsg.Clone
		des.intSiteibi = src.intSiteibi
		des.intSiteiji = src.intSiteiji
		des.intOnseiEnd = src.intOnseiEnd 'on ver 3.xx
		des.intJidouTyakusin = src.intJidouTyakusin 'on ver 3.xx
		des.blnIN1 = src.blnIN1.Clone
		des.blnIN2 = src.blnIN2.Clone
		des.blnIN3 = src.blnIN3.Clone
		des.blnIN4 = src.blnIN4.Clone
		des.blnIN5 = src.blnIN5.Clone
		des.blnIN6 = src.blnIN6.Clone
		des.blnIN7 = src.blnIN7.Clone
		des.blnIN8 = src.blnIN8.Clone
		des.blnZenkaijo = src.blnZenkaijo.Clone
		des.blnTeihuku = src.blnTeihuku.Clone
		des.blnINSMS1 = src.blnINSMS1.Clone
		des.blnINSMS2 = src.blnINSMS2.Clone
		des.blnINSMS3 = src.blnINSMS3.Clone
		des.blnINSMS4 = src.blnINSMS4.Clone
		des.blnINSMS5 = src.blnINSMS5.Clone
		des.blnINSMS6 = src.blnINSMS6.Clone
		des.blnINSMS7 = src.blnINSMS7.Clone
		des.blnINSMS8 = src.blnINSMS8.Clone
		des.blnTeikiSMS = src.blnTeikiSMS.Clone
		des.blnTeihukuSMS = src.blnTeihukuSMS.Clone
	End Function
	
	
	
	
	''' <summary>
	''' True for 100 through 199: 150 passes, 99 and 200 do not.
	''' </summary>
	Public Function CheckVersionNumber(ByRef lngVer As Integer) As Boolean '変更可能なように引数に
		CheckVersionNumber = lngVer >= 100 And lngVer < 200
	End Function
	
	
	
	''' <summary>
	''' Requires the first three characters of S to be digits. Then G_strTipVersion becomes the
	''' first digit, a dot and the rest of S, and the result is the three-digit number: 202 gives
	''' 2.02 and returns 202, 101x gives 1.01x and returns 101. Otherwise it returns 0 and leaves
	''' G_strTipVersion as it was.
	''' </summary>
	Public Function SetTipVersion(ByRef S As String) As Integer
		Dim blnDigit1, blnDigit2, blnDigit3 As Boolean
		blnDigit1 = mdlDelphi.IsDigit(Mid(S, 1, 1))
		blnDigit2 = blnDigit1 And mdlDelphi.IsDigit(Mid(S, 2, 1))
		blnDigit3 = blnDigit2 And mdlDelphi.IsDigit(Mid(S, 3, 1))
		If blnDigit3 Then
			G_strTipVersion = Mid(S, 1, 1) & "." & Mid(S, 2)
			SetTipVersion = CInt(Val(Mid(S, 1, 3)))
		Else
			SetTipVersion = 0
		End If
	End Function
	
	
	
	''' <summary>
	''' Returns True when any compared field of udtWL21HWNowCfg differs from udtWL21HWOldCfg;
	''' intWlType is not compared. Fields up to the voice flags are compared only for WL21HWA and
	''' WL21HWD, the SMS flag arrays whatever the edit type. Both structures must be initialized.
	''' </summary>
	Public Function UpdateWlCfg() As Boolean
		'設定を変更したか
		Dim chng As Boolean
		Dim i As Short
		
		
		
		'接点入力のタイプ(RB*1-8)
		'７接点入力は別処理
		If (G_intEditWlType = WL21HWA) Or (G_intEditWlType = WL21HWD) Then
			'全解除呼出(CB73)
			If udtWL21HWNowCfg.blnAllOffCall <> udtWL21HWOldCfg.blnAllOffCall Then
				chng = True
			End If
			If udtWL21HWNowCfg.blnOneOffCall <> udtWL21HWOldCfg.blnOneOffCall Then
				chng = True
			End If
			
			'停電通報(CB * 2)
			If udtWL21HWNowCfg.blnBlackOutCall <> udtWL21HWOldCfg.blnBlackOutCall Then
				chng = True
			End If
			'定期通報(CB79)
			If udtWL21HWNowCfg.blnRegularMail <> udtWL21HWOldCfg.blnRegularMail Then
				chng = True
			End If
			
			' One difference is enough, so most loops stop at the first mismatch; the chat-time
			' and message loops run on, which gives the same result.
			For i = 1 To UBound(udtWL21HWNowCfg.intSettenType)
				If udtWL21HWNowCfg.intSettenType(i) <> udtWL21HWOldCfg.intSettenType(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			
			'通報先の電話番号（電話コントロール*6）
			For i = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
				If udtWL21HWNowCfg.strTelNumb(i) <> udtWL21HWOldCfg.strTelNumb(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			'通報先の電話番号（電話コントロール*6）
			For i = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
				If udtWL21HWNowCfg.strTelNumbSMS(i) <> udtWL21HWOldCfg.strTelNumbSMS(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			'認証用電話番号 'on ver 3.x
			For i = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
				If udtWL21HWNowCfg.strAuthNumb(i) <> udtWL21HWOldCfg.strAuthNumb(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.lngChatTime)
				If udtWL21HWNowCfg.lngChatTime(i) <> udtWL21HWOldCfg.lngChatTime(i) Then
					chng = True
				End If
			Next 
			
			If udtWL21HWNowCfg.lngPowerCutTime <> udtWL21HWOldCfg.lngPowerCutTime Then
				chng = True
			End If
			
			'所在地情報
			If udtWL21HWNowCfg.strSyozaiti <> udtWL21HWOldCfg.strSyozaiti Then
				chng = True
			End If
			
			If udtWL21HWNowCfg.strKeihouOnHd <> udtWL21HWOldCfg.strKeihouOnHd Then
				chng = True
			End If
			
			
			If udtWL21HWNowCfg.strKeihouOffHd <> udtWL21HWOldCfg.strKeihouOffHd Then
				chng = True
			End If
			
			
			' Covers entries 1 to 12, including 11 and 12 that SaveConfigFile does not write.
			For i = 1 To UBound(udtWL21HWNowCfg.strSettenInputMsg)
				If udtWL21HWNowCfg.strSettenInputMsg(i) <> udtWL21HWOldCfg.strSettenInputMsg(i) Then
					chng = True
				End If
			Next 
			If udtWL21HWNowCfg.intSiteibi <> udtWL21HWOldCfg.intSiteibi Then
				chng = True
			End If
			
			If udtWL21HWNowCfg.intSiteiji <> udtWL21HWOldCfg.intSiteiji Then
				chng = True
			End If
			
			If udtWL21HWNowCfg.intOnseiEnd <> udtWL21HWOldCfg.intOnseiEnd Then
				chng = True
			End If
			
			If udtWL21HWNowCfg.intJidouTyakusin <> udtWL21HWOldCfg.intJidouTyakusin Then
				chng = True
			End If
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnIN1)
				If udtWL21HWNowCfg.blnIN1(i) <> udtWL21HWOldCfg.blnIN1(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnIN2)
				If udtWL21HWNowCfg.blnIN2(i) <> udtWL21HWOldCfg.blnIN2(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnIN3)
				If udtWL21HWNowCfg.blnIN3(i) <> udtWL21HWOldCfg.blnIN3(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnIN4)
				If udtWL21HWNowCfg.blnIN4(i) <> udtWL21HWOldCfg.blnIN4(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnIN5)
				If udtWL21HWNowCfg.blnIN5(i) <> udtWL21HWOldCfg.blnIN5(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnIN6)
				If udtWL21HWNowCfg.blnIN6(i) <> udtWL21HWOldCfg.blnIN6(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnIN7)
				If udtWL21HWNowCfg.blnIN7(i) <> udtWL21HWOldCfg.blnIN7(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnIN8)
				If udtWL21HWNowCfg.blnIN8(i) <> udtWL21HWOldCfg.blnIN8(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnZenkaijo)
				If udtWL21HWNowCfg.blnZenkaijo(i) <> udtWL21HWOldCfg.blnZenkaijo(i) Then
					chng = True
					Exit For
				End If
			Next 
			
			For i = 1 To UBound(udtWL21HWNowCfg.blnTeihuku)
				If udtWL21HWNowCfg.blnTeihuku(i) <> udtWL21HWOldCfg.blnTeihuku(i) Then
					chng = True
					Exit For
				End If
			Next 
			
		End If
		For i = 1 To UBound(udtWL21HWNowCfg.blnINSMS1)
			If udtWL21HWNowCfg.blnINSMS1(i) <> udtWL21HWOldCfg.blnINSMS1(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.blnINSMS2)
			If udtWL21HWNowCfg.blnINSMS2(i) <> udtWL21HWOldCfg.blnINSMS2(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.blnINSMS3)
			If udtWL21HWNowCfg.blnINSMS3(i) <> udtWL21HWOldCfg.blnINSMS3(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.blnINSMS4)
			If udtWL21HWNowCfg.blnINSMS4(i) <> udtWL21HWOldCfg.blnINSMS4(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.blnINSMS5)
			If udtWL21HWNowCfg.blnINSMS5(i) <> udtWL21HWOldCfg.blnINSMS5(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.blnINSMS6)
			If udtWL21HWNowCfg.blnINSMS6(i) <> udtWL21HWOldCfg.blnINSMS6(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.blnINSMS7)
			If udtWL21HWNowCfg.blnINSMS7(i) <> udtWL21HWOldCfg.blnINSMS7(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.blnINSMS8)
			If udtWL21HWNowCfg.blnINSMS8(i) <> udtWL21HWOldCfg.blnINSMS8(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.blnTeikiSMS)
			If udtWL21HWNowCfg.blnTeikiSMS(i) <> udtWL21HWOldCfg.blnTeikiSMS(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		For i = 1 To UBound(udtWL21HWNowCfg.blnTeihukuSMS)
			If udtWL21HWNowCfg.blnTeihukuSMS(i) <> udtWL21HWOldCfg.blnTeihukuSMS(i) Then
				chng = True
				Exit For
			End If
		Next 
		
		UpdateWlCfg = chng
		
	End Function
	
	'設定ファイルを開いて、必要な情報を取り出す
	Public Function ReadConfigFile(ByRef strFileName As String, ByRef lngHwnd As Integer) As Short
		' Returns 0 only when the file exists, the edit type is WL21HWA or WL21HWD and the file's
		' type is one of them, and only then replaces udtWL21HWNowCfg; every other case returns -1
		' and leaves it unchanged. A missing file returns -1 without a message, while a wrong type
		' shows one. Any run-time error, such as a value CShort cannot convert, jumps to L1 and
		' also returns -1.
		On Error GoTo L1
		Dim intIndex As Short
		Dim intFNum As Short
		Dim iniCfg As Cls_Ini
		Dim strTemp As String
		Dim strPara As String
		Dim cfg As WL21HW_CFG
		Dim intReturn As Short
		cfg = New WL21HW_CFG
		
		iniCfg = New Cls_Ini
		' Initialize must come before ResetWL21HWCfg, which writes into the arrays it creates.
		cfg.Initialize()
		intReturn = 0
		'ファイルの有無を調査
		strTemp = Dir(strFileName, FileAttribute.Normal)
		' Dir returns an empty string when nothing matches; the . and .. names are excluded as
		' well.
		If strTemp <> "" And strTemp <> "." And strTemp <> ".." Then
			'ファイル番号をもらう
			intFNum = FreeFile
			
			If (G_intEditWlType = WL21HWA) Or (G_intEditWlType = WL21HWD) Then
				' Starting from defaults means a key missing from the file keeps its reset value,
				' which each Get call receives as its second argument. The reset also sets
				' intWlType to G_intEditWlType, so a file with no type key passes the check below.
				Call ResetWL21HWCfg(cfg)
				With iniCfg
					.Path = strFileName
					.Read()
					.Section = GSTR_SECTION_NAME
					cfg.intWlType = .GetInt(GSTR_WLTYPE, cfg.intWlType)
					cfg.blnAllOffCall = .GetBool(GSTR_ALLOFFCALL, cfg.blnAllOffCall)
					cfg.blnOneOffCall = .GetBool(GSTR_ONEOFFCALL, cfg.blnOneOffCall)
					cfg.blnBlackOutCall = .GetBool(GSTR_BLACKOUTCALL, cfg.blnBlackOutCall)
					cfg.blnRegularMail = .GetBool(GSTR_REGULARMAIL, cfg.blnRegularMail)
					
					For intIndex = 1 To UBound(cfg.intSettenType)
						cfg.intSettenType(intIndex) = .GetInt(GSTR_SETTENTYPE & intIndex, cfg.intSettenType(intIndex))
					Next 
					
					
					For intIndex = 1 To UBound(cfg.strTelNumb)
						cfg.strTelNumb(intIndex) = .GetString(GSTR_TELNUMB & intIndex, cfg.strTelNumb(intIndex))
					Next 
					
					For intIndex = 1 To UBound(cfg.strTelNumbSMS)
						cfg.strTelNumbSMS(intIndex) = .GetString(GSTR_TELNUMB_SMS & intIndex, cfg.strTelNumbSMS(intIndex))
					Next 
					
					'認証用の電話番号
					For intIndex = 1 To UBound(cfg.strAuthNumb)
						cfg.strAuthNumb(intIndex) = .GetString(GSTR_AUTHNUMB & intIndex, cfg.strAuthNumb(intIndex))
					Next 
					
					
					For intIndex = 1 To UBound(cfg.lngChatTime)
						cfg.lngChatTime(intIndex) = .GetLong(GSTR_CHATTIME & intIndex, cfg.lngChatTime(intIndex))
					Next 
					cfg.lngPowerCutTime = .GetLong(GSTR_POWERCUTTIME, cfg.lngPowerCutTime)
					cfg.strSyozaiti = .GetString(GSTR_SYOZAITI, cfg.strSyozaiti)
					cfg.strKeihouOnHd = .GetString(GSTR_KEIHOUONHD, cfg.strKeihouOnHd)
					cfg.strKeihouOffHd = .GetString(GSTR_KEIHOUOFFHD, cfg.strKeihouOffHd)
					For intIndex = 1 To UBound(cfg.strSettenInputMsg)
						cfg.strSettenInputMsg(intIndex) = .GetString(GSTR_SETTENINPUTMSG & intIndex, cfg.strSettenInputMsg(intIndex))
					Next 
					
					' Saved with SetInt and read back as text, then converted with CShort; text
					' that is not a number raises an error and the whole read returns -1.
					cfg.intSiteibi = CShort(.GetString(GSTR_SITEIBI, CStr(cfg.intSiteibi)))
					cfg.intSiteiji = CShort(.GetString(GSTR_SITEIJI, CStr(cfg.intSiteiji)))
					cfg.intOnseiEnd = CShort(.GetString(GSTR_ONSEITUUHOU_END, CStr(cfg.intOnseiEnd))) 'on ver 3.xx
					cfg.intJidouTyakusin = CShort(.GetString(GSTR_JIDOU_TYAKUSIN, CStr(cfg.intJidouTyakusin))) 'on ver 3.xx
					
					
					For intIndex = 1 To UBound(cfg.blnIN1)
						' SaveConfigFile writes these flags as CShort(True) = -1 and CShort(False)
						' = 0; CBool turns -1 into True and 0 into False, and the fallback passed
						' in, CStr of a Boolean, is True or False text that CBool also accepts.
						cfg.blnIN1(intIndex) = CBool(.GetString(GSTR_IN1 & intIndex, CStr(cfg.blnIN1(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnIN2)
						cfg.blnIN2(intIndex) = CBool(.GetString(GSTR_IN2 & intIndex, CStr(cfg.blnIN2(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnIN3)
						cfg.blnIN3(intIndex) = CBool(.GetString(GSTR_IN3 & intIndex, CStr(cfg.blnIN3(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnIN4)
						cfg.blnIN4(intIndex) = CBool(.GetString(GSTR_IN4 & intIndex, CStr(cfg.blnIN4(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnIN5)
						cfg.blnIN5(intIndex) = CBool(.GetString(GSTR_IN5 & intIndex, CStr(cfg.blnIN5(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnIN6)
						cfg.blnIN6(intIndex) = CBool(.GetString(GSTR_IN6 & intIndex, CStr(cfg.blnIN6(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnIN7)
						cfg.blnIN7(intIndex) = CBool(.GetString(GSTR_IN7 & intIndex, CStr(cfg.blnIN7(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnIN8)
						cfg.blnIN8(intIndex) = CBool(.GetString(GSTR_IN8 & intIndex, CStr(cfg.blnIN8(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnZenkaijo)
						cfg.blnZenkaijo(intIndex) = CBool(.GetString(GSTR_ZENKAIJO & intIndex, CStr(cfg.blnZenkaijo(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnTeihuku)
						cfg.blnTeihuku(intIndex) = CBool(.GetString(GSTR_TEIHUKU & intIndex, CStr(cfg.blnTeihuku(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnINSMS1)
						cfg.blnINSMS1(intIndex) = CBool(.GetString(GSTR_INSMS1 & intIndex, CStr(cfg.blnINSMS1(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnINSMS2)
						cfg.blnINSMS2(intIndex) = CBool(.GetString(GSTR_INSMS2 & intIndex, CStr(cfg.blnINSMS2(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnINSMS3)
						cfg.blnINSMS3(intIndex) = CBool(.GetString(GSTR_INSMS3 & intIndex, CStr(cfg.blnINSMS3(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnINSMS4)
						cfg.blnINSMS4(intIndex) = CBool(.GetString(GSTR_INSMS4 & intIndex, CStr(cfg.blnINSMS4(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnINSMS5)
						cfg.blnINSMS5(intIndex) = CBool(.GetString(GSTR_INSMS5 & intIndex, CStr(cfg.blnINSMS5(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnINSMS6)
						cfg.blnINSMS6(intIndex) = CBool(.GetString(GSTR_INSMS6 & intIndex, CStr(cfg.blnINSMS6(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnINSMS7)
						cfg.blnINSMS7(intIndex) = CBool(.GetString(GSTR_INSMS7 & intIndex, CStr(cfg.blnINSMS7(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnINSMS8)
						cfg.blnINSMS8(intIndex) = CBool(.GetString(GSTR_INSMS8 & intIndex, CStr(cfg.blnINSMS8(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnTeikiSMS)
						cfg.blnTeikiSMS(intIndex) = CBool(.GetString(GSTR_TEIKI_SMS & intIndex, CStr(cfg.blnTeikiSMS(intIndex))))
					Next 
					
					For intIndex = 1 To UBound(cfg.blnTeihukuSMS)
						cfg.blnTeihukuSMS(intIndex) = CBool(.GetString(GSTR_TEIHUKU_SMS & intIndex, CStr(cfg.blnTeihukuSMS(intIndex))))
					Next 
				End With
				' The check uses the type read from the file, so a file saved for the other of the
				' two types is still accepted.
				If Not (cfg.intWlType = WL21HWA Or cfg.intWlType = WL21HWD) Then
					strPara = "WL21HW の設定ファイルではありません。"
					Call MsgBox(strPara, MsgBoxStyle.Information, "設定ファイル読み込みエラー")
					intReturn = -1
				Else
					' cfg is local, so handing its arrays over by this assignment leaves nothing
					' else holding them.
					udtWL21HWNowCfg = cfg
				End If
			Else
				strPara = "指定されたファイルは、本ソフトウェアの設定"
				strPara = strPara & "ファイルではありません。"
				Call MsgBox(strPara, MsgBoxStyle.Information, "設定ファイル読み込みエラー")
				intReturn = -1
			End If
		Else
			intReturn = -1
		End If
L0: 
		ReadConfigFile = intReturn
		Exit Function
L1: 
		intReturn = -1
		' 2001.1.31 CLOSEするとエラーが発生するので処理しないと決定
		' (ファイルがまだ１つもオープンされてない状態でCLOSEしてはいけません)
		Resume L0
	End Function
	
	'設定ファイルを開いて、必要な情報を書き込む
	'ファイル更新/新規作成時のエラーの対処
	'ファイルが既に存在していれば警告処理
	Public Function SaveConfigFile(ByRef strFileName As String, ByRef blnOverWrite As Boolean, ByRef lngHwnd As Integer) As Short
		On Error GoTo L1
		Dim iniCfg As New Cls_Ini
		Dim strTemp As String
		Dim intIndex As Short
		Dim intReturn As Integer
		Dim f As SHFILEOPSTRUCT
		
		strTemp = Dir(strFileName, FileAttribute.Normal) 'on ver 3.x
		If strTemp <> "" Then
			If blnOverWrite Then
				If (G_intEditWlType = WL21HWA) Or (G_intEditWlType = WL21HWD) Then
					strTemp = Dir(My.Application.Info.DirectoryPath & "\backup.ini")
					If "" <> Dir(My.Application.Info.DirectoryPath & "\backup.ini") Then
						Kill((My.Application.Info.DirectoryPath & "\backup.ini"))
					End If
					f.hWnd = lngHwnd
					f.wFunc = FO_COPY
					' Each name gets its own terminating null; the buffers are unmanaged memory
					' and are freed right after the copy.
					f.pFrom = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi(strFileName & vbNullChar)
					f.pTo = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi(My.Application.Info.DirectoryPath & "\backup.ini" & vbNullChar)
					f.fFlags = 0
					f.fAnyOperationsAborted = False
					f.hNameMappings = 0
					f.lpszProgressTitle = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi("設定ファイルのバックアップ")
					' If the copy throws, control goes to L1 before Kill, so the original file is
					' removed only after its backup exists.
					intReturn = SHFileOperation(f)
					System.Runtime.InteropServices.Marshal.FreeCoTaskMem(f.pFrom)
					System.Runtime.InteropServices.Marshal.FreeCoTaskMem(f.pTo)
					System.Runtime.InteropServices.Marshal.FreeCoTaskMem(f.lpszProgressTitle)
					
					' With the file gone, the Dir check below finds nothing and the write goes
					' ahead; the old keys remain only in backup.ini.
					Kill(strFileName)
					
				End If
			Else
				' Answering No leaves the existing file and any earlier backup untouched.
				If MsgBoxResult.No = MsgBox("既に " & strFileName & " は存在します。" & vbCrLf & "上書きしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "設定ファイルの保存") Then
					SaveConfigFile = (-1)
					strFileName = ""
					Exit Function
				Else
					If (G_intEditWlType = WL21HWA) Or (G_intEditWlType = WL21HWD) Then
						If "" <> Dir(My.Application.Info.DirectoryPath & "\backup.ini") Then
							Kill((My.Application.Info.DirectoryPath & "\backup.ini"))
						End If
						f.hWnd = lngHwnd
						f.wFunc = FO_COPY
						f.pFrom = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi(strFileName & vbNullChar)
						f.pTo = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi(My.Application.Info.DirectoryPath & "\backup.ini" & vbNullChar)
						f.fFlags = 0
						f.fAnyOperationsAborted = False
						f.hNameMappings = 0
						f.lpszProgressTitle = System.Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi("設定ファイルの書き込み")
						intReturn = SHFileOperation(f)
						System.Runtime.InteropServices.Marshal.FreeCoTaskMem(f.pFrom)
						System.Runtime.InteropServices.Marshal.FreeCoTaskMem(f.pTo)
						System.Runtime.InteropServices.Marshal.FreeCoTaskMem(f.lpszProgressTitle)
						Kill(strFileName)
					End If
				End If
			End If
		End If
		strTemp = Dir(strFileName, FileAttribute.Normal) 'on ver 3.x
		
		'ファイルの有無を調査
		If strTemp = "" And strTemp <> "." And strTemp <> ".." Then
			If (G_intEditWlType = WL21HWA) Or (G_intEditWlType = WL21HWD) Then
				With iniCfg
					.Path = strFileName
					.Read()
					.Section = GSTR_SECTION_NAME
					.SetInt(GSTR_WLTYPE, udtWL21HWNowCfg.intWlType)
					.SetBool(GSTR_ALLOFFCALL, udtWL21HWNowCfg.blnAllOffCall)
					.SetBool(GSTR_ONEOFFCALL, udtWL21HWNowCfg.blnOneOffCall)
					.SetBool(GSTR_BLACKOUTCALL, udtWL21HWNowCfg.blnBlackOutCall)
					.SetBool(GSTR_REGULARMAIL, udtWL21HWNowCfg.blnRegularMail)
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.intSettenType)
						.SetInt(GSTR_SETTENTYPE & intIndex, udtWL21HWNowCfg.intSettenType(intIndex))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
						.SetString(GSTR_TELNUMB & intIndex, udtWL21HWNowCfg.strTelNumb(intIndex))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
						.SetString(GSTR_TELNUMB_SMS & intIndex, udtWL21HWNowCfg.strTelNumbSMS(intIndex))
					Next 
					
					'認証用の電話番号
					For intIndex = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
						.SetString(GSTR_AUTHNUMB & intIndex, udtWL21HWNowCfg.strAuthNumb(intIndex))
					Next 
					
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.lngChatTime)
						.SetLong(GSTR_CHATTIME & intIndex, udtWL21HWNowCfg.lngChatTime(intIndex))
					Next 
					.SetLong(GSTR_POWERCUTTIME, udtWL21HWNowCfg.lngPowerCutTime)
					.SetString(GSTR_SYOZAITI, udtWL21HWNowCfg.strSyozaiti)
					.SetString(GSTR_KEIHOUONHD, udtWL21HWNowCfg.strKeihouOnHd)
					.SetString(GSTR_KEIHOUOFFHD, udtWL21HWNowCfg.strKeihouOffHd)
					' Only entries 1 to 10 are written; entries 0, 11 and 12 never reach the file.
					For intIndex = 1 To 10
						.SetString(GSTR_SETTENINPUTMSG & intIndex, udtWL21HWNowCfg.strSettenInputMsg(intIndex))
					Next 
					.SetInt(GSTR_SITEIBI, udtWL21HWNowCfg.intSiteibi)
					.SetInt(GSTR_SITEIJI, udtWL21HWNowCfg.intSiteiji)
					
					.SetInt(GSTR_ONSEITUUHOU_END, udtWL21HWNowCfg.intOnseiEnd)
					.SetInt(GSTR_JIDOU_TYAKUSIN, udtWL21HWNowCfg.intJidouTyakusin)
					
					'BOOLEAN型は直接セットしてはいけないらしい
					'一度短整数にして置き換えること
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnIN1)
						' CShort(True) is -1 and CShort(False) is 0, so the file holds -1 or 0 for
						' each flag.
						.SetInt(GSTR_IN1 & intIndex, CShort(udtWL21HWNowCfg.blnIN1(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnIN2)
						.SetInt(GSTR_IN2 & intIndex, CShort(udtWL21HWNowCfg.blnIN2(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnIN3)
						.SetInt(GSTR_IN3 & intIndex, CShort(udtWL21HWNowCfg.blnIN3(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnIN4)
						.SetInt(GSTR_IN4 & intIndex, CShort(udtWL21HWNowCfg.blnIN4(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnIN5)
						.SetInt(GSTR_IN5 & intIndex, CShort(udtWL21HWNowCfg.blnIN5(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnIN6)
						.SetInt(GSTR_IN6 & intIndex, CShort(udtWL21HWNowCfg.blnIN6(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnIN7)
						.SetInt(GSTR_IN7 & intIndex, CShort(udtWL21HWNowCfg.blnIN7(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnIN8)
						.SetInt(GSTR_IN8 & intIndex, CShort(udtWL21HWNowCfg.blnIN8(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnZenkaijo)
						.SetInt(GSTR_ZENKAIJO & intIndex, CShort(udtWL21HWNowCfg.blnZenkaijo(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnTeihuku)
						.SetInt(GSTR_TEIHUKU & intIndex, CShort(udtWL21HWNowCfg.blnTeihuku(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnINSMS1)
						.SetInt(GSTR_INSMS1 & intIndex, CShort(udtWL21HWNowCfg.blnINSMS1(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnINSMS2)
						.SetInt(GSTR_INSMS2 & intIndex, CShort(udtWL21HWNowCfg.blnINSMS2(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnINSMS3)
						.SetInt(GSTR_INSMS3 & intIndex, CShort(udtWL21HWNowCfg.blnINSMS3(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnINSMS4)
						.SetInt(GSTR_INSMS4 & intIndex, CShort(udtWL21HWNowCfg.blnINSMS4(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnINSMS5)
						.SetInt(GSTR_INSMS5 & intIndex, CShort(udtWL21HWNowCfg.blnINSMS5(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnINSMS6)
						.SetInt(GSTR_INSMS6 & intIndex, CShort(udtWL21HWNowCfg.blnINSMS6(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnINSMS7)
						.SetInt(GSTR_INSMS7 & intIndex, CShort(udtWL21HWNowCfg.blnINSMS7(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnINSMS8)
						.SetInt(GSTR_INSMS8 & intIndex, CShort(udtWL21HWNowCfg.blnINSMS8(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnTeikiSMS)
						.SetInt(GSTR_TEIKI_SMS & intIndex, CShort(udtWL21HWNowCfg.blnTeikiSMS(intIndex)))
					Next 
					
					For intIndex = 1 To UBound(udtWL21HWNowCfg.blnTeihukuSMS)
						.SetInt(GSTR_TEIHUKU_SMS & intIndex, CShort(udtWL21HWNowCfg.blnTeihukuSMS(intIndex)))
					Next 
					
					.Save()
				End With
			End If
		End If
		SaveConfigFile = 0
L0: 
		Exit Function
L1: 
		SaveConfigFile = -1
		Resume L0
	End Function
	
	'指定された配列に電話番号をオクテット単位で書き込む
	Public Sub TelNoToByteArray(ByRef bytOut() As Byte, ByRef strTel As String)
		Dim i As Short
		Dim j As Short
		'パディングを行う
		For j = LBound(bytOut) To UBound(bytOut)
			bytOut(j) = &HFFs
		Next 
		j = LBound(bytOut)
		' i advances twice per pass, once inside the loop and once by Next, so each pass consumes
		' a pair of characters.
		For i = 1 To Len(strTel)
			If j > UBound(bytOut) Then Exit For
			' The Or with &HF presets the low nibble to F, which remains if the string ends here.
			bytOut(j) = ConvChar2Num(Mid(strTel, i, 1)) * 16 Or &HFs
			i = i + 1
			If i > Len(strTel) Then Exit For
			' Keeping only the high nibble before Or-ing in the second character replaces that
			' preset F.
			bytOut(j) = (bytOut(j) And &HF0s) Or ConvChar2Num(Mid(strTel, i, 1))
			j = j + 1
		Next 
	End Sub
	
	
	'２０１１年１月４日火曜日
	Public Function ConvChar2Num(ByRef C As String) As Byte
		If (Asc(C) >= &H30s) And (Asc(C) <= &H39s) Then
			ConvChar2Num = CByte(Asc(C) - &H30s)
		ElseIf C = "*" Then 
			ConvChar2Num = &HAs
		ElseIf C = "#" Then 
			ConvChar2Num = &HBs
		ElseIf C = "," Then 
			ConvChar2Num = &HCs
		ElseIf C = "D" Then 
			ConvChar2Num = &HDs
		ElseIf C = "E" Then 
			ConvChar2Num = &HEs
		Else
			ConvChar2Num = &HFs
		End If
	End Function
	
	
	'EEPROMにデータを保存する
	Public Function MakeEEPROMData(ByRef bytEEPROMData() As Byte) As Short
		On Error GoTo L0
		Dim new_bytEEPROMData() As Byte
		Dim bytTel() As Byte
		Dim bytTemp As Byte
		Dim wordTemp As Byte
		Dim tmp1 As Byte
		Dim tmp2 As Byte
		Dim tmp3 As Byte
		Dim stemp As String
		Dim intCounter As Short
		Dim wordCounter As Short
		Dim wordIndex As Short
		Dim lngOffset As Integer
		Dim intFirstEmptyIndex As Short
		' ReDim 12 gives 13 bytes, the buffer TelNoToByteArray fills for each number; the
		' authentication numbers copy all 13, the phone numbers only the first 12.
		ReDim bytTel(12)
		
		stemp = ""
		
		'データを用意するための下準備
		For wordIndex = 0 To WL21HW_PARAM_BASE - 1
			' Message slots left empty keep address 0, which SetEEPROMData reads as no message.
			bytEEPROMData(wordIndex) = 0
		Next 
		
		
		'手順文字列（制御）の開始番地（データの終わりが別に記録する）
		wordIndex = &HA8s
		
		
		
		'手順文字列（制御）の開始番地を文字列の文字数だけ進める
		For intCounter = LBound(udtWL21HWNowCfg.strSettenInputMsg) To UBound(udtWL21HWNowCfg.strSettenInputMsg)
			' wordIndex starts at &HA8 (168), the first byte after the fixed block. The loop
			' starts at LBound, so a non-empty entry 0 stores its address at 36 + (0 - 1) * 2 =
			' 34, bytes 34 and 35. Example: the first message placed gets address 168, written as
			' A8 then 00.
			If udtWL21HWNowCfg.strSettenInputMsg(intCounter) <> "" Then
				' The text as kuten codes, the form SetEEPROMData turns back with ConvKuten2SJIS.
				stemp = ConvMessageCode(udtWL21HWNowCfg.strSettenInputMsg(intCounter), False, False, True)
				'手順文字列の開始位置をEEPROMに書き込む
				bytEEPROMData(36 + ((intCounter - 1) * 2)) = CByte(wordIndex And &HFFs)
				bytEEPROMData(37 + ((intCounter - 1) * 2)) = CByte(CShort(wordIndex And &HFF00) / 256)
				' Two characters per byte as in TelNoToByteArray. An even-length code gets a
				' trailing &HFF byte from the write after the loop: 1234 becomes 12 34 FF. An odd
				' one ends in its own F nibble, and the write after the loop repeats the last byte
				' in place: 123 becomes 12 3F.
				wordCounter = 1
				Do 
					'一旦初期化
					bytTemp = &HFFs
					If wordCounter > Len(stemp) Then Exit Do
					'最初の下位４ビットを決定する
					bytTemp = ConvChar2Num(Mid(stemp, wordCounter, 1)) * 16 + &HFs
					wordCounter = wordCounter + 1
					bytEEPROMData(wordIndex) = bytTemp
					If wordCounter > Len(stemp) Then Exit Do
					'次の上位４ビットを決定
					bytTemp = (bytTemp And &HF0s) + ConvChar2Num(Mid(stemp, wordCounter, 1))
					wordCounter = wordCounter + 1
					bytEEPROMData(wordIndex) = bytTemp
					wordIndex = wordIndex + 1
				Loop 
				bytEEPROMData(wordIndex) = bytTemp
				wordIndex = wordIndex + 1
			End If
		Next 
		' 手順文字列（認証）
		intCounter = 0
		' Counts leading non-empty numbers only; everything after the first empty entry is left
		' out of the image.
		For wordCounter = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
			If udtWL21HWNowCfg.strAuthNumb(wordCounter) = "" Then Exit For
			intCounter = intCounter + 1
		Next 
		' The pointer table sits at the current end of the messages: one two-byte slot per number
		' plus a 0,0 terminator, with the numbers right behind it.
		bytEEPROMData(72) = CByte(wordIndex And &HFFs)
		bytEEPROMData(73) = CByte(CShort(wordIndex And &HFF00) / 256)
		lngOffset = wordIndex
		' Example with two numbers and the table at W: slots W to W+5, the first number at W+6,
		' the second at W+19, and the data end at W+32, since each number takes 13 bytes.
		wordIndex = wordIndex + ((intCounter + 1) * 2)
		For wordCounter = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
			If udtWL21HWNowCfg.strAuthNumb(wordCounter) = "" Then Exit For
			bytEEPROMData(lngOffset) = CByte(wordIndex And &HFFs)
			bytEEPROMData(lngOffset + 1) = CByte(CShort(wordIndex And &HFF00) / 256)
			lngOffset = lngOffset + 2
			
			' TelNoToByteArray repads bytTel with &HFF each time, so bytes left over from a longer
			' previous number do not carry into the next.
			TelNoToByteArray(bytTel, udtWL21HWNowCfg.strAuthNumb(wordCounter))
			For intCounter = LBound(bytTel) To UBound(bytTel)
				bytEEPROMData(wordIndex) = bytTel(intCounter)
				wordIndex = wordIndex + 1
			Next 
		Next 
		' offsetの終わりに０を２バイト書く
		bytEEPROMData(lngOffset) = 0
		bytEEPROMData(lngOffset + 1) = 0
		
		
		'手順文字列の最後の番地を保存
		bytEEPROMData(32) = CByte(wordIndex And &HFFs)
		bytEEPROMData(33) = CByte(CShort(wordIndex And &HFF00) / 256)
		MakeEEPROMData = wordIndex
		
		
		' The check follows the writes, so bytEEPROMData must already be large enough for the
		' data.
		If wordIndex > WL21HW_24LCXX_MAXSIZE Then
			'Error -2147221503  EEPROM Data が最大サイズを超えました。 (COM)
			Err.Raise(-2147221503, "mdlWL21HWFileIO.MakeOutsideEEPROMData", "EEPROM Data が最大サイズを超えました", Nothing, Nothing)
		End If
		
		
		' Presets the fixed block, bytes 74 to 167, to &HFF; bytes not written below keep that
		' value.
		For wordCounter = 0 To EEADR_REGULARTIME
			bytEEPROMData(WL21HW_PARAM_BASE + wordCounter) = &HFFs
		Next 
		'一般設定はすべての機種について設定する
		bytTemp = 0
		' Flag byte at 74: &H2 all-off call, &H4 power-cut call, &H8 individual off call, &H80
		' periodic report. Example: all-off plus periodic gives &H82.
		If udtWL21HWNowCfg.blnAllOffCall Then bytTemp = bytTemp Or &H2s
		If udtWL21HWNowCfg.blnBlackOutCall Then bytTemp = bytTemp Or &H4s
		If udtWL21HWNowCfg.blnOneOffCall Then bytTemp = bytTemp Or &H8s
		
		If udtWL21HWNowCfg.blnRegularMail Then bytTemp = bytTemp Or &H80s
		
		bytEEPROMData(WL21HW_PARAM_BASE) = bytTemp
		bytTemp = &H0s
		
		' Bytes 75 to 78 end up 0.
		bytEEPROMData((WL21HW_PARAM_BASE + 1)) = bytTemp
		bytEEPROMData((WL21HW_PARAM_BASE + 2)) = tmp1
		bytEEPROMData((WL21HW_PARAM_BASE + 3)) = tmp2
		bytEEPROMData((WL21HW_PARAM_BASE + 4)) = tmp3
		
		
		'接点入力のタイプ
		bytTemp = &H0s
		wordTemp = &H1s
		' Bit k - 1 is set when contact k is TONE_DIAL; masking with &H7F before doubling keeps
		' the mask inside a byte, so after bit 7 it becomes 0 instead of overflowing. Example:
		' contacts 1 and 3 set to tone give &H05. The byte lands at address EEADR_MSGTRANSWAIT,
		' 79.
		For wordCounter = 1 To UBound(udtWL21HWNowCfg.intSettenType)
			If udtWL21HWNowCfg.intSettenType(wordCounter) = TONE_DIAL Then bytTemp = bytTemp Or wordTemp
			wordTemp = (wordTemp And &H7Fs) * 2
		Next 
		' WLＡの頃のEEPROM設定の記録領域を充てた(1999/7/13)
		bytEEPROMData(EEADR_MSGTRANSWAIT) = bytTemp
		
		
		bytTemp = 0
		wordTemp = 1
		' WLＡの頃のEEPROM設定の記録領域を充てた(1999/7/13)
		bytEEPROMData(EEADR_MAXABORTWAIT) = bytTemp
		
		
		' PhoneNo1
		For wordCounter = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			TelNoToByteArray(bytTel, udtWL21HWNowCfg.strTelNumb(wordCounter))
			For wordIndex = 0 To TEL_TXD_MAXLEN
				bytEEPROMData(EEADR_MAXCALLWAIT + ((wordCounter - 1) * MSG110_MAX_NUM) + wordIndex) = bytTel(wordIndex)
			Next 
		Next 
		
		
		'１０秒単位の設定
		'WL21HWのコンボボックスは１０秒単位で更新すればよい。従って、Fix関数
		'で整数処理をすることが正しいアルゴリズムを組み立てることにつながる。
		' The layout holds four times (EEADR_CHATTIME1 to EEADR_CHATTIME4) before the power-cut time.
		For wordCounter = 1 To (EEADR_CHATTIME4 - EEADR_CHATTIME1) / 2 + 1
			' Times are stored divided by 20 and truncated by Fix, and SetEEPROMData multiplies by
			' 20: 200 stores as 10 (0A 00) and comes back as 200, while 210 also comes back as
			' 200. Only chat times 1 to 4 are written, at bytes 156 to 163.
			lngOffset = Fix(udtWL21HWNowCfg.lngChatTime(wordCounter) / 20)
			bytEEPROMData(WL21HW_PARAM_BASE + EEADR_CHATTIME1 + ((wordCounter - 1) * 2)) = CByte(lngOffset And &HFFs)
			bytEEPROMData(WL21HW_PARAM_BASE + EEADR_CHATTIME1 + ((wordCounter - 1) * 2) + 1) = CByte(Fix(CShort(lngOffset And &HFF00) / 256))
		Next 
		' The power-cut time uses the same scale at bytes 164 and 165.
		lngOffset = Fix(udtWL21HWNowCfg.lngPowerCutTime / 20)
		
		bytEEPROMData(WL21HW_PARAM_BASE + EEADR_POWERCUTTIME) = CByte(lngOffset And &HFFs)
		bytEEPROMData(WL21HW_PARAM_BASE + EEADR_POWERCUTTIME + 1) = CByte(Fix(CShort(lngOffset And &HFF00) / 256))
		Exit Function
L0: 
		Call ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
		Call frmDontShow.G_showLogMsg()
	End Function
	
	''' <summary>
	''' Reverses MakeEEPROMData into udtWL21HWNowCfg and returns 0, or -1 after logging an error.
	''' SMS numbers, destination flags, location and header texts, chat times 5 to 8, and the
	''' periodic report day and time are not held in the image and stay as they were.
	''' </summary>
	Public Function SetEEPROMData(ByRef EEPROMData() As Byte) As Short
		' Strings are rebuilt by appending each byte as two hex digits up to a byte with either
		' nibble F; DialNum2DialStr then turns A, B and C back into *, # and comma and cuts at the
		' first F. Example: bytes 12 3F read as 123F and become 123. An address of 0 means absent,
		' and dialno_top is the -1 returned on error.
		Dim dialno_top As Short
		On Error GoTo L0
		Dim sTemp As String
		Dim intCounter As Short
		Dim wordCounter As Short
		Dim wordIndex As Integer
		Dim offset As Integer
		Dim bytTemp As Byte
		Dim bytUseCh As Byte
		Dim bytAutoRcvWait As Byte
		Dim bytPbxNearType As Byte
		Dim bytCheckSum As Byte
		dialno_top = -1
		' Bytes 34 and 35 are where MakeEEPROMData puts the address of entry 0 of
		' strSettenInputMsg when that entry is not empty.
		wordCounter = EEPROMData(34) + EEPROMData((34 + 1)) * 256S
		
		
		'手順文字列
		If wordCounter > 0 Then
			sTemp = ""
			Do 
				sTemp = sTemp & Hex2(EEPROMData(wordCounter))
				If (EEPROMData(wordCounter) And &HF0s) = &HF0s Then Exit Do 
				If (EEPROMData(wordCounter) And &HFs) = &HFs Then Exit Do 
				wordCounter = wordCounter + 1
			Loop 
		End If
		
		' Every message is cleared first, so a zero address leaves the entry empty; the loop
		' starts at LBound to match the encoder.
		For wordIndex = LBound(udtWL21HWNowCfg.strSettenInputMsg) To UBound(udtWL21HWNowCfg.strSettenInputMsg)
			udtWL21HWNowCfg.strSettenInputMsg(wordIndex) = ""
			wordCounter = EEPROMData(36 + ((wordIndex - 1) * 2)) + EEPROMData(37 + ((wordIndex - 1) * 2)) * 256S
			If wordCounter > 0 Then
				sTemp = ""
				Do 
					sTemp = sTemp & Hex2(EEPROMData(wordCounter))
					If (EEPROMData(wordCounter) And &HF0s) = &HF0s Then Exit Do 
					If (EEPROMData(wordCounter) And &HFs) = &HFs Then Exit Do 
					wordCounter = wordCounter + 1
				Loop 
				' Reverses the encoder: the dial string gives back the code text, which
				' ConvKuten2SJIS turns into characters.
				udtWL21HWNowCfg.strSettenInputMsg(wordIndex) = ConvKuten2SJIS(DialNum2DialStr(sTemp))
			End If
		Next 
		
		
		' 認証用電話番号
		offset = EEPROMData(72) + EEPROMData(73) * 256
		
		' Reads two-byte pointers from the table whose address is in bytes 72 and 73 until a zero
		' pointer, the encoder's terminator; entries after that keep their previous values.
		For intCounter = 1 To UBound(udtWL21HWNowCfg.strAuthNumb)
			wordCounter = EEPROMData(offset + ((intCounter - 1) * 2)) + EEPROMData(offset + ((intCounter - 1) * 2) + 1) * 256S
			If wordCounter = 0 Then Exit For
			sTemp = ""
			Do 
				sTemp = sTemp & Hex2(EEPROMData(wordCounter))
				If (EEPROMData(wordCounter) And &HF0s) = &HF0s Then Exit Do 
				If (EEPROMData(wordCounter) And &HFs) = &HFs Then Exit Do 
				wordCounter = wordCounter + 1
			Loop 
			sTemp = DialNum2DialStr(sTemp)
			udtWL21HWNowCfg.strAuthNumb(intCounter) = sTemp
		Next 
		
		
		' Same bit assignments MakeEEPROMData uses for byte 74.
		bytTemp = EEPROMData(WL21HW_PARAM_BASE)
		udtWL21HWNowCfg.blnAllOffCall = Not ((bytTemp And &H2s) = 0)
		udtWL21HWNowCfg.blnBlackOutCall = Not ((bytTemp And &H4s) = 0)
		udtWL21HWNowCfg.blnOneOffCall = Not ((bytTemp And &H8s) = 0)
		udtWL21HWNowCfg.blnRegularMail = Not ((bytTemp And &H80s) = 0)
		
		bytTemp = EEPROMData((WL21HW_PARAM_BASE + 1))
		bytUseCh = EEPROMData((WL21HW_PARAM_BASE + 2))
		bytAutoRcvWait = EEPROMData((WL21HW_PARAM_BASE + 3))
		bytPbxNearType = EEPROMData((WL21HW_PARAM_BASE + 4))
		
		bytTemp = EEPROMData(EEADR_MSGTRANSWAIT)
		bytUseCh = 1
		For intCounter = 1 To UBound(udtWL21HWNowCfg.intSettenType)
			' A set bit gives 1 (TONE_DIAL) and a clear bit 0. Example: &H05 makes contacts 1 and
			' 3 type 1 and the rest 0.
			udtWL21HWNowCfg.intSettenType(intCounter) = CShort(IIf(Not ((bytTemp And bytUseCh) = 0), 1S, 0S))
			bytUseCh = (bytUseCh And &H7Fs) * 2
		Next 
		
		bytTemp = EEPROMData(EEADR_MAXABORTWAIT)
		bytUseCh = 1
		
		
		' PhoneNo1 - PhoneNo6
		For intCounter = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			sTemp = ""
			wordCounter = 0
			Do 
				bytTemp = EEPROMData(EEADR_MAXCALLWAIT + ((intCounter - 1) * MSG110_MAX_NUM) + wordCounter)
				sTemp = sTemp & Hex2(bytTemp)
				wordCounter = wordCounter + 1
			Loop While wordCounter <= TEL_TXD_MAXLEN
			sTemp = DialNum2DialStr(sTemp)
			udtWL21HWNowCfg.strTelNumb(intCounter) = sTemp
		Next 
		
		
		' ChatTimeを読み出す
		For intCounter = 1 To (EEADR_CHATTIME4 - EEADR_CHATTIME1) / 2 + 1
			offset = EEPROMData(WL21HW_PARAM_BASE + EEADR_CHATTIME1 + ((intCounter - 1) * 2) + 1)
			udtWL21HWNowCfg.lngChatTime(intCounter) = ((EEPROMData(WL21HW_PARAM_BASE + EEADR_CHATTIME1 + ((intCounter - 1) * 2)) + (offset * 256)) * 20)
		Next 
		offset = EEPROMData(WL21HW_PARAM_BASE + EEADR_POWERCUTTIME)
		udtWL21HWNowCfg.lngPowerCutTime = (EEPROMData(WL21HW_PARAM_BASE + EEADR_POWERCUTTIME + 1) * 256S + offset) * 20
		SetEEPROMData = 0
		Exit Function
L0: 
		Call ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
		Call frmDontShow.G_showLogMsg()
		SetEEPROMData = dialno_top
	End Function
	
	''' <summary>
	''' If S starts with a digit followed by two commas, returns that digit and removes the first
	''' three characters from S, which the caller sees through ByRef; otherwise returns 15 and
	''' leaves S alone. Example: 0,,0312 returns 0 and leaves 0312, while 0312 returns 15. Strings
	''' shorter than three characters also return 15.
	''' </summary>
	Public Function GetOuterNumber(ByRef S As String) As Short
		'文字列Ｓのオフセットを一切無視した０７で始まる電話番号と仮定して
		'解析をする。
		Dim I As Short
		I = 15
		If Len(S) < 3 Then
			'何もしない
		ElseIf Asc(Left(S, 1)) >= &H30s And Asc(Left(S, 1)) <= &H39s And Mid(S, 2, 1) = "," And Mid(S, 3, 1) = "," Then 
			I = CShort(Val(Left(S, 1)))
			S = Right(S, Len(S) - 3)
		End If
		GetOuterNumber = I
	End Function
	
	
	''' <summary>
	''' The file takes the assembly name with a .CFG extension and lives in the application folder;
	''' the COM port settings below are kept there.
	''' </summary>
	Public Function GetIniFileName() As String
		
		'ＤＯＳ時代はTKSFIO.CFGだった。
		GetIniFileName = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".CFG"
	End Function
	
	Public Function GetCfgFileName() As String
		
		GetCfgFileName = My.Application.Info.DirectoryPath & "\DEFAULT.CFG"
	End Function
	
	
	''' <summary>
	''' True is passed as the fallback value for the key.
	''' </summary>
	Public Function GetComAuto() As Boolean
		Dim iniFile As Cls_Ini
		iniFile = New Cls_Ini
		With iniFile
			.Path = GetIniFileName
			.Read()
			.Section = GSTR_APP_SECTION
			GetComAuto = .GetBool(GSTR_COM_AUTO, True)
		End With
	End Function
	
	''' <summary>
	''' Reads the existing file before setting the key and saving, so the save starts from the
	''' file's current contents.
	''' </summary>
	Public Sub SetComAuto(ByRef IsComAuto As Boolean)
		Dim iniFile As Cls_Ini
		iniFile = New Cls_Ini
		With iniFile
			.Path = GetIniFileName
			.Read()
			.Section = GSTR_APP_SECTION
			.SetBool(GSTR_COM_AUTO, IsComAuto)
			.Save()
			
		End With
	End Sub
	
	''' <summary>
	''' 1 is passed as the fallback port number.
	''' </summary>
	Public Function GetComPortNumber() As Short
		Dim iniFile As Cls_Ini
		iniFile = New Cls_Ini
		With iniFile
			.Path = GetIniFileName
			.Read()
			.Section = GSTR_APP_SECTION
			GetComPortNumber = .GetInt(GSTR_COM_PORT_NO, 1)
		End With
	End Function
	
	Public Sub SetComPortNumber(ByRef PortNo As Short)
		Dim iniFile As Cls_Ini
		iniFile = New Cls_Ini
		With iniFile
			.Path = GetIniFileName
			.Read()
			.Section = GSTR_APP_SECTION
			.SetInt(GSTR_COM_PORT_NO, PortNo)
			.Save()
		End With
	End Sub
	
	Public Function GetIgnoreErrors() As Boolean
		Dim iniFile As Cls_Ini
		iniFile = New Cls_Ini
		With iniFile
			.Path = GetIniFileName
			.Read()
			.Section = GSTR_APP_SECTION
			GetIgnoreErrors = True 'on ver 3.xx
		End With
	End Function
	
	Public Sub DecToHex(ByVal Dec As Integer)
		Dim stemp As String
		stemp = Convert.ToString(Dec, 16)
	End Sub
	
	''' <summary>
	''' Puts default values into an already initialized structure: no calls or destinations, empty
	''' numbers, times of 200 ms, default message texts, and intWlType copied from G_intEditWlType.
	''' ReadConfigFile uses these as the values for keys missing from a file. The arrays must exist,
	''' so Initialize must run first.
	''' </summary>
	Public Sub ResetWL21HWCfg(ByRef udtWL21HW As WL21HW_CFG)
		Dim wordIndex As Short
		udtWL21HW.intWlType = G_intEditWlType
		udtWL21HW.blnAllOffCall = False
		udtWL21HW.blnOneOffCall = False
		udtWL21HW.blnBlackOutCall = False
		udtWL21HW.blnRegularMail = False
		For wordIndex = 1 To UBound(udtWL21HW.intSettenType)
			udtWL21HW.intSettenType(wordIndex) = 0
		Next 
		For wordIndex = 1 To UBound(udtWL21HW.strTelNumb)
			udtWL21HW.strTelNumb(wordIndex) = ""
		Next 
		For wordIndex = 1 To UBound(udtWL21HW.strTelNumbSMS)
			udtWL21HW.strTelNumbSMS(wordIndex) = ""
		Next 
		For wordIndex = 1 To UBound(udtWL21HW.strAuthNumb)
			udtWL21HW.strAuthNumb(wordIndex) = ""
		Next 
		' 200 ms stores as 10 in the image, since MakeEEPROMData divides by 20.
		For wordIndex = 1 To UBound(udtWL21HW.lngChatTime)
			udtWL21HW.lngChatTime(wordIndex) = 200
		Next 
		udtWL21HW.lngPowerCutTime = 200
		udtWL21HW.strSyozaiti = "ホワイトロック２１ＨＷ"
		udtWL21HW.strKeihouOnHd = "★警報発生"
		udtWL21HW.strKeihouOffHd = "☆警報解除"
		' Entries 9 and 10 carry the power-cut and periodic report texts; chkSMSMess checks those
		' slots for the power-cut and periodic SMS destinations.
		udtWL21HW.strSettenInputMsg(1) = "入力１"
		udtWL21HW.strSettenInputMsg(2) = "入力２"
		udtWL21HW.strSettenInputMsg(3) = "入力３"
		udtWL21HW.strSettenInputMsg(4) = "入力４"
		udtWL21HW.strSettenInputMsg(5) = "入力５"
		udtWL21HW.strSettenInputMsg(6) = "入力６"
		udtWL21HW.strSettenInputMsg(7) = "入力７"
		udtWL21HW.strSettenInputMsg(8) = "入力８"
		udtWL21HW.strSettenInputMsg(9) = "停電"
		udtWL21HW.strSettenInputMsg(10) = GSTR_REGULARMAIL
		udtWL21HW.intSiteibi = 0
		' Short -1, the not-set marker that chkTeikiTimeSetting looks for.
		udtWL21HW.intSiteiji = &HFFFFs
		udtWL21HW.intOnseiEnd = 0 'on ver 3.xx
		udtWL21HW.intJidouTyakusin = 3 'on ver 3.xx
		
		For wordIndex = 1 To UBound(udtWL21HW.blnIN1)
			udtWL21HW.blnIN1(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnIN2)
			udtWL21HW.blnIN2(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnIN3)
			udtWL21HW.blnIN3(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnIN4)
			udtWL21HW.blnIN4(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnIN5)
			udtWL21HW.blnIN5(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnIN6)
			udtWL21HW.blnIN6(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnIN7)
			udtWL21HW.blnIN7(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnIN8)
			udtWL21HW.blnIN8(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnZenkaijo)
			udtWL21HW.blnZenkaijo(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnTeihuku)
			udtWL21HW.blnTeihuku(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnINSMS1)
			udtWL21HW.blnINSMS1(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnINSMS2)
			udtWL21HW.blnINSMS2(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnINSMS3)
			udtWL21HW.blnINSMS3(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnINSMS4)
			udtWL21HW.blnINSMS4(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnINSMS5)
			udtWL21HW.blnINSMS5(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnINSMS6)
			udtWL21HW.blnINSMS6(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnINSMS7)
			udtWL21HW.blnINSMS7(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnINSMS8)
			udtWL21HW.blnINSMS8(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnTeikiSMS)
			udtWL21HW.blnTeikiSMS(wordIndex) = False
		Next 
		
		For wordIndex = 1 To UBound(udtWL21HW.blnTeihukuSMS)
			udtWL21HW.blnTeihukuSMS(wordIndex) = False
		Next 
		
	End Sub
	
	
	
	
	''' <summary>
	''' Returns True only when S is non-empty and every character is a digit, *, # or comma; the
	''' first other character returns False. Example: 03,# is True, while 03-1 and the empty string
	''' are False. D and E, which ConvChar2Num can encode, are rejected here. The Boolean comes back
	''' boxed as Object.
	''' </summary>
	Public Function IsDialNumber(ByRef S As String) As Object
		
		'電話番号に使ってよい数字０−９＊＃、が
		'含まれており、他に文字がないこと。
		Dim W As String
		Dim I As Short
		IsDialNumber = False
		For I = 1 To Len(S)
			W = Mid(S, I, 1)
			If (Asc(W) >= &H30s) And (Asc(W) <= &H39s) Then
				IsDialNumber = True
			ElseIf W = "*" Or W = "#" Or W = "," Then 
				IsDialNumber = True
			Else
				IsDialNumber = False
				Exit For
			End If
		Next 
		
	End Function
	
	''' <summary>
	''' Drops every character that is not 0 to 9: 03-1234 gives 031234, and a string with no digits
	''' gives an empty string.
	''' </summary>
	Public Function GetDialNumber(ByRef S As String) As String
		
		'数字０−９のみを返す
		Dim W As String
		Dim I As Short
		GetDialNumber = ""
		For I = 1 To Len(S)
			W = Mid(S, I, 1)
			If (Asc(W) >= &H30s) And (Asc(W) <= &H39s) Then
				GetDialNumber = GetDialNumber & W
			End If
		Next 
	End Function
	
	''' <summary>
	''' True only for a non-empty string of digits 0 to 9.
	''' </summary>
	Public Function IsNumber(ByRef S As String) As Object
		
		'数字０−９のみがあればTRUE,それ以外の文字があればFALSE
		Dim W As String
		Dim I As Short
		IsNumber = False
		For I = 1 To Len(S)
			W = Mid(S, I, 1)
			If (Asc(W) >= &H30s) And (Asc(W) <= &H39s) Then
				IsNumber = True
			Else
				IsNumber = False
				Exit For
			End If
		Next 
		
	End Function
	
	''' <summary>
	''' True only for a non-empty string of digits and commas, Asc 44 being the comma.
	''' </summary>
	Public Function IsCNumber(ByRef S As String) As Object
		
		'数字０−９とコンマがあればTRUE,それ以外の文字があればFALSE
		Dim W As String
		Dim I As Short
		IsCNumber = False
		For I = 1 To Len(S)
			W = Mid(S, I, 1)
			If (Asc(W) >= &H30s) And (Asc(W) <= &H39s) Then
				IsCNumber = True
			ElseIf (Asc(W) = 44) Then 
				IsCNumber = True
			Else
				IsCNumber = False
				Exit For
			End If
		Next 
		
	End Function
	
	''' <summary>
	''' True only for exactly four digits. A non-digit jumps past the length test and returns False,
	''' and a digit string of another length fails that test: 1234 is True, 123 and 12a4 are False.
	''' </summary>
	Public Function IsPassword(ByRef S As String) As Object
		
		'数字４ケタ
		Dim W As String
		Dim I As Short
		IsPassword = False
		For I = 1 To Len(S)
			W = Mid(S, I, 1)
			If (Asc(W) >= &H30s) And (Asc(W) <= &H39s) Then
				IsPassword = True
			Else
				IsPassword = False
				GoTo jmpNext
			End If
		Next 
		IsPassword = IIf(Len(S) = 4, IsPassword, False)
jmpNext: 
	End Function
	
	''' <summary>
	''' Non-empty dial characters and at most 24 of them, as many digits as the 12 bytes per phone
	''' number in the image hold.
	''' </summary>
	Public Function IsTelNumber(ByRef S As String) As Boolean
		
		'数字ダイアル番号以外の文字を含まず、２４文字以下の文字列が
		'あればTRUE,それ以外の文字列かその他の文字数であればFALSE
		IsTelNumber = IsDialNumber(S)
		If Len(S) > 24 Then
			IsTelNumber = False
		End If
	End Function
	''' <summary>
	''' Hex gives upper-case digits without padding, so the 0 prefix and Right keep exactly two: 5
	''' gives 05, &amp;HFE gives FE.
	''' </summary>
	Public Function Hex2(ByRef Value As Byte) As String
		Hex2 = Right("0" & Hex(Value), 2) '必ず2桁にする
	End Function
	
	
	''' <summary>
	''' Undoes ConvChar2Num on a hex digit string: A, B and C become *, # and comma, the first F
	''' ends the result, and every other character passes through. Example: 0A1BF2 gives 0*1#.
	''' </summary>
	Public Function DialNum2DialStr(ByRef S As String) As String
		Dim index As Short
		DialNum2DialStr = ""
		For index = 1 To Len(S)
			If Mid(S, index, 1) = "A" Then
				DialNum2DialStr = DialNum2DialStr & "*"
			ElseIf Mid(S, index, 1) = "B" Then 
				DialNum2DialStr = DialNum2DialStr & "#"
			ElseIf Mid(S, index, 1) = "C" Then 
				DialNum2DialStr = DialNum2DialStr & ","
			ElseIf Mid(S, index, 1) = "F" Then 
				Exit For
			Else
				DialNum2DialStr = DialNum2DialStr & Mid(S, index, 1)
			End If
		Next 
	End Function
	
	''' <summary>
	''' True when the command string starts with D9, the code ConvAStrToCmd emits for an S step.
	''' </summary>
	Public Function IsQCastThisCenterDial(ByRef strCenter As String) As Boolean
		If Left(strCenter, 2) = "D9" Then
			IsQCastThisCenterDial = True
		Else
			IsQCastThisCenterDial = False
		End If
	End Function
	
	'２０１１年６月１６日木曜日
	Public Function ConvAStrToCmd(ByRef asCmd() As String) As String
		Dim intCounter As Short
		Dim intTCounter As Short
		Dim strCmd As String
		strCmd = ""
		intTCounter = 0
		
		For intCounter = 0 To UBound(asCmd)
			If Mid(asCmd(intCounter), 1, 1) = "A" Then
				strCmd = strCmd & Mid(asCmd(intCounter), 2)
			ElseIf Mid(asCmd(intCounter), 1, 1) = "T" Then 
				' CShort raises an error when the text after T is not a number; a zero or negative
				' count adds nothing.
				intTCounter = CShort(Mid(asCmd(intCounter), 2))
				Do While intTCounter > 0
					If intTCounter >= 10 Then
						strCmd = strCmd & "D2"
						intTCounter = intTCounter - 10
					ElseIf intTCounter >= 5 Then 
						strCmd = strCmd & "D1"
						intTCounter = intTCounter - 5
					Else
						strCmd = strCmd & "D0"
						intTCounter = intTCounter - 1
					End If
				Loop 
			ElseIf Mid(asCmd(intCounter), 1, 1) = "N" Then 
				strCmd = strCmd & "D4"
			ElseIf Mid(asCmd(intCounter), 1, 1) = "O" Then 
				strCmd = strCmd & "D5"
			ElseIf Mid(asCmd(intCounter), 1, 1) = "R" Then 
				strCmd = strCmd & "D6"
			ElseIf Mid(asCmd(intCounter), 1, 1) = "F" Then 
				strCmd = strCmd & "D7"
			ElseIf Mid(asCmd(intCounter), 1, 1) = "M" Then 
				strCmd = strCmd & "D8"
			ElseIf Mid(asCmd(intCounter), 1, 1) = "S" Then 
				strCmd = strCmd & "D9"
			End If
		Next 
		
		ConvAStrToCmd = strCmd
	End Function
	
	'２０１１年６月１６日木曜日
	Public Function ConvStringListToCmd(ByRef SList As CStringList) As String
		Dim i As Short
		Dim intTCounter As Short
		Dim strCmd As String
		Dim sReady As String
		strCmd = ""
		intTCounter = 0
		
		For i = 0 To SList.Count - 1
			sReady = SList.Item(i)
			If Mid(sReady, 1, 1) = "A" Then
				strCmd = strCmd & Mid(sReady, 2)
			ElseIf Mid(sReady, 1, 1) = "T" Then 
				intTCounter = CShort(Mid(sReady, 2))
				Do While intTCounter > 0
					If intTCounter >= 10 Then
						strCmd = strCmd & "D2"
						intTCounter = intTCounter - 10
					ElseIf intTCounter >= 5 Then 
						strCmd = strCmd & "D1"
						intTCounter = intTCounter - 5
					Else
						strCmd = strCmd & "D0"
						intTCounter = intTCounter - 1
					End If
				Loop 
			ElseIf Mid(sReady, 1, 1) = "N" Then 
				strCmd = strCmd & "D4"
			ElseIf Mid(sReady, 1, 1) = "O" Then 
				strCmd = strCmd & "D5"
			ElseIf Mid(sReady, 1, 1) = "R" Then 
				strCmd = strCmd & "D6"
			ElseIf Mid(sReady, 1, 1) = "F" Then 
				strCmd = strCmd & "D7"
			ElseIf Mid(sReady, 1, 1) = "M" Then 
				strCmd = strCmd & "D8"
			ElseIf Mid(sReady, 1, 1) = "S" Then 
				strCmd = strCmd & "D9"
			End If
		Next 
		
		ConvStringListToCmd = strCmd
	End Function
	
	
	'２０１１年６月１６日木曜日
	Public Sub ConvCmdToAStr(ByRef asCmd() As String, ByRef sCmd As String)
		Dim I As Short
		Dim K As Short
		Dim J As Short
		Dim sChar As String
		Dim sTemp As String
		' asCmd keeps one element even when nothing is parsed, so an empty command leaves a single
		' empty entry.
		ReDim asCmd(0)
		K = 1
		sTemp = ""
		'１０秒単位の取り扱いが必要ならば
		J = 0
		I = 0
		Do 
			' Mid past the end returns an empty string, which the F-or-empty branch treats as the
			' end.
			sChar = Mid(sCmd, K, 1)
			If sChar = "D" Then
				K = K + 1
				sChar = Mid(sCmd, K, 1)
				'時間稼ぎの１０秒、５秒、秒単位のタイマー
				If sChar = "0" Then
					' Timer codes end a pending text step but keep adding to J, so D2D0 in a row
					' becomes a single T11.
					If sTemp <> "" Then
						ReDim Preserve asCmd(I)
						asCmd(I) = "A" & sTemp
						I = I + 1
						sTemp = ""
					End If
					J = J + 1
				ElseIf sChar = "1" Then 
					If sTemp <> "" Then
						ReDim Preserve asCmd(I)
						asCmd(I) = "A" & sTemp
						I = I + 1
						sTemp = ""
					End If
					J = J + 5
				ElseIf sChar = "2" Then 
					If sTemp <> "" Then
						ReDim Preserve asCmd(I)
						asCmd(I) = "A" & sTemp
						I = I + 1
						sTemp = ""
					End If
					J = J + 10
					'コマンド
				ElseIf sChar = "4" Or sChar = "5" Or sChar = "6" Or sChar = "7" Or sChar = "8" Or sChar = "9" Then 
					' At most one of J and sTemp is pending here, since each text character
					' flushes J and each timer code flushes sTemp.
					If J <> 0 Then
						ReDim Preserve asCmd(I)
						asCmd(I) = "T" & J
						I = I + 1
						J = 0
					End If
					If sTemp <> "" Then
						ReDim Preserve asCmd(I)
						asCmd(I) = "A" & sTemp
						I = I + 1
						sTemp = ""
					End If
					ReDim Preserve asCmd(I)
					If sChar = "4" Then 'Timeout
						asCmd(I) = "N"
					ElseIf sChar = "5" Then 'WRN Target Busy
						asCmd(I) = "O"
					ElseIf sChar = "6" Then 'RETRY
						asCmd(I) = "R"
					ElseIf sChar = "7" Then 'NO FIND PLEASE TRY AGAIN
						asCmd(I) = "F"
					ElseIf sChar = "8" Then 'MAIL Center
						asCmd(I) = "M"
					ElseIf sChar = "9" Then
						asCmd(I) = "S"
					End If
					I = I + 1
				End If
			ElseIf sChar = "E" Then 
			ElseIf sChar = "F" Or sChar = "" Then 
				If J <> 0 Then
					ReDim Preserve asCmd(I)
					asCmd(I) = "T" & J
					I = I + 1
					J = 0
				End If
				If sTemp <> "" Then
					ReDim Preserve asCmd(I)
					asCmd(I) = "A" & sTemp
					I = I + 1
					sTemp = ""
				End If
				Exit Do
			Else
				'定型文自体についても取り扱いが必要ならば次に進む
				If J <> 0 Then
					ReDim Preserve asCmd(I)
					asCmd(I) = "T" & J
					I = I + 1
					J = 0
				End If
				' Any character other than D, E and F counts as text, whatever it is.
				sTemp = sTemp & sChar
			End If
			K = K + 1
		Loop 
	End Sub
	
	'２０１１年６月１６日木曜日
	Public Sub ConvCmdToStringList(ByRef SList As CStringList, ByRef sCmd As String)
		Dim i As Short
		Dim J As Short
		Dim sChar As String
		Dim sTemp As String
		SList.Clear()
		
		i = 1
		sTemp = ""
		'１０秒単位の取り扱いが必要ならば
		J = 0
		Do 
			sChar = Mid(sCmd, i, 1)
			If sChar = "D" Then
				i = i + 1
				sChar = Mid(sCmd, i, 1)
				'時間稼ぎの１０秒、５秒、秒単位のタイマー
				If sChar = "0" Then
					If sTemp <> "" Then
						SList.Add("A" & sTemp)
						sTemp = ""
					End If
					J = J + 1
				ElseIf sChar = "1" Then 
					If sTemp <> "" Then
						SList.Add("A" & sTemp)
						sTemp = ""
					End If
					J = J + 5
				ElseIf sChar = "2" Then 
					If sTemp <> "" Then
						SList.Add("A" & sTemp)
						sTemp = ""
					End If
					J = J + 10
					'コマンド
				ElseIf sChar = "4" Or sChar = "5" Or sChar = "6" Or sChar = "7" Or sChar = "8" Or sChar = "9" Then 
					If J <> 0 Then
						SList.Add("T" & J)
						J = 0
					End If
					If sTemp <> "" Then
						SList.Add("A" & sTemp)
						sTemp = ""
					End If
					If sChar = "4" Then 'Timeout
						SList.Add("N")
					ElseIf sChar = "5" Then 'WRN Target Busy
						SList.Add("O")
					ElseIf sChar = "6" Then 'RETRY
						SList.Add("R")
					ElseIf sChar = "7" Then 'NO FIND PLEASE TRY AGAIN
						SList.Add("F")
					ElseIf sChar = "8" Then 'MAIL Center
						SList.Add("M")
					ElseIf sChar = "9" Then
						SList.Add("S")
					End If
				End If
			ElseIf sChar = "E" Then 
			ElseIf sChar = "F" Or sChar = "" Then 
				If J <> 0 Then
					SList.Add("T" & J)
					J = 0
				End If
				If sTemp <> "" Then
					SList.Add("A" & sTemp)
					sTemp = ""
				End If
				Exit Do
			Else
				'定型文自体についても取り扱いが必要ならば次に進む
				If IsDialNumber(sChar) Then
					If J <> 0 Then
						SList.Add("T" & J)
						J = 0
					End If
					sTemp = sTemp & sChar
				End If
			End If
			i = i + 1
		Loop 
	End Sub
	
	
	'２０１１年６月１６日木曜日
	Public Function GetMailCenterIndex(ByRef sCmd As String) As Short
		Dim I As Short
		For I = 1 To G_slstCenterList.Count - 1
			If G_slstCenterList.GetObject_Renamed(I) = sCmd Then
				GetMailCenterIndex = I
				Exit Function
			End If
		Next 
		GetMailCenterIndex = 0
	End Function
	
	'２０１１年６月１６日木曜日
	Public Function GetAnswerIndex(ByRef sCmd As String) As Short
		Dim I As Short
		For I = 1 To G_slstAnswerList.Count - 1
			If G_slstAnswerList.GetObject_Renamed(I) = sCmd Then
				GetAnswerIndex = I
				Exit Function
			End If
		Next 
		GetAnswerIndex = 0
	End Function
	
	
	''' <summary>
	''' Derives the three summary flags from the per-slot destinations: power-cut call when a filled
	''' voice slot has blnTeihuku or a filled SMS slot has blnTeihukuSMS, all-off call when a filled
	''' voice slot has blnZenkaijo, periodic report when a filled SMS slot has blnTeikiSMS. Example:
	''' only SMS slot 2 filled, with blnTeikiSMS(2) set, sets blnRegularMail and clears the other
	''' two. MakeEEPROMData packs these flags into byte 74.
	''' </summary>
	Public Function makeZenkaiTeidenTeiki()
		Dim intIndex As Integer
		' Each flag is cleared first, so it ends True only if some slot qualifies.
		udtWL21HWNowCfg.blnBlackOutCall = False
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnTeihuku(intIndex) = True Then
				udtWL21HWNowCfg.blnBlackOutCall = True
			End If
			If udtWL21HWNowCfg.strTelNumbSMS(intIndex) <> "" And udtWL21HWNowCfg.blnTeihukuSMS(intIndex) = True Then
				udtWL21HWNowCfg.blnBlackOutCall = True
			End If
		Next 
		udtWL21HWNowCfg.blnAllOffCall = False
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnZenkaijo(intIndex) = True Then
				udtWL21HWNowCfg.blnAllOffCall = True
			End If
		Next 
		udtWL21HWNowCfg.blnRegularMail = False
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
			If udtWL21HWNowCfg.strTelNumbSMS(intIndex) <> "" And udtWL21HWNowCfg.blnTeikiSMS(intIndex) = True Then
				udtWL21HWNowCfg.blnRegularMail = True
			End If
		Next 
		
	End Function
	
	
	''' <summary>
	''' True when voice slot intNo is assigned to none of the ten voice events; intNo must lie from
	''' 0 to WL21HW_TEL_MAXNUM.
	''' </summary>
	Public Function chkTuuhoChk(ByVal intNo As Integer) As Boolean
		If udtWL21HWNowCfg.blnIN1(intNo) Then
			chkTuuhoChk = False
		ElseIf udtWL21HWNowCfg.blnIN2(intNo) Then 
			chkTuuhoChk = False
		ElseIf udtWL21HWNowCfg.blnIN3(intNo) Then 
			chkTuuhoChk = False
		ElseIf udtWL21HWNowCfg.blnIN4(intNo) Then 
			chkTuuhoChk = False
		ElseIf udtWL21HWNowCfg.blnIN5(intNo) Then 
			chkTuuhoChk = False
		ElseIf udtWL21HWNowCfg.blnIN6(intNo) Then 
			chkTuuhoChk = False
		ElseIf udtWL21HWNowCfg.blnIN7(intNo) Then 
			chkTuuhoChk = False
		ElseIf udtWL21HWNowCfg.blnIN8(intNo) Then 
			chkTuuhoChk = False
		ElseIf udtWL21HWNowCfg.blnZenkaijo(intNo) Then 
			chkTuuhoChk = False
		ElseIf udtWL21HWNowCfg.blnTeihuku(intNo) Then 
			chkTuuhoChk = False
		Else
			chkTuuhoChk = True
		End If
	End Function
	
	''' <summary>
	''' True when SMS slot intNo is assigned to none of the ten SMS events.
	''' </summary>
	Public Function chkTuuhoChkSMS(ByVal intNo As Integer) As Boolean
		If udtWL21HWNowCfg.blnINSMS1(intNo) Then
			chkTuuhoChkSMS = False
		ElseIf udtWL21HWNowCfg.blnINSMS2(intNo) Then 
			chkTuuhoChkSMS = False
		ElseIf udtWL21HWNowCfg.blnINSMS3(intNo) Then 
			chkTuuhoChkSMS = False
		ElseIf udtWL21HWNowCfg.blnINSMS4(intNo) Then 
			chkTuuhoChkSMS = False
		ElseIf udtWL21HWNowCfg.blnINSMS5(intNo) Then 
			chkTuuhoChkSMS = False
		ElseIf udtWL21HWNowCfg.blnINSMS6(intNo) Then 
			chkTuuhoChkSMS = False
		ElseIf udtWL21HWNowCfg.blnINSMS7(intNo) Then 
			chkTuuhoChkSMS = False
		ElseIf udtWL21HWNowCfg.blnINSMS8(intNo) Then 
			chkTuuhoChkSMS = False
		ElseIf udtWL21HWNowCfg.blnTeikiSMS(intNo) Then 
			chkTuuhoChkSMS = False
		ElseIf udtWL21HWNowCfg.blnTeihukuSMS(intNo) Then 
			chkTuuhoChkSMS = False
		Else
			chkTuuhoChkSMS = True
		End If
	End Function
	
	''' <summary>
	''' Returns 1 when a filled voice number has no event at all, checked first; otherwise 2 when a
	''' filled SMS number has none; otherwise 0.
	''' </summary>
	Public Function chkSettingNew() As Short
		Dim intIndex As Integer
		
		chkSettingNew = 0
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" Then
				If chkTuuhoChk(intIndex) = True Then
					chkSettingNew = 1
					Exit Function
				End If
			End If
		Next 
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
			If udtWL21HWNowCfg.strTelNumbSMS(intIndex) <> "" Then
				If chkTuuhoChkSMS(intIndex) = True Then
					chkSettingNew = 2
					Exit For
				End If
			End If
		Next 
	End Function
	
	
	''' <summary>
	''' Returns the label of the first event that a filled SMS slot is assigned to while its message
	''' text is empty, or an empty string. Inputs 1 to 8 map to messages 1 to 8, the periodic report
	''' to message 10 and power cut to message 9. Example: SMS slot 1 filled with blnINSMS3(1) set
	''' and strSettenInputMsg(3) empty returns the input 3 label.
	''' </summary>
	Public Function chkSMSMess() As String
		'SMS通報 かつ メッセージがなし
		Dim intIndex As Integer
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
			If udtWL21HWNowCfg.strTelNumbSMS(intIndex) <> "" Then
				If udtWL21HWNowCfg.blnINSMS1(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(1) = "" Then
						chkSMSMess = "入力１"
						Exit Function
					End If
				End If
				If udtWL21HWNowCfg.blnINSMS2(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(2) = "" Then
						chkSMSMess = "入力２"
						Exit Function
					End If
				End If
				If udtWL21HWNowCfg.blnINSMS3(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(3) = "" Then
						chkSMSMess = "入力３"
						Exit Function
					End If
				End If
				If udtWL21HWNowCfg.blnINSMS4(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(4) = "" Then
						chkSMSMess = "入力４"
						Exit Function
					End If
				End If
				If udtWL21HWNowCfg.blnINSMS5(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(5) = "" Then
						chkSMSMess = "入力５"
						Exit Function
					End If
				End If
				If udtWL21HWNowCfg.blnINSMS6(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(6) = "" Then
						chkSMSMess = "入力６"
						Exit Function
					End If
				End If
				If udtWL21HWNowCfg.blnINSMS7(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(7) = "" Then
						chkSMSMess = "入力７"
						Exit Function
					End If
				End If
				If udtWL21HWNowCfg.blnINSMS8(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(8) = "" Then
						chkSMSMess = "入力８"
						Exit Function
					End If
				End If
				If udtWL21HWNowCfg.blnTeikiSMS(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(10) = "" Then
						chkSMSMess = GSTR_REGULARMAIL
						Exit Function
					End If
				End If
				If udtWL21HWNowCfg.blnTeihukuSMS(intIndex) = True Then
					If udtWL21HWNowCfg.strSettenInputMsg(9) = "" Then
						chkSMSMess = "停電・復電"
						Exit Function
					End If
				End If
				
			End If
		Next 
		chkSMSMess = ""
	End Function
	
	
	''' <summary>
	''' Returns 0 when any voice or SMS number is filled, -1 when all are empty.
	''' </summary>
	Public Function chkTelSetting() As Short
		Dim intIndex As Integer
		
		chkTelSetting = -1
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" Then
				chkTelSetting = 0
				Exit Function
			End If
		Next 
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
			If udtWL21HWNowCfg.strTelNumbSMS(intIndex) <> "" Then
				chkTelSetting = 0
				Exit For
			End If
		Next 
	End Function
	
	''' <summary>
	''' Returns &amp;HFFFF (-1) when any SMS slot has the periodic report flag while intSiteiji
	''' still holds the not-set marker, otherwise 0.
	''' </summary>
	Public Function chkTeikiTimeSetting() As Short
		'定期通報　指定時間なし
		Dim intIndex As Integer
		chkTeikiTimeSetting = 0
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
			If udtWL21HWNowCfg.blnTeikiSMS(intIndex) = True Then
				If udtWL21HWNowCfg.intSiteiji = &HFFFFs Then
					chkTeikiTimeSetting = &HFFFFs
					Exit For
				End If
			End If
		Next 
	End Function
	''' <summary>
	''' Counts filled voice slots that have at least one event assigned.
	''' </summary>
	Public Function chkOnseiTelNo() As Integer
		'音声通報先の件数
		
		Dim intIndex As Integer
		Dim intPulsCnt As Integer
		chkOnseiTelNo = 0
		intPulsCnt = 0
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And chkTuuhoChk(intIndex) = False Then
				intPulsCnt = intPulsCnt + 1
			End If
		Next 
		chkOnseiTelNo = intPulsCnt
	End Function
	
	''' <summary>
	''' True when any one voice event (input 1 to 8, all-off or power cut) is assigned to two or
	''' more filled voice slots; the count restarts for each event. Example: slots 1 and 4 both
	''' filled with blnIN3 set returns True.
	''' </summary>
	Public Function chkOnseiTelNo2() As Boolean
		'音声通報　２件同一エラー
		Dim intIndex As Integer
		Dim intPulsCnt As Integer
		
		chkOnseiTelNo2 = False
		intPulsCnt = 0
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnIN1(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit Function
				End If
			End If
		Next 
		
		intPulsCnt = 0
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnIN2(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit Function
				End If
			End If
		Next 
		intPulsCnt = 0
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnIN3(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit Function
				End If
			End If
		Next 
		intPulsCnt = 0
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnIN4(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit Function
				End If
			End If
		Next 
		intPulsCnt = 0
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnIN5(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit Function
				End If
			End If
		Next 
		intPulsCnt = 0
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnIN6(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit Function
				End If
			End If
		Next 
		intPulsCnt = 0
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnIN7(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit Function
				End If
			End If
		Next 
		intPulsCnt = 0
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnIN8(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit Function
				End If
			End If
		Next 
		
		intPulsCnt = 0
		
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnZenkaijo(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit Function
				End If
			End If
		Next
		
		intPulsCnt = 0
		For intIndex = 1 To UBound(udtWL21HWNowCfg.strTelNumb)
			If udtWL21HWNowCfg.strTelNumb(intIndex) <> "" And udtWL21HWNowCfg.blnTeihuku(intIndex) = True Then
				intPulsCnt = intPulsCnt + 1
				If intPulsCnt > 1 Then
					chkOnseiTelNo2 = True
					Exit For
				End If
			End If
		Next 
		
	End Function
End Module
