' Holds the shared serial-link buffers and counters, and converts the WL21HW settings in
' udtWL21HWNowCfg to and from raw EEPROM byte images. EEPtoIntSet reads map bytes that must
' already be in tmpEEPRD and unpacks them into udtWL21HWNowCfg. IntSettoEEP packs the same
' structure into tmpEEPWD, which starts with a count byte, so each field sits one index higher
' than in tmpEEPRD. Both directions store phone and authentication numbers as seven packed-digit
' bytes through bToTel and TeltoB. The helpers toAscii2 and toHex2 turn one byte into two
' uppercase ASCII hex characters and back.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module mdlComm

    '---------------------------------------------------------------------------
    ' 送信バッファ
    '---------------------------------------------------------------------------
    Public wBuf(300) As Byte    ' 送信バッファ
    ''' <summary>
    ''' Declared as a Byte, so it can count at most 255, although wBuf has 301 elements.
    ''' </summary>
    Public wCnt As Byte        ' 送信バイトカウンタ

    '---------------------------------------------------------------------------
    ' 受信バッファ
    '---------------------------------------------------------------------------
    Public rBuf(300) As Byte    ' 受信バッファ
    Public rBuf_old(300) As Byte    ' 受信バッファ
    Public rCnt As Byte        ' 受信バイトカウンタ
    Public rCnt_old As Byte
    '---------------------------------------------------------------------------
    ' 送信データバッファ
    '---------------------------------------------------------------------------
    Public sCnt As Byte        ' 送信データバイトカウンタ

    '---------------------------------------------------------------------------
    ' パケットデータ
    '---------------------------------------------------------------------------
    Public dNo As Byte        ' データＮＯ

    ''' <summary>
    ''' Upper limit in milliseconds that EEPtoIntSet accepts for each alarm chatter time; a decoded
    ''' value outside G_MIN_NUD..G_MAX_NUD is ignored and the previous setting is kept. 3000000 / 50
    ''' = 60000, so any accepted value also fits in the two-byte count that IntSettoEEP writes.
    ''' </summary>
    Public Const G_MAX_NUD = 3000000 '警報チャタリング
    ''' <summary>
    ''' Applied only to lngPowerCutTime in EEPtoIntSet, in place of G_MAX_NUD.
    ''' </summary>
    Public Const G_MAX_NUD_TEIFUKU = 300000 '停電復帰チャタリング300秒
    ''' <summary>
    ''' Lower bound for both chatter checks: a stored count of 3 gives 150 ms and is rejected, and a
    ''' count of 4 gives 200 ms and is accepted.
    ''' </summary>
    Public Const G_MIN_NUD = 200 '最低200ms

    '設定入力データのINIファイルからのEEPロムマップデータ一時格納変数
    Public tmpEEPRD(300) As Byte 'ロードデータ
    ''' <summary>
    ''' EEPtoIntSet reads tmpEEPRD indexes 0..170. tmpEEPWD indexes 0..171 match G_EEP_MAX_NUM,
    ''' which IntSettoEEP writes into element 0 before filling the map up to element 171.
    ''' </summary>
    Public tmpEEPWD(171) As Byte 'ライトデータ格納用データ
    Public tmpEEPRNo As Byte
    Public tmpSettenInputMsg(10) As String
    Public tmpSettenInputMsg_old(10) As String
    Public tmpSyozaiti As String
    Public tmpSyozaiti_old As String
    Public tmpKeihouOnHd As String
    Public tmpKeihouOnHd_old As String
    Public tmpKeihouOffHd As String
    Public tmpKeihouOffHd_old As String

    Public tEnd As Boolean
    Public loc As Integer
    Public trFlg As String
    Public msFlg As String
    Public trStep As Integer
    Public tr1stOr2nd As Integer
    '受信データ格納用
    Public strDataReceived As String
    'シングル・ダブル判定
    Public SorB As Integer

    'WL21HWバージョン格納用
    Public wl21Ver As String
    'UM01-Gバージョン格納用
    Public um01Ver As String
    'UM01-Gシリアル番号
    Public um01Ser As String
    '電話番号
    Public simTel As String


    ''' <summary>
    ''' Highest list index that G_CheckComm examines, so only the first ten entries of a port list
    ''' are searched.
    ''' </summary>
    Public Const G_COMM_MAX_NUM As Integer = 9
    Public useComNo As Integer
    Public useComName As String

    Public Const G_NOCOMNO_MESS As String = "COMポートが選択されていません"
    Public Const G_NOTELNO_MESS As String = "通報先の電話番号が設定されていません。OKをクリックしてやり直してください"
    Public Const G_NOTUUHOCHK_MESS As String = "音声通報先に警報の指定がありません。OKをクリックしてやり直してください"
    Public Const G_NOTUUHOCHKSMS_MESS As String = "SMS通報先に警報の指定がありません。OKをクリックしてやり直してください"
    Public Const G_NOTSMSMESS_MESS As String = "のメッセージ文がありません。OKをクリックしてやり直してください"
    Public Const G_NOTEIKITIME_MESS As String = "SMS定期通報時刻が設定されていません。OKをクリックしてやり直してください"

    ''' <summary>
    ''' This is both the count written into tmpEEPWD(0) and the last index IntSettoEEP fills: the
    ''' sixth SMS number ends at 130 + 5*7 + 6 = 171.
    ''' </summary>
    Public Const G_EEP_MAX_NUM As Integer = 171

    '本体メニューにてのエラーメッセージ
    Public Const G_TUUSINFRR_MESS As String = "読み込みできませんでした。" & vbCrLf & _
                                              "本体に設定がしていない、" & _
                                              "または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & _
                                              "[OK]ボタンをクリックしてください。"
    '---------------------------------------------------------------------
    '機能：接続するCOMポートをチェックする
    '
    '引数：intCommCh    :チェックしたいＣＯＭポート番号
    '      comList     :調査対象のコンボボックスに記載されているＣＯＭリスト
    '返値：該当の列：該当COMが存在する＝TRUE / 存在しない＝FALSE
    '---------------------------------------------------------------------
    Public Function G_CheckComm(ByVal intCommCh As Short, ByVal comList() As String) As Boolean
        Dim i As Integer

        ' Starts as False, so an empty list (UBound -1, the loop never runs) or a list with no
        ' match returns False. A match needs the exact string "COM" plus the number: intCommCh 3
        ' matches only "COM3".
        G_CheckComm = False
        For i = 0 To UBound(comList)
            ' Entries past index G_COMM_MAX_NUM are never checked, even when the list is longer.
            If i > G_COMM_MAX_NUM Then
                Exit For
            End If
            If comList(i) = "COM" & CStr(intCommCh) Then
                G_CheckComm = True
                Exit For
            End If
        Next i
    End Function
    '---------------------------------------------------------------------
    '機能：送信バッファのテスト
    '
    '引数：なし
    '返値：なし
    '---------------------------------------------------------------------
    Public Function tesWBuf()
        ' Writes 0..10 into wBuf(0..10), then &HFF into wBuf(10..20), so wBuf(10) ends as &HFF.
        ' The rest of wBuf and wCnt are left as they were.
        Dim i As Integer
        For i = 0 To 10
            wBuf(i) = i
        Next i
        For i = 10 To 20
            wBuf(i) = &HFF
        Next
    End Function

    '---------------------------------------------------------------------------
    '機能：バイナリからアスキー２文字への変換
    '
    '引数：src = 変換元バイナリデータ
    '      des = 変換後アスキーデータバッファアドレス
    '返値：
    '---------------------------------------------------------------------------
    Public Sub toAscii2(ByVal src As Byte, ByRef desU As Byte, ByRef desL As Byte)
        ' Splits src into two nibbles and turns each into an uppercase hex digit code. OR with
        ' &H30 gives '0'..'9' for 0..9, while 10..15 land on &H3A..&H3F, which the +7 moves to
        ' 'A'..'F'. Example: src &H3C gives desU = &H33 ('3') and desL = &H43 ('C').
        Dim bin1 As Byte
        '下位
        bin1 = src And &HF
        desL = bin1 Or &H30
        If (desL > 57) Then
            desL = desL + 7
        End If
        '上位
        bin1 = src >> 4
        ' A Byte shifted right by 4 is 0..15, so the same digit mapping applies to the upper
        ' nibble.
        desU = bin1 Or &H30
        If (desU > 57) Then
            desU = desU + 7
        End If
    End Sub

    '---------------------------------------------------------------------------
    '機能：アスキー２文字からバイナリへの変換
    '
    '引数：src = 変換元バイナリデータバッファアドレス
    '      des = 変換後アスキーデータバッファアドレス
    '返値：
    '---------------------------------------------------------------------------
    Public Function toHex2(ByVal srcU As Byte, ByVal srcL As Byte, ByRef des As Byte) As Boolean
        ' Reverses toAscii2. Characters above '9' are lowered by 7, so 'A'..'F' become &H3A..&H3F,
        ' whose low nibbles are 10..15. Example: srcU &H33 and srcL &H43 give des = &H3C and a
        ' return of True.
        Dim ope As Boolean
        Dim bin1, bin2 As Byte

        ' ope is still False at this point, so the early exit below returns False and leaves des
        ' unchanged.
        toHex2 = ope
        ' &HFF in either character is taken as "no data".
        If (srcU = &HFF) Or (srcL = &HFF) Then
            ope = False
            Exit Function
        End If
        ope = True
        If (srcU > 57) Then
            srcU = srcU - 7
        End If
        ' A Byte shift keeps only the low four bits of srcU, moved into the high nibble; &H33 << 4
        ' gives &H30, so the ASCII offset drops out without a mask.
        bin1 = srcU << 4
        If (srcL > 57) Then
            srcL = srcL - 7
        End If
        bin2 = srcL And &HF
        des = bin1 Or bin2
        toHex2 = ope
    End Function


    '機能：テレフォンバイト６バイトから文字列へ変換
    '
    '引数：バイトデータ
    '返値：文字列
    '---------------------------------------------------------------------------
    Public Function bToTel(ByVal srcB() As Byte) As String
        ' Unpacks up to seven bytes of packed decimal digits, high nibble first, into an ASCII
        ' string, and stops at the first &HF nibble. Example: &H09, &H01, &H2F gives "09012", and
        ' a first byte of &HFx gives "". At most 14 digits result.
        Dim tmpBB(13) As Byte
        Dim i, j, k As Integer
        Dim bin1 As Byte
        Dim telT As String
        telT = ""
        ' k holds the last filled index in tmpBB; if it stays -1, no digit was found.
        k = -1
        For i = 0 To 6
            j = 0
            bin1 = srcB(i) And &HF0

            If (bin1 = &HF0) Then
                Exit For
            End If
            bin1 = bin1 >> 4
            ' OR with &H30 gives the ASCII digit for nibble values 0..9, which reverses TeltoB's
            ' And &HF.
            tmpBB(i * 2) = bin1 Or &H30
            k = i * 2
            j = 1

            bin1 = srcB(i) And &HF
            If (bin1 = &HF) Then
                Exit For
            End If

            tmpBB(i * 2 + 1) = bin1 Or &H30
            k = i * 2 + 1
        Next i
        If k = -1 Then
            bToTel = ""
            Exit Function
        End If
        ' retStr has k + 1 elements, so the string holds exactly the digits found; k = 4 gives
        ' five characters.
        Dim retStr(k) As Byte
        For i = 0 To k
            retStr(i) = tmpBB(i)
        Next i
        bToTel = System.Text.Encoding.ASCII.GetString(retStr)
    End Function

    '機能：テレフォンナンバーをテレフォンバイト６バイトへ変換
    '
    '引数：telB
    '引数：文字列
    '返値：バイトデータ
    '---------------------------------------------------------------------------
    Public Sub TeltoB(ByRef tmpB() As Byte, ByVal s As String)
        ' Packs the ASCII codes of s two characters per byte into tmpB(0..6), keeping only the low
        ' nibble of each code; tmpB needs at least seven elements. A final odd character gets &HF
        ' as its low nibble, and bytes past the end of s become &HFF, so bToTel stops there.
        ' Example: "09012" gives &H09, &H01, &H2F, &HFF, &HFF, &HFF, &HFF, and an empty string
        ' gives seven &HFF. Characters after the fourteenth are dropped.
        Dim byteString() As Byte
        Dim tmpBB1, tmpBB2 As Byte
        Dim i As Integer
        byteString = System.Text.Encoding.ASCII.GetBytes(s)
        For i = 0 To 6
            If (i * 2) <= UBound(byteString) Then
                tmpBB1 = byteString(i * 2) And &HF
                tmpBB1 = tmpBB1 << 4
                If (i * 2 + 1) <= UBound(byteString) Then
                    tmpBB2 = byteString(i * 2 + 1) And &HF
                Else
                    tmpBB2 = &HF
                End If
                tmpBB1 = tmpBB1 Or tmpBB2
                tmpB(i) = tmpBB1
            Else
                tmpB(i) = &HFF
            End If
        Next i
    End Sub


    ''' <summary>
    ''' Decodes tmpEEPRD into udtWL21HWNowCfg. Byte 0 carries option flags and byte 2 the setten
    ''' types. Bytes 3..6 hold the day and time digits, and bytes 7..24 hold big-endian times in 50
    ''' ms units. Bytes 25..44 are per-station bit masks, and bytes 45..170 hold eighteen seven-byte
    ''' packed numbers. Out-of-range times leave the old structure values in place; every other
    ''' field is overwritten.
    ''' </summary>
    Public Sub EEPtoIntSet()
        Dim tmpB, tmpB2 As Byte
        Dim i, j, tmpI, tmpChatT As Integer

        'bit6不明なので無視
        '最初のＯＮまでの時間キーから
        tmpB = tmpEEPRD(0) And &H1
        If tmpB = 1 Then
            udtWL21HWNowCfg.intOnseiEnd = 1
        Else
            udtWL21HWNowCfg.intOnseiEnd = 0
        End If
        '= 2黒点灯は無視
        '= 4消し方式自動接点出力間欠は無視@4
        tmpB = tmpEEPRD(0) And &H2
        If tmpB = 2 Then
            udtWL21HWNowCfg.blnBlackOutCall = True
        Else
            udtWL21HWNowCfg.blnBlackOutCall = False
        End If

        '= 4消し方式4通り
        tmpB = tmpEEPRD(0) And &H4
        ' If bit 2 is clear, the mode is 3. If it is set, bit 7 of byte 0 selects 0, bit 0 of byte
        ' 1 selects 1, and neither selects 2. IntSettoEEP writes the same combinations.
        If tmpB = 0 Then
            udtWL21HWNowCfg.intJidouTyakusin = 3
        Else
            tmpB = tmpEEPRD(0) And &H80
            tmpB2 = tmpEEPRD(1) And &H1
            If tmpB = &H80 Then
                udtWL21HWNowCfg.intJidouTyakusin = 0
            ElseIf tmpB2 = 1 Then
                udtWL21HWNowCfg.intJidouTyakusin = 1
            Else
                udtWL21HWNowCfg.intJidouTyakusin = 2
            End If
        End If

        '= 8全局通報なし
        tmpB = tmpEEPRD(0) And &H8
        If tmpB = &H8 Then
            udtWL21HWNowCfg.blnAllOffCall = True
        Else
            udtWL21HWNowCfg.blnAllOffCall = False
        End If

        '= 10一局通報なしは無し
        tmpB = tmpEEPRD(0) And &H10
        If tmpB = &H10 Then
        End If
        '= 20消し方式はファイルではいらない
        '= 40メール通報はSMS定期通報
        tmpB = tmpEEPRD(0) And &H20
        If tmpB = &H20 Then
            udtWL21HWNowCfg.blnOneOffCall = True
        Else
            udtWL21HWNowCfg.blnOneOffCall = False
        End If

        tmpB = tmpEEPRD(0) And &H40
        If tmpB = &H40 Then
            udtWL21HWNowCfg.blnRegularMail = True
        Else
            udtWL21HWNowCfg.blnRegularMail = False
        End If


        '設定区分
        tmpB = 1
        ' Bits 0..7 of byte 2 become intSettenType(1..8) as 1 or 0, lowest bit first.
        For i = 1 To 8
            tmpB2 = tmpEEPRD(2) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.intSettenType(i) = 1
            Else
                udtWL21HWNowCfg.intSettenType(i) = 0
            End If
            tmpB = tmpB << 1
        Next i

        '設置日
        If tmpEEPRD(3) <> &HFF Then
            ' The day is stored as two digit characters, and only their low nibbles are used, so
            ' &H32, &H35 gives 2*10 + 5 = 25. &HFF in the tens byte means unset and gives 0, which
            ' IntSettoEEP turns back into &HFF &HFF.
            tmpI = (tmpEEPRD(3) And &HF) * 10
            udtWL21HWNowCfg.intSiteibi = CType(tmpI + (tmpEEPRD(4) And &HF), Short)
        Else
            udtWL21HWNowCfg.intSiteibi = 0
        End If
        '設定時刻
        If tmpEEPRD(5) <> &HFF Then
            ' The time is decoded the same way, but unset gives -1, which IntSettoEEP maps back to
            ' &HFF; a time of 0 therefore stays distinct from unset.
            tmpI = (tmpEEPRD(5) And &HF) * 10
            udtWL21HWNowCfg.intSiteiji = CType(tmpI + (tmpEEPRD(6) And &HF), Short)
        Else
            udtWL21HWNowCfg.intSiteiji = -1
        End If

        '各警報チャタリング時間キーから
        For i = 0 To 15
            ' i is also incremented inside the loop, so it advances by two per pass and the byte
            ' pairs (7,8), (9,10) through (21,22) are read.
            tmpI = CType(tmpEEPRD(7 + i), Integer) * 256
            i = i + 1
            tmpChatT = (tmpI + CType(tmpEEPRD(7 + i), Integer)) * 50
            If tmpChatT <= G_MAX_NUD And tmpChatT >= G_MIN_NUD Then
                ' After the inner increment i is odd, so (i + 1) \ 2 runs from 1 to 8. Example:
                ' bytes &H00, &H64 give 100 * 50 = 5000 ms in lngChatTime(1).
                udtWL21HWNowCfg.lngChatTime((i + 1) \ 2) = tmpChatT
            End If
        Next i
        '停電チャタリング時間キーから
        tmpI = CType(tmpEEPRD(23), Integer) * 256
        tmpChatT = (tmpI + CType(tmpEEPRD(24), Integer)) * 50
        ' Bytes 23 and 24 are decoded the same way, with an accepted range of 200..300000 ms.
        If tmpChatT <= G_MAX_NUD_TEIFUKU And tmpChatT >= G_MIN_NUD Then
            udtWL21HWNowCfg.lngPowerCutTime = tmpChatT
        End If

        '警報１
        tmpB = 1
        ' Bytes 25..34 are each a six-bit mask: bit 0 is station 1 and bit 5 is station 6, and
        ' bits 6 and 7 are not read.
        For i = 1 To 6
            tmpB2 = tmpEEPRD(25) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnIN1(i) = True
            Else
                udtWL21HWNowCfg.blnIN1(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報２
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(26) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnIN2(i) = True
            Else
                udtWL21HWNowCfg.blnIN2(i) = False
            End If
            tmpB = tmpB << 1
        Next i

        '警報３
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(27) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnIN3(i) = True
            Else
                udtWL21HWNowCfg.blnIN3(i) = False
            End If
            tmpB = tmpB << 1
        Next i

        '警報４
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(28) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnIN4(i) = True
            Else
                udtWL21HWNowCfg.blnIN4(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報５
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(29) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnIN5(i) = True
            Else
                udtWL21HWNowCfg.blnIN5(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報６
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(30) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnIN6(i) = True
            Else
                udtWL21HWNowCfg.blnIN6(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報７
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(31) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnIN7(i) = True
            Else
                udtWL21HWNowCfg.blnIN7(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報８
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(32) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnIN8(i) = True
            Else
                udtWL21HWNowCfg.blnIN8(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '全解除
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(33) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnZenkaijo(i) = True
            Else
                udtWL21HWNowCfg.blnZenkaijo(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '停電復帰
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(34) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnTeihuku(i) = True
            Else
                udtWL21HWNowCfg.blnTeihuku(i) = False
            End If
            tmpB = tmpB << 1
        Next i



        '警報１
        tmpB = 1
        ' Bytes 35..44 repeat the mask layout for the SMS flags; byte 44 is the periodic SMS mask.
        For i = 1 To 6
            tmpB2 = tmpEEPRD(35) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnINSMS1(i) = True
            Else
                udtWL21HWNowCfg.blnINSMS1(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報２
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(36) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnINSMS2(i) = True
            Else
                udtWL21HWNowCfg.blnINSMS2(i) = False
            End If
            tmpB = tmpB << 1
        Next i

        '警報３
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(37) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnINSMS3(i) = True
            Else
                udtWL21HWNowCfg.blnINSMS3(i) = False
            End If
            tmpB = tmpB << 1
        Next i

        '警報４
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(38) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnINSMS4(i) = True
            Else
                udtWL21HWNowCfg.blnINSMS4(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報５
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(39) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnINSMS5(i) = True
            Else
                udtWL21HWNowCfg.blnINSMS5(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報６
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(40) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnINSMS6(i) = True
            Else
                udtWL21HWNowCfg.blnINSMS6(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報７
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(41) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnINSMS7(i) = True
            Else
                udtWL21HWNowCfg.blnINSMS7(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '警報８
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(42) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnINSMS8(i) = True
            Else
                udtWL21HWNowCfg.blnINSMS8(i) = False
            End If
            tmpB = tmpB << 1
        Next i
        '停電復帰
        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(43) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnTeihukuSMS(i) = True
            Else
                udtWL21HWNowCfg.blnTeihukuSMS(i) = False
            End If
            tmpB = tmpB << 1
        Next i

        tmpB = 1
        For i = 1 To 6
            tmpB2 = tmpEEPRD(44) And tmpB
            If tmpB2 = tmpB Then
                udtWL21HWNowCfg.blnTeikiSMS(i) = True
            Else
                udtWL21HWNowCfg.blnTeikiSMS(i) = False
            End If
            tmpB = tmpB << 1
        Next i

        '認証番号
        For j = 0 To 5
            ' Six authentication numbers of seven bytes each start at byte 45. bToTel runs on
            ' every inner pass, so the value kept comes from the seventh pass, when tmpBB holds
            ' all seven bytes.
            Dim tmpBB(6) As Byte
            For i = 0 To 6
                tmpBB(i) = tmpEEPRD(45 + i + j * 7)
                udtWL21HWNowCfg.strAuthNumb(j + 1) = bToTel(tmpBB)
            Next i
        Next j
        '電話番号
        For j = 0 To 5
            ' Voice numbers fill bytes 87..128 with the same seven-byte packing.
            Dim tmpBB(6) As Byte
            For i = 0 To 6
                tmpBB(i) = tmpEEPRD(87 + i + j * 7)
                udtWL21HWNowCfg.strTelNumb(j + 1) = bToTel(tmpBB)
            Next i
        Next j
        '電話番号
        For j = 0 To 5
            ' SMS numbers fill bytes 129..170 and go to strTelNumbSMS(1..6).
            Dim tmpBB(6) As Byte
            For i = 0 To 6
                tmpBB(i) = tmpEEPRD(129 + i + j * 7)
                udtWL21HWNowCfg.strTelNumbSMS(j + 1) = bToTel(tmpBB)
            Next i
        Next j
    End Sub


    ''' <summary>
    ''' Encodes udtWL21HWNowCfg into tmpEEPWD, after a count byte, with every field one index higher
    ''' than in tmpEEPRD. Flag byte 1 is rebuilt bit by bit, and several of its bits come from
    ''' per-station settings rather than from the matching flag fields. Only bit 0 of byte 2 is
    ''' changed; its other bits keep their earlier contents. All masks, times and numbers are
    ''' overwritten.
    ''' </summary>
    Public Sub IntSettoEEP()
        Dim tmpB, tmpB2 As Byte
        Dim i, j, tmpI As Integer


        tmpEEPWD(0) = G_EEP_MAX_NUM
        'definedの数

        '最初のＯＮまでの時間キー
        If udtWL21HWNowCfg.intOnseiEnd = 1 Then
            ' Bit 0 follows intOnseiEnd, the reverse of the first test in EEPtoIntSet.
            tmpEEPWD(1) = (tmpEEPWD(1) Or &H1)
        Else
            tmpEEPWD(1) = (tmpEEPWD(1) And &HFE)
        End If
        '= 2黒点灯は無視
        tmpEEPWD(1) = (tmpEEPWD(1) And &HFD)

        ' Bit 1, cleared just above, is set when any station with a voice number has blnTeihuku,
        ' or any station with an SMS number has blnTeihukuSMS. blnBlackOutCall is not read here.
        For i = 1 To UBound(udtWL21HWNowCfg.strTelNumb) '各局の通報の規定
            If udtWL21HWNowCfg.strTelNumb(i) <> "" And udtWL21HWNowCfg.blnTeihuku(i) = True Then
                tmpEEPWD(1) = (tmpEEPWD(1) Or &H2)
            End If
            If udtWL21HWNowCfg.strTelNumbSMS(i) <> "" And udtWL21HWNowCfg.blnTeihukuSMS(i) = True Then
                tmpEEPWD(1) = (tmpEEPWD(1) Or &H2)
            End If
        Next i
        ' &H7B clears bits 2 and 7, so only the Select below decides them; bits 0, 1 and 3..6 are
        ' kept.
        tmpEEPWD(1) = (tmpEEPWD(1) And &H7B)
        '= 4消し方式
        tmpEEPWD(2) = (tmpEEPWD(2) And &HFE)    'bit8
        ' Case 0 sets bits 2 and 7. Case 1 sets bit 2 plus bit 0 of byte 2. Case 2 sets bit 2
        ' only. Any other value, such as 3, leaves bit 2 clear, which matches the decoding in
        ' EEPtoIntSet.
        Select Case udtWL21HWNowCfg.intJidouTyakusin
            Case 0
                tmpEEPWD(1) = (tmpEEPWD(1) Or &H84) 'bit1,3
            Case 1
                tmpEEPWD(1) = (tmpEEPWD(1) Or &H4) 'bit3
                tmpEEPWD(2) = (tmpEEPWD(2) Or &H1)  'bit8
            Case 2
                tmpEEPWD(1) = (tmpEEPWD(1) Or &H4) 'bit3
        End Select

        '= 8全局通報なし
        tmpEEPWD(1) = (tmpEEPWD(1) And &HF7)

        ' Bit 3 is set when any station with a voice number has blnZenkaijo; blnAllOffCall is not
        ' read here.
        For i = 1 To UBound(udtWL21HWNowCfg.strTelNumb) '自動消し
            If udtWL21HWNowCfg.strTelNumb(i) <> "" And udtWL21HWNowCfg.blnZenkaijo(i) = True Then
                tmpEEPWD(1) = (tmpEEPWD(1) Or &H8)
            End If
        Next i
        '= 10一局通報なしは無し
        tmpEEPWD(1) = (tmpEEPWD(1) And &HEF)

        'SMS通報先に警報の指定がある場合
        For i = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS)
            ' Bit 4 is set at the first station that has an SMS number and any SMS-related flag
            ' true, and the scan then stops. Stations without an SMS number are skipped.
            If udtWL21HWNowCfg.strTelNumbSMS(i) <> "" Then
                If udtWL21HWNowCfg.blnINSMS1(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                ElseIf udtWL21HWNowCfg.blnINSMS2(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                ElseIf udtWL21HWNowCfg.blnINSMS3(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                ElseIf udtWL21HWNowCfg.blnINSMS4(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                ElseIf udtWL21HWNowCfg.blnINSMS5(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                ElseIf udtWL21HWNowCfg.blnINSMS6(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                ElseIf udtWL21HWNowCfg.blnINSMS7(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                ElseIf udtWL21HWNowCfg.blnINSMS8(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                ElseIf udtWL21HWNowCfg.blnTeikiSMS(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                ElseIf udtWL21HWNowCfg.blnTeihukuSMS(i) = True Then
                    tmpEEPWD(1) = (tmpEEPWD(1) Or &H10)
                    Exit For
                End If
            End If

        Next i
        '= 20one call ON
        If udtWL21HWNowCfg.blnOneOffCall = True Then
            ' Bit 5 is copied directly from blnOneOffCall, just as EEPtoIntSet reads it.
            tmpEEPWD(1) = (tmpEEPWD(1) Or &H20)
        Else
            tmpEEPWD(1) = (tmpEEPWD(1) And &HDF)
        End If
        '= 40メール通報(無し？)
        tmpEEPWD(1) = (tmpEEPWD(1) And &HBF)

        ' Bit 6, cleared above, is set when any station with an SMS number has blnTeikiSMS.
        ' EEPtoIntSet reads this bit back as blnRegularMail.
        For i = 1 To UBound(udtWL21HWNowCfg.strTelNumbSMS) '各局の通報の規定
            If udtWL21HWNowCfg.strTelNumbSMS(i) <> "" And udtWL21HWNowCfg.blnTeikiSMS(i) = True Then
                '40メール通報(無し？)
                tmpEEPWD(1) = (tmpEEPWD(1) Or &H40)
            End If
        Next i


        ' Setten types 1..8 become bits 0..7 of byte 3, the reverse of the loop on byte 2 in
        ' EEPtoIntSet.
        tmpB = 0
        tmpB2 = 1
        For i = 1 To 8
            If udtWL21HWNowCfg.intSettenType(i) = 1 Then
                tmpB = tmpB Or tmpB2
            End If
            tmpB2 = tmpB2 << 1
        Next i
        tmpEEPWD(3) = tmpB
        ' Day 0 means unset and is written as two &HFF bytes. Any other day becomes two ASCII
        ' digits, so 25 gives &H32, &H35.
        If udtWL21HWNowCfg.intSiteibi = 0 Then
            tmpEEPWD(4) = &HFF
            tmpEEPWD(5) = &HFF
        Else
            tmpB = CType(udtWL21HWNowCfg.intSiteibi \ 10, Byte)
            tmpEEPWD(4) = tmpB Or &H30

            tmpB = CType(udtWL21HWNowCfg.intSiteibi Mod 10, Byte)
            tmpEEPWD(5) = tmpB Or &H30
        End If
        ' Time -1 means unset. Other values are split the same way, so 9 gives &H30, &H39.
        If udtWL21HWNowCfg.intSiteiji = -1 Then
            tmpEEPWD(6) = &HFF
            tmpEEPWD(7) = &HFF
        Else
            tmpB = CType(udtWL21HWNowCfg.intSiteiji \ 10, Byte)
            tmpEEPWD(6) = tmpB Or &H30

            tmpB = CType(udtWL21HWNowCfg.intSiteiji Mod 10, Byte)
            tmpEEPWD(7) = tmpB Or &H30
        End If

        '各警報チャタリング時間キーから
        For i = 0 To 7
            ' Each millisecond time is divided by 50 and stored high byte first at 8 + 2*i: 5000
            ' ms gives 100, written as &H00, &H64. Values up to G_MAX_NUD give at most 60000,
            ' which fits in two bytes.
            tmpI = udtWL21HWNowCfg.lngChatTime(i + 1) \ 50
            tmpEEPWD(8 + 2 * i) = CType(tmpI \ 256, Byte)
            tmpEEPWD(8 + 2 * i + 1) = CType(tmpI Mod 256, Byte)
        Next
        '停電チャタリング時間キーから
        tmpI = udtWL21HWNowCfg.lngPowerCutTime \ 50
        ' The power-failure time is stored the same way at bytes 24 and 25.
        tmpEEPWD(24) = CType(tmpI \ 256, Byte)
        tmpEEPWD(25) = CType(tmpI Mod 256, Byte)

        '警報１
        tmpB = 1
        ' Each mask byte is zeroed first, then station i sets bit i - 1. Bytes 26..35 hold the
        ' voice masks and bytes 36..45 the SMS ones.
        tmpEEPWD(26) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnIN1(i) = True Then
                tmpEEPWD(26) = tmpEEPWD(26) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報２
        tmpB = 1
        tmpEEPWD(27) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnIN2(i) = True Then
                tmpEEPWD(27) = tmpEEPWD(27) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報３
        tmpB = 1
        tmpEEPWD(28) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnIN3(i) = True Then
                tmpEEPWD(28) = tmpEEPWD(28) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報４
        tmpB = 1
        tmpEEPWD(29) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnIN4(i) = True Then
                tmpEEPWD(29) = tmpEEPWD(29) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報５
        tmpB = 1
        tmpEEPWD(30) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnIN5(i) = True Then
                tmpEEPWD(30) = tmpEEPWD(30) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報６
        tmpB = 1
        tmpEEPWD(31) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnIN6(i) = True Then
                tmpEEPWD(31) = tmpEEPWD(31) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報７
        tmpB = 1
        tmpEEPWD(32) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnIN7(i) = True Then
                tmpEEPWD(32) = tmpEEPWD(32) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報８
        tmpB = 1
        tmpEEPWD(33) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnIN8(i) = True Then
                tmpEEPWD(33) = tmpEEPWD(33) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i
        '全解除
        tmpB = 1
        tmpEEPWD(34) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnZenkaijo(i) = True Then
                tmpEEPWD(34) = tmpEEPWD(34) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i
        '停電復帰
        tmpB = 1
        tmpEEPWD(35) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnTeihuku(i) = True Then
                tmpEEPWD(35) = tmpEEPWD(35) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i


        '警報１
        tmpB = 1
        tmpEEPWD(36) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnINSMS1(i) = True Then
                tmpEEPWD(36) = tmpEEPWD(36) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報２
        tmpB = 1
        tmpEEPWD(37) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnINSMS2(i) = True Then
                tmpEEPWD(37) = tmpEEPWD(37) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報３
        tmpB = 1
        tmpEEPWD(38) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnINSMS3(i) = True Then
                tmpEEPWD(38) = tmpEEPWD(38) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報４
        tmpB = 1
        tmpEEPWD(39) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnINSMS4(i) = True Then
                tmpEEPWD(39) = tmpEEPWD(39) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報５
        tmpB = 1
        tmpEEPWD(40) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnINSMS5(i) = True Then
                tmpEEPWD(40) = tmpEEPWD(40) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報６
        tmpB = 1
        tmpEEPWD(41) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnINSMS6(i) = True Then
                tmpEEPWD(41) = tmpEEPWD(41) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報７
        tmpB = 1
        tmpEEPWD(42) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnINSMS7(i) = True Then
                tmpEEPWD(42) = tmpEEPWD(42) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i

        '警報８
        tmpB = 1
        tmpEEPWD(43) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnINSMS8(i) = True Then
                tmpEEPWD(43) = tmpEEPWD(43) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i
        '停電復帰
        tmpB = 1
        tmpEEPWD(44) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnTeihukuSMS(i) = True Then
                tmpEEPWD(44) = tmpEEPWD(44) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i
        '定期
        tmpB = 1
        tmpEEPWD(45) = 0
        For i = 1 To 6
            If udtWL21HWNowCfg.blnTeikiSMS(i) = True Then
                tmpEEPWD(45) = tmpEEPWD(45) Or tmpB
            End If
            tmpB = tmpB << 1
        Next i


        '認証番号
        For j = 0 To 5
            ' TeltoB packs each number into a fresh seven-byte tmpBB, which is copied to 46 + j*7.
            ' Voice numbers follow at 88 and SMS numbers at 130, ending at index 171.
            Dim tmpBB(6) As Byte
            TeltoB(tmpBB, udtWL21HWNowCfg.strAuthNumb(j + 1))
            For i = 0 To 6
                tmpEEPWD(46 + j * 7 + i) = tmpBB(i)
            Next
        Next j
        '電話番号
        For j = 0 To 5
            Dim tmpBB(6) As Byte
            TeltoB(tmpBB, udtWL21HWNowCfg.strTelNumb(j + 1))
            For i = 0 To 6
                tmpEEPWD(88 + j * 7 + i) = tmpBB(i)
            Next
        Next j
        '電話番号
        For j = 0 To 5
            Dim tmpBB(6) As Byte
            TeltoB(tmpBB, udtWL21HWNowCfg.strTelNumbSMS(j + 1))
            For i = 0 To 6
                tmpEEPWD(130 + j * 7 + i) = tmpBB(i)
            Next
        Next j
    End Sub

End Module
