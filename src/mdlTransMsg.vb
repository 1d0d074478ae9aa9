' Loads two code tables from the program's configuration file into module-level string lists and
' uses them to turn message text into transmittable codes and back. ReadTransCodes must run before
' the table-based converters (StrConvQcast, CharConvQcast, CharConvExCode, ConvKuten2SJIS and the
' free-table paths of the two message-code functions), because those converters read the lists
' directly. ConvMessageCode writes a code stream in which "#" starts a four-digit kuten code,
' "*2*2" starts a run of free codes and "*3*3" starts a run of extended codes. ConvKuten2SJIS
' reads that stream back. CanConvMessageCode tests the same per-character precedence without
' building output. The SJIS, JIS and kuten helpers do the arithmetic for full-width characters
' that are not found in any table.
Option Strict Off
Option Explicit On
Module mdlTransMsg
	
	'フリーメッセージコード一覧
	Public G_slstFreeMes As CStringList
	''' <summary>
	''' Each table is a pair of lists: the *Mes list holds one entry per character, with the
	''' character as key and its code as object, and the *Disp list holds one entry per code, with
	''' the code as key and its display text as object.
	''' </summary>
	Public G_slstFreeDisp As CStringList
	
	' 拡張フリー履歴一覧
	Public G_slstExFreeMes As CStringList
	Public G_slstExFreeDisp As CStringList

	'========================================================================================
	' Function 	：ReadTransCodes
	' Content 	：フリーメッセージコード/拡張フリーメッセージコード読込

	'========================================================================================
	Public Sub ReadTransCodes()
		' Rebuilds all four lists from scratch on every call, so any earlier contents are
		' discarded; both sections are parsed the same way.
		Dim strKey, strWork, srcDisp As String
		Dim intPos, i As Short
		Dim intCity, intCnt As Integer
		Dim ini As New Cls_Ini

		' The same Cls_Ini instance is reused for both sections; only Section changes between
		' them.
		ini.Path = GetCfgFileName()
		ini.Read()

		'フリーメッセージコード
		ini.Section = GSTR_FREE_MESSAGE_SECTION
		G_slstFreeMes = New CStringList
		G_slstFreeDisp = New CStringList
		G_slstFreeMes.Duplicates = CStringList.TDuplicates.dupError 'リストは重複を許可しない
		G_slstFreeMes.CaseSensitive = True '大文字と小文字は区別する
		G_slstFreeDisp.Duplicates = CStringList.TDuplicates.dupError 'リストは重複を許可しない
		G_slstFreeDisp.CaseSensitive = True '大文字と小文字は区別する
		' KeyCount is passed -1 with the section name and gives the number of keys, so the loop
		' visits keys 0 to count-1; an empty section leaves both lists empty.
		intCity = ini.KeyCount(-1, ini.Section) 'レコードの数
		intCnt = 0
		For i = intCnt To intCity - 1
			strKey = ini.GetKey(ini.Section, i)
			strWork = ini.GetString(strKey, "")
			'文字列の開始を表す先頭の ダブルクォートマークを取り除く
			If Mid(strWork, 1, 1) = Chr(34) Then 'ダブルクォード
				' Only one quote is removed at each end; a value that is just a single quote
				' becomes an empty string and gets the " " display below.
				strWork = Mid(strWork, 2, Len(strWork) - 1)
			End If
			'文字列の最後を表す末尾の ダブルクォートマークを取り除く
			If Right(strWork, 1) = Chr(34) Then
				strWork = Mid(strWork, 1, Len(strWork) - 1)
			End If

			'内容のほうが優先
			srcDisp = Trim(Mid(strWork, 1, 2))

			' The first two characters, trimmed, are the display text for the code (the INI key);
			' a blank display is stored as a single space. Example: key "01" with value `"A bc"`
			' becomes A bc, so the display is "A" and "b" and "c" both map to "01".
			G_slstFreeDisp.AddObject(strKey, IIf(srcDisp = "", " ", srcDisp))

			' Every character from position 3 to the end becomes a lookup key that points back to
			' this code, so several characters can share one code.
			intPos = 3
			Do
				srcDisp = Mid(strWork, intPos, 1)
				If srcDisp = "" Then Exit Do


				G_slstFreeMes.AddObject(srcDisp, strKey)

				intPos = intPos + 1
			Loop
		Next i
		' Sorting is switched on only after all entries have been added.
		G_slstFreeMes.Sorted = True
		G_slstFreeDisp.Sorted = True

		'拡張フリーメッセージコード
		ini.Section = GSTR_EXFREE_MESSAGE_SECTION
		G_slstExFreeMes = New CStringList
		G_slstExFreeDisp = New CStringList
		G_slstExFreeMes.Duplicates = CStringList.TDuplicates.dupError 'リストは重複を許可しない
		G_slstExFreeMes.CaseSensitive = True '大文字と小文字は区別する
		G_slstExFreeDisp.Duplicates = CStringList.TDuplicates.dupError 'リストは重複を許可しない
		G_slstExFreeDisp.CaseSensitive = True '大文字と小文字は区別する
		intCity = ini.KeyCount(-1, ini.Section) 'レコードの数
		intCnt = 0
		For i = intCnt To intCity - 1
			strKey = ini.GetKey(ini.Section, i)
			strWork = ini.GetString(strKey, "")
			'文字列の開始を表す先頭の ダブルクォートマークを取り除く
			If Mid(strWork, 1, 1) = Chr(34) Then 'ダブルクォード
				strWork = Mid(strWork, 2, Len(strWork) - 1)
			End If
			'文字列の最後を表す末尾の ダブルクォートマークを取り除く
			If Right(strWork, 1) = Chr(34) Then
				strWork = Mid(strWork, 1, Len(strWork) - 1)
			End If

			'内容のほうが優先
			srcDisp = Trim(Mid(strWork, 1, 2))

			' Same parsing as the free section, but it fills the extended lists that
			' CharConvExCode and the "*3*3" branch of ConvKuten2SJIS read.
			G_slstExFreeDisp.AddObject(strKey, IIf(srcDisp = "", " ", srcDisp))

			intPos = 3
			Do
				srcDisp = Mid(strWork, intPos, 1)
				If srcDisp = "" Then Exit Do


				G_slstExFreeMes.AddObject(srcDisp, strKey)

				intPos = intPos + 1
			Loop
		Next i
		G_slstExFreeMes.Sorted = True
		G_slstExFreeDisp.Sorted = True

	End Sub


	'========================================================================================
	' Function 	：StrConvTell
	' Content 	：履歴文字列の変換(テレコード)
	'========================================================================================
	Public Function StrConvTell(ByRef strPreMsg As String, ByRef intTransMaxLen As Short, ByRef strTransCode As String, ByRef strErrMsg As String, ByRef blnIsPushphone As Boolean) As String
		' Scans strPreMsg left to right and keeps digits; when blnIsPushphone is True it also
		' keeps "#" and "*", which go into strTransCode as "B" and "A". The display string is the
		' return value, strTransCode receives the code string, and strErrMsg receives the first
		' character that cannot be used or the text cut off by the length limit.
		On Error GoTo ErrStrConvTell
		Dim i, intLen As Short
		Dim srcOrg As String
		Dim srcErr As String
		Dim srcWork As String '置き換え用　日付用　文字列


		srcWork = ""
		strTransCode = ""

		intLen = Len(strPreMsg)
		srcErr = ""

		For i = 1 To intLen
			'1文字（1バイト）取得
			srcOrg = Mid(strPreMsg, i, 1)
			' Narrowing first lets full-width digits pass the digit test and be stored in their
			' half-width form.
			srcOrg = StrConv(srcOrg, VbStrConv.Narrow)

			If srcOrg = "0" Or srcOrg = "1" Or srcOrg = "2" Or srcOrg = "3" Or srcOrg = "4" Or srcOrg = "5" Or srcOrg = "6" Or srcOrg = "7" Or srcOrg = "8" Or srcOrg = "9" Or "0" Then
				srcWork = srcWork & StrConv(srcOrg, VbStrConv.Narrow)
				strTransCode = strTransCode & StrConv(srcOrg, VbStrConv.Narrow)
			ElseIf srcOrg = "#" And blnIsPushphone = True Then
				srcWork = srcWork & "#"
				strTransCode = strTransCode & "B"
			ElseIf srcOrg = "*" And blnIsPushphone = True Then
				srcWork = srcWork & StrConv(srcOrg, VbStrConv.Narrow)
				strTransCode = strTransCode & "A"
			Else
				'現在までの履歴に乗せる
				srcErr = StrConv(srcOrg, VbStrConv.Narrow)
				' The scan stops at the first character that cannot be used, so nothing after it
				' is converted even if it would be valid.
				Exit For
			End If

			' Lets the application process pending window messages between characters.
			System.Windows.Forms.Application.DoEvents()
		Next i

		' The limit is compared with the length of the input, not with the length of the converted
		' text; when it triggers, strErrMsg gets the part of srcWork past intTransMaxLen.
		If intTransMaxLen < intLen Then
			'文字数が設定値より大きい場合(末尾をカットする)
			srcErr = Right(srcWork, Len(srcWork) - intTransMaxLen)
			srcWork = Left(srcWork, intTransMaxLen)
		End If

Err_StrConvTell:

		strErrMsg = srcErr
		StrConvTell = Trim(srcWork)

		Exit Function

ErrStrConvTell:
		' Any runtime error clears strErrMsg and still returns whatever srcWork held at the time,
		' trimmed.
		strErrMsg = ""
		Resume Err_StrConvTell
	End Function

	'========================================================================================
	' Function 	：StrConvQcast
	' Content 	：履歴文字列の変換(Qcast)

	'========================================================================================
	Public Function StrConvQcast(ByRef strPreMsg As String, ByRef intTransMaxLen As Short, ByRef strTransCode As String, ByRef strErrMsg As Object) As String
		' Converts each character through the free table: it looks up the character's code in
		' G_slstFreeMes, appends that code's display text to the return value and appends the code
		' itself to strTransCode. It stops at the first character not in the table and reports
		' that character, narrowed, in strErrMsg.
		On Error GoTo ErrQcast
		Dim i, intLen, intIndex As Short
		Dim srcKey As String
		Dim srcErr As String
		Dim srcWork As String '置き換え用　日付用　文字列
		Dim srcCode As String

		srcWork = ""
		strTransCode = ""

		intLen = Len(strPreMsg)
		srcErr = ""

		For i = 1 To intLen
			'1文字（1バイト）取得
			srcKey = Mid(strPreMsg, i, 1)

			'キーが読み込まれた一覧に存在するか
			intIndex = G_slstFreeMes.indexOf(srcKey)
			If intIndex >= 0 Then
				srcCode = CStr(G_slstFreeMes.GetObject_Renamed(intIndex))
				' The display comes from a second lookup by code in G_slstFreeDisp, so what is
				' shown is the text from the first two characters of the INI value, not the input
				' character.
				srcWork = srcWork & G_slstFreeDisp.GetObject_Renamed(G_slstFreeDisp.indexOf(srcCode))
				strTransCode = strTransCode & srcCode
				srcKey = ""
			Else
				'現在までの履歴に乗せる
				srcErr = StrConv(srcKey, VbStrConv.Narrow)
				Exit For
			End If

		Next i

		' Here the limit is checked against the converted display text. Example: with a limit of 4
		' and srcWork "ABCDEF", strErrMsg becomes "EF" and "ABCD" is returned. If an unknown
		' character was also found, this tail replaces it in strErrMsg.
		If intTransMaxLen < Len(srcWork) Then
			'文字数が設定値より大きい場合(末尾をカットする)
			srcErr = Right(srcWork, Len(srcWork) - intTransMaxLen)
			srcWork = Left(srcWork, intTransMaxLen)
		End If

Err_Qcast:

		strErrMsg = srcErr
		StrConvQcast = srcWork

		Exit Function

ErrQcast:
		' On a runtime error, strErrMsg is cleared and the display text built so far is returned.
		strErrMsg = ""
		Resume Err_Qcast
	End Function

	'========================================================================================
	' Function 	：CharConvExCode
	' Content 	：文字を拡張フリーメッセージコードに変換

	'========================================================================================
	Public Function CharConvExCode(ByVal istrOrg As String, ByRef ostrDisp As String) As String
		' Looks up only the first character of istrOrg in the extended table. It returns its code
		' and sets ostrDisp to that code's display text; if the character is not found it returns
		' "" and leaves ostrDisp untouched.
		Dim srcCode As String
		Dim intIndex As Short

		srcCode = ""
		intIndex = G_slstExFreeMes.indexOf(Mid(istrOrg, 1, 1))
		If intIndex < 0 Then
			CharConvExCode = ""
			Exit Function
		End If

		srcCode = CStr(G_slstExFreeMes.GetObject_Renamed(intIndex))

		' The second lookup goes from code to display through the extended display list built by
		' ReadTransCodes.
		intIndex = G_slstExFreeDisp.indexOf(srcCode)
		ostrDisp = CStr(G_slstExFreeDisp.GetObject_Renamed(intIndex))
		CharConvExCode = srcCode

	End Function

	'========================================================================================
	' Function 	：CharConvQcast
	' Content 	：文字をフリーメッセージコードに変換

	'========================================================================================
	Public Function CharConvQcast(ByVal istrOrg As String, ByRef ostrDisp As String) As String
		' Same two-step lookup as CharConvExCode but against the free message lists: character to
		' code, then code to display. An empty string means the first character is not in the free
		' table.
		Dim srcCode As String
		Dim intIndex As Short

		srcCode = ""
		intIndex = G_slstFreeMes.indexOf(Mid(istrOrg, 1, 1))
		If intIndex < 0 Then
			CharConvQcast = ""
			Exit Function
		End If

		srcCode = CStr(G_slstFreeMes.GetObject_Renamed(intIndex))

		intIndex = G_slstFreeDisp.indexOf(srcCode)
		ostrDisp = CStr(G_slstFreeDisp.GetObject_Renamed(intIndex))
		CharConvQcast = srcCode

	End Function

	'========================================================================================
	' Function 	：SJIS2JIS
	' Content 	：SJISコードをJISコードに変換
	'========================================================================================
	Public Function SJIS2JIS(ByRef SJIS As String) As Integer
		' Takes the double-byte value of the first character and maps it to JIS with per-byte
		' offsets. Example &H82A0: lead 130, trail 160, not odd, so 130-112=18, 18*2=36 and
		' 160-126=34, giving &H2422. Example &H8140: lead 129, trail 64, odd, so (17*2)-1=33 and
		' 64-31=33, giving &H2121.
		Dim Symbol1, Symbol2 As Integer
		Dim HL As Boolean
		'最初のＳＪＩＳコードを１６進２桁で分ける
		Symbol1 = (Asc(SJIS) And 65280) / 256
		Symbol2 = (Asc(SJIS) And 255)
		'奇数場か、偶数場かを判定
		HL = Symbol2 < 159

		' Lead bytes below 160 are offset by 112 and higher ones by 176. A trail byte below 159
		' marks an odd JIS row, whose trail offset is 31, or 32 above 127; even rows use 126.
		Dim Pedestal_1, Pedestal_2 As Integer
		'ベース変数１を演算　UPGRADE_WARNING: オブジェクト Iif() の新しい動作を解決できます。クリックしてエラーの詳細をご覧ください。
		Pedestal_1 = IIf(Symbol1 < 160, 112, 176)

		'ベース変数２を演算(各場の基本オフセットを設定)　UPGRADE_WARNING: オブジェクト Iif() の新しい動作を解決できます。クリックしてエラーの詳細をご覧ください。
		Pedestal_2 = IIf(HL, IIf(Symbol2 > 127, 32, 31), 126)
		'２桁目を再計算
		'UPGRADE_WARNING: オブジェクト IIf() の新しい動作を解決できます。クリックしてエラーの詳細をご覧ください。
		Symbol1 = (Symbol1 - Pedestal_1) * 2 - IIf(HL, 1, 0)
		'1桁目を再計算
		Symbol2 = Symbol2 - Pedestal_2
		'桁数を合成
		SJIS2JIS = Symbol1 * 256 + Symbol2
	End Function

	'========================================================================================
	' Function 	：JIS2KUTEN
	' Content 	：JISコードを区点コード(4桁)に変換
	'           : 
	'========================================================================================
	Public Function JIS2KUTEN(ByVal JIS As Integer) As String
		' Subtracts 32 from each JIS byte and writes each result as two digits. Example &H2422
		' gives 36 and 34, so the result is "0402". JIS / 256 is a floating division rounded back
		' to Integer; the high byte comes out exact because JIS low bytes stay below 128.
		Dim Symbol1, Symbol2 As Integer

		'１６進２桁で分ける
		Symbol1 = JIS / 256
		Symbol2 = JIS And 255
		'２進数表現で考え、
		Symbol1 = Symbol1 - 32
		Symbol2 = Symbol2 - 32
		' Right("0" & n, 2) pads values 1–9 to two digits; a value over 99 would lose its leading
		' digit.
		JIS2KUTEN = Right("0" & Symbol1, 2) & Right("0" & Symbol2, 2)
	End Function

	'========================================================================================
	' Function 	：JIS2SJIS
	' Content 	：JISコードをSJISコードに変換

	'========================================================================================
	Public Function JIS2SJIS(ByRef JIS As Integer) As Integer
		' Reverses SJIS2JIS. Example &H2422: row 36 is even, so the trail offset is 126, and
		' Fix(37/2)+112=130 and 34+126=160, giving &H82A0 again.
		Dim Symbol1, Symbol2 As Integer
		Dim No_Change As Integer
		Dim Pedestal_1 As Integer
		'１６進２桁で分ける
		Symbol1 = (JIS And 65280) / 256
		Symbol2 = (JIS And 255)

		'ベース変数１を設定
		'UPGRADE_WARNING: オブジェクト Iif() の新しい動作を解決できます。クリックしてエラーの詳細をご覧ください。
		Pedestal_1 = IIf(Symbol1 < 95, 112, 176)
		'ベース変数２を演算(各場の基本オフセットを設定)
		'UPGRADE_WARNING: オブジェクト Iif() の新しい動作を解決できます。クリックしてエラーの詳細をご覧ください。
		'UPGRADE_WARNING: オブジェクト No_Change の新しい動作を解決できます。クリックしてエラーの詳細をご覧ください。
		No_Change = IIf(Symbol1 Mod 2 <> 0, IIf(Symbol2 > 95, 32, 31), 126)
		' Two JIS rows share one lead byte, which is why (row+1)/2 is truncated with Fix before
		' the base is added.
		Symbol1 = Fix((Symbol1 + 1) / 2) + Pedestal_1
		Symbol2 = Symbol2 + No_Change
		'桁数を合成
		JIS2SJIS = Symbol1 * 256 + Symbol2
	End Function

	'========================================================================================
	' Function 	：KUTEN2JIS
	' Content 	：区点4桁コードをJISコードに変換

	'========================================================================================
	Public Function KUTEN2JIS(ByVal KUTEN As String) As Integer
		' Splits "RRCC" into two two-digit parts; with Option Strict Off the substrings are
		' converted to Integer implicitly, so non-digit input raises a conversion error.
		' ConvKuten2SJIS calls this only after IsNum has passed.
		Dim Symbol1, Symbol2 As Integer
		'２桁ずつに分ける
		'UPGRADE_WARNING: オブジェクト Mid$() に対する既定のプロパティをまだ解決できません。詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm を参照してください。
		'UPGRADE_WARNING: オブジェクト Symbol1 を Integer に変換することにより、オブジェクト Symbol1 の既定のプロパティを解決できます。詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm を参照してください。
		Symbol1 = Mid(KUTEN, 1, 2)
		'UPGRADE_WARNING: オブジェクト Mid$() に対する既定のプロパティをまだ解決できません。詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm を参照してください。
		'UPGRADE_WARNING: オブジェクト Symbol2 を Integer に変換することにより、オブジェクト Symbol2 の既定のプロパティを解決できます。詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm を参照してください。
		Symbol2 = Mid(KUTEN, 3, 2)
		'２進数表現で考え、
		Symbol1 = Symbol1 + 32
		Symbol2 = Symbol2 + 32
		' Example: "0402" gives 4+32=36 and 2+32=34, so 36*256+34 is &H2422.
		KUTEN2JIS = Symbol1 * 256 + Symbol2
	End Function

	'========================================================================================
	' Function 	：IsGaiji
	' Content 	：TRUEを返すテストは、外字です
	'           : FALSEを返すテストは、外字ではなく漢字もしくは記号です
	'========================================================================================
	Public Function IsGaiji(ByVal S As String) As Boolean
		Dim B As Integer
		' Masking with 65535 keeps the low 16 bits, so the ranges below are compared as unsigned
		' words whatever sign Asc returns.
		B = Asc(S) And 65535

		IsGaiji = (B >= &H8540 And B <= &H889E) Or _
		(B >= &HEB40 And B <= &HEFFC) Or _
		(B >= &HF040 And B <= &HFCFC)
	End Function

	'========================================================================================
	' Function 	：IsZenkaku
	' Content 	：TRUEを返すテストは、全角です
	'           : FALSEを返すテストは、半角です
	'========================================================================================
	Public Function IsZenkaku(ByVal S As String) As Boolean
		' Uses the high byte of the first character's Asc value, which is 0 for a single-byte
		' character, and asks the Win32 IsDBCSLeadByte check whether it starts a double-byte
		' character.
		Dim ch As Integer
		ch = (Asc(S) \ 256) And 255
		IsZenkaku = (IsDBCSLeadByte((ch))) <> 0
	End Function

	'========================================================================================
	' Function 	：MAKEWORD
	' Content 	：２つのバイト値を1つのShort値にマージする
	'========================================================================================
	Public Function MAKEWORD(ByRef a As Byte, ByRef B As Byte) As Short
		' B is the high byte; from 128 up the Short comes out negative, as a 16-bit word read signed.
		MAKEWORD = BitConverter.ToInt16(New Byte() {a, B}, 0)
	End Function

	'========================================================================================
	' Function 	：CharConvKuten
	' Content 	：区点4桁コードに変換
	'           : 取引コードの変換
	'========================================================================================
	Public Function CharConvKuten(ByRef S As String) As String
		' Returns the four-digit kuten code for a full-width first character, or "" for half-width
		' characters, for characters in the IsGaiji ranges and for the special case below.
		' ConvMessageCode and CanConvMessageCode call this first when kuten conversion is enabled.
		Dim SJIS As Integer
		CharConvKuten = ""
		'ＳＪＩＳコードのままの場合(全角文字の場合)
		If IsZenkaku(S) Then
			'ＳＪＩＳコードを求める
			SJIS = Asc(S) And 65535
			'ＳＪＩＳ->区点番号
			CharConvKuten = JIS2KUTEN(SJIS2JIS(S))
			' The kuten code is computed before this test, so a character in these ranges has its
			' result overwritten with "".
			If IsGaiji(S) Then
				'UPGRADE_WARNING: オブジェクト KutenCode の既定のプロパティを解決できます。詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm を参照してください。
				CharConvKuten = ""
			Else
				'UPGRADE_WARNING: オブジェクト KutenCode の既定のプロパティを解決できます。詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm を参照してください。
				If CharConvKuten = "0106" Then
					' Any character whose kuten result is "0106" is rejected unless its SJIS value
					' is exactly &H8145.
					If SJIS <> &H8145 Then
						'UPGRADE_WARNING: オブジェクト KutenCode の既定のプロパティを解決できます。詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm を参照してください。
						CharConvKuten = ""
					End If
				End If
			End If
		End If
	End Function

	'========================================================================================
	' Function 	：IsNum
	' Content 	：パラメータに与えられた文字列が数値であるかをチェックするバリデーションメソッドです。
	'           : 
	'========================================================================================
	Public Function IsNum(ByRef S As String) As Boolean
		' Accepts only ASCII "0" to "9", so full-width digits fail; an empty string returns True
		' because the loop never runs.
		Dim i As Short
		For i = 1 To Len(S)
			If Not (Asc(Mid(S, i, 1)) >= &H30S And Asc(Mid(S, i, 1)) <= &H39S) Then
				IsNum = False
				Exit Function
			End If
		Next i
		IsNum = True
	End Function

	'========================================================================================
	' Function 	：ConvKuten2SJIS
	' Content 	：区点4桁コード等を含むコード文字列を文字列に変換
	'           : 
	'========================================================================================
	Public Function ConvKuten2SJIS(ByVal S As String) As String
		' Decodes the stream that ConvMessageCode produces. "#" plus four digits becomes a
		' character through KUTEN2JIS and JIS2SJIS, "*2*2" and "*3*3" start runs of two-digit
		' codes replaced by display text, and short "*n" markers become punctuation. Anything else
		' is copied one character at a time.
		Dim rtnStr As String
		Dim i As Short
		Dim K As Boolean
		Dim strcode As String
		Dim intIndex As Short
		' The appended "##" is a sentinel: it stops the outer loop and makes every inner digit
		' scan fail at the end. A "##" already in the input also ends decoding at that point.
		S = S & "##"

		rtnStr = ""
		i = 1
		Do Until Mid(S, i, 2) = "##"
			K = Mid(S, i, 1) = "#"
			' The code from JIS2SJIS is passed straight to Chr, so the result depends on the
			' system's double-byte code page.
			If K And IsNum(Mid(S, i + 1, 4)) Then
				rtnStr = rtnStr & Chr(JIS2SJIS(KUTEN2JIS(Mid(S, i + 1, 4))))
				i = i + 5
			Else
				' The four-character markers must be tested before the two-character "*2" and "*4"
				' cases, or "*2*2" would decode as "--".
				K = Mid(S, i, 4) = "*2*2"
				If K And IsNum(Mid(S, i + 4, 2)) Then
					i = i + 4

					' Reads digit pairs until a non-digit pair appears. A code missing from the
					' display list is copied as its two digits. Example: "*2*20102*8" replaces
					' "01" and "02" with their display texts, then "*8" becomes a space.
					Do Until Not IsNum(Mid(S, i, 2))
						strcode = Mid(S, i, 2)
						intIndex = G_slstFreeDisp.indexOf(strcode)
						If intIndex >= 0 Then
							strcode = CStr(G_slstFreeDisp.GetObject_Renamed(intIndex))
						End If
						rtnStr = rtnStr & CStr(strcode)
						i = i + 2
					Loop
				Else
					K = Mid(S, i, 4) = "*3*3"
					If K And IsNum(Mid(S, i + 4, 2)) Then
						i = i + 4
						Do Until Not IsNum(Mid(S, i, 2))
							strcode = Mid(S, i, 2)
							intIndex = G_slstExFreeDisp.indexOf(strcode)

							If intIndex >= 0 Then
								strcode = CStr(G_slstExFreeDisp.GetObject_Renamed(intIndex))
							End If
							rtnStr = rtnStr & CStr(strcode)
							i = i + 2
						Loop
					Else
						K = Mid(S, i, 4) = "*4*4"
						' "*4*4" and "*05" sequences are not decoded; the marker and its digits
						' are copied through unchanged.
						If K And IsNum(Mid(S, i + 4, 2)) Then
							rtnStr = rtnStr & Mid(S, i, 6)
							i = i + 6
						Else
							K = Mid(S, i, 3) = "*05"
							If K And IsNum(Mid(S, i + 3, 2)) Then
								rtnStr = rtnStr & Mid(S, i, 5)
								i = i + 5
							ElseIf Mid(S, i, 2) = "*2" Then
								rtnStr = rtnStr & "-"
								i = i + 2
							ElseIf Mid(S, i, 2) = "*4" Then
								rtnStr = rtnStr & "("
								i = i + 2
							ElseIf Mid(S, i, 2) = "*6" Then
								rtnStr = rtnStr & ")"
								i = i + 2
							ElseIf Mid(S, i, 2) = "*8" Then
								rtnStr = rtnStr & " "
								i = i + 2
							Else
								' Any character that does not start a recognized marker is copied
								' as is and the scan moves on one position.
								rtnStr = rtnStr & Mid(S, i, 1)
								i = i + 1
							End If
						End If
					End If
				End If
			End If
		Loop

		ConvKuten2SJIS = rtnStr

	End Function

	'========================================================================================
	' Function 	：CanConvMessageCode
	' Content 	：文字列をメッセージコードに変換できるか判定する
	'           : 
	'========================================================================================
	Public Function CanConvMessageCode(ByRef S As String, ByRef blnFreeMes As Boolean, ByRef blnExFreeMes As Boolean, ByRef blnKutenMes As Boolean) As Boolean
		' Returns True only if every character can be converted by at least one enabled method,
		' tried in the order kuten, extended, free; this is the same precedence ConvMessageCode
		' uses. An empty string returns True.
		Dim i As Short
		Dim strOrg, strCode As String
		CanConvMessageCode = False
		Dim srcDisp As String

		For i = 1 To Len(S)
			strOrg = Mid(S, i, 1)
			' IIf evaluates both of its branches, so CharConvKuten runs even when blnKutenMes is
			' False; only its result is ignored.
			strCode = CStr(IIf(blnKutenMes, CharConvKuten(strOrg), ""))
			If strCode = "" Then
				strCode = CStr(IIf(blnExFreeMes, CharConvExCode(strOrg, srcDisp), ""))
				If strCode = "" Then
					strCode = CStr(IIf(blnFreeMes, CharConvQcast(strOrg, srcDisp), ""))
					If strCode = "" Then
						' The first character that no enabled method accepts ends the check with
						' False.
						Exit Function
					End If
				End If
			End If
		Next i
		CanConvMessageCode = True
	End Function

	'========================================================================================
	' Function 	：ConvMessageCode
	' Content 	：文字列をメッセージコードに変換する
	'           : 
	'========================================================================================
	Public Function ConvMessageCode(ByRef S As String, ByRef blnFreeMes As Boolean, ByRef blnExFreeMes As Boolean, ByRef blnKutenMes As Boolean) As String
		' Builds the code stream character by character. Kuten codes are written as "#" plus four
		' digits, and runs of extended or free codes get a "*3*3" or "*2*2" prefix only when the
		' run starts. intMode records the current run type (0 none, 1 free, 2 extended).
		Dim i, intMode As Short
		Dim srcCode, strCode As String
		Dim F As String
		Dim srcDisp As String
		srcCode = ""
		F = ""
		intMode = 0

		For i = 1 To Len(S)
			strCode = Mid(S, i, 1)
			srcCode = CStr(IIf(blnKutenMes, CharConvKuten(strCode), ""))
			If srcCode <> "" Then
				F = F & "#" & srcCode
				' A kuten code ends any run, so the next table code writes its prefix again; for
				' example extended, kuten, extended gives "*3*3" code, "#" code, "*3*3" code.
				intMode = 0
			Else
				srcCode = CStr(IIf(blnExFreeMes, CharConvExCode(strCode, srcDisp), ""))
				If srcCode <> "" Then
					'拡張フリーコード識別
					If intMode <> 2 Then
						F = F & "*3*3"
						intMode = 2
					End If
					F = F & srcCode
				Else
					' A character that matches no enabled method adds nothing to F and leaves
					' intMode unchanged; CanConvMessageCode returns False for exactly these
					' inputs.
					srcCode = CStr(IIf(blnFreeMes, CharConvQcast(strCode, srcDisp), "")) 'フリーメッセージコードに定義された文字の場合
					If srcCode <> "" Then
						'フリーコード識別
						If intMode <> 1 Then
							F = F & "*2*2"
							intMode = 1
						End If
						F = F & srcCode
					End If
				End If
			End If
		Next i
		ConvMessageCode = F

	End Function
End Module
