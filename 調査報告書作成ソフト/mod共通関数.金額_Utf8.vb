' Converts amounts between digits, kanji numerals and 兆/億/万 grouped text, and converts between
' UTF-8 bytes and strings. The amount formatters split a value into 兆, 億, 万 and ones groups,
' dividing by each unit and carrying the remainder down. Fun_MoneyHyouji cuts the amount out from
' between 金 and 円, converts it (through Fun_金額漢字変換 for kanji output) and splices it back. The
' "価格A4万NO" and "価格A4カンマ" settings are fetched through Fun_設定値取得 whenever they are needed, not
' cached. The UTF-8 routines handle sequences of one to three bytes, and IsUtf8 samples only the
' head of a buffer.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Partial Module mod共通関数

	Public Const GCS_RESULTSTR As Integer = 2048
	Public Const INFINITE As Integer = 65535

	'*****************************************************************
	' 関数名       : Fun_KanSuuji
	' 機能説明     : 漢数字に変換
	' 返り値       : String 漢数字変換した文字列
	'
	' 引数         : 1.(I ) String strInput :変換する数字(半角、全角)
	'                2.(I ) Byte   bytType  :変換タイプ(0:壱,1:一,2:壱(漢数字も変換))
	'
	'*****************************************************************
	Public Function Fun_KanSuuji(ByRef strInput As String, ByRef bytType As Byte) As String

		Dim i As Integer '数字位置
		Dim strInputVal As String '数字1文字
		Dim StrRtn As String '戻り値

		StrRtn = ""
		' Type 2 also turns the kanji 一, 二 and 三 into 壱, 弐 and 参, so "1２一a" becomes "壱弐壱a"; only 1
		' to 3 have a formal form, and 4 to 9 are the same in every type.
		If bytType = 2 Then
			For i = 1 To Len(strInput)
				strInputVal = Mid(strInput, i, 1)
				If strInputVal = "0" Or strInputVal = "０" Then
					StrRtn = StrRtn & "〇"
				ElseIf strInputVal = "1" Or strInputVal = "１" Or strInputVal = "一" Then
					StrRtn = StrRtn & "壱"
				ElseIf strInputVal = "2" Or strInputVal = "２" Or strInputVal = "二" Then
					StrRtn = StrRtn & "弐"
				ElseIf strInputVal = "3" Or strInputVal = "３" Or strInputVal = "三" Then
					StrRtn = StrRtn & "参"
				ElseIf strInputVal = "4" Or strInputVal = "４" Then
					StrRtn = StrRtn & "四"
				ElseIf strInputVal = "5" Or strInputVal = "５" Then
					StrRtn = StrRtn & "五"
				ElseIf strInputVal = "6" Or strInputVal = "６" Then
					StrRtn = StrRtn & "六"
				ElseIf strInputVal = "7" Or strInputVal = "７" Then
					StrRtn = StrRtn & "七"
				ElseIf strInputVal = "8" Or strInputVal = "８" Then
					StrRtn = StrRtn & "八"
				ElseIf strInputVal = "9" Or strInputVal = "９" Then
					StrRtn = StrRtn & "九"
				Else
					' Any character that is not a digit is copied unchanged, so commas, signs and
					' letters stay where they were.
					StrRtn = StrRtn & Mid(strInput, i, 1)
				End If
			Next i
		Else
			'半角 and 全角
			For i = 1 To Len(strInput)
				strInputVal = Mid(strInput, i, 1)
				If strInputVal = "0" Or strInputVal = "０" Then
					StrRtn = StrRtn & "〇"
				ElseIf strInputVal = "1" Or strInputVal = "１" Then
					' In this branch only type 0 gives the formal form and any other value gives
					' the plain form, so "2024" with type 1 becomes "二〇二四".
					If bytType = 0 Then
						StrRtn = StrRtn & "壱"
					Else
						StrRtn = StrRtn & "一"
					End If
				ElseIf strInputVal = "2" Or strInputVal = "２" Then
					If bytType = 0 Then
						StrRtn = StrRtn & "弐"
					Else
						StrRtn = StrRtn & "二"
					End If
				ElseIf strInputVal = "3" Or strInputVal = "３" Then
					If bytType = 0 Then
						StrRtn = StrRtn & "参"
					Else
						StrRtn = StrRtn & "三"
					End If
				ElseIf strInputVal = "4" Or strInputVal = "４" Then
					StrRtn = StrRtn & "四"
				ElseIf strInputVal = "5" Or strInputVal = "５" Then
					StrRtn = StrRtn & "五"
				ElseIf strInputVal = "6" Or strInputVal = "６" Then
					StrRtn = StrRtn & "六"
				ElseIf strInputVal = "7" Or strInputVal = "７" Then
					StrRtn = StrRtn & "七"
				ElseIf strInputVal = "8" Or strInputVal = "８" Then
					StrRtn = StrRtn & "八"
				ElseIf strInputVal = "9" Or strInputVal = "９" Then
					StrRtn = StrRtn & "九"
				Else
					StrRtn = StrRtn & Mid(strInput, i, 1)
				End If
			Next i
		End If
		Fun_KanSuuji = StrRtn

	End Function

	'*****************************************************************
	' 関数名  : Fun_str漢字数値変換
	' 機能説明: 金額を漢数字に変換(億万を使用)
	' 引数　　: 1.(i) String prmStr数値 :漢数字変換する数値(全角、半角)
	' 返り値　: String 漢字数値
	' 機能説明: 1000001234567
	' 備考: 簡易版
	'       1,234,567.00 みたいな文字列はダメ
	'
	'*****************************************************************
	Public Function Fun_str漢字数値変換(ByVal prmstr数値 As String) As String

		Dim strRtn As String
		strRtn = prmstr数値

		Dim wkdbl数値 As Double '数値
		Dim wk数値 As Double ': 1の位 2～1000の位 数値
		Dim wk漢字数値 As String ': 変換後の漢字表記数値

		' Any exception is swallowed and strRtn still holds the input, so a failed conversion
		' returns the input unchanged.
		Try
			'STEP:1

			'-- 変数への代入
			wkdbl数値 = Fun_CDbl(prmstr数値)
			wk数値 = 0
			wk漢字数値 = ""

			'STEP:2
			'一兆を超える場合
			If wkdbl数値 > 999999999999.0# Then
				wk数値 = Int(wkdbl数値 / 1000000000000.0#)
				wk漢字数値 = StrConv(CStr(wk数値), VbStrConv.Wide) & "兆" 'ナンチャッテ
				wkdbl数値 = wkdbl数値 - (wk数値 * 1000000000000.0#)
			End If

			'一億を超える場合
			If wkdbl数値 > 99999999.0# Then
				wk数値 = Int(wkdbl数値 / 100000000.0#)
				wk漢字数値 = wk漢字数値 & StrConv(wk数値, VbStrConv.Wide) & "億"
				wkdbl数値 = wkdbl数値 - (wk数値 * 100000000.0#)
			End If

			'一万を超える場合
			If wkdbl数値 > 9999.0# Then
				wk数値 = Int(wkdbl数値 / 10000)
				wk漢字数値 = wk漢字数値 & StrConv(wk数値, VbStrConv.Wide) & "万"
				wkdbl数値 = wkdbl数値 Mod 10000
			End If

			'単位漢字の付加
			If wkdbl数値 > 0.0# Then
				wk数値 = wkdbl数値
				wk漢字数値 = wk漢字数値 & StrConv(wk数値, VbStrConv.Wide)
			End If

			'-- 取得した値で処理継続する場合
			If wk漢字数値 = "" And CDbl(prmstr数値) = 0 Then wk漢字数値 = "0"

			' Narrowing the whole result makes the digits half-width again and leaves the kanji
			' units as they are; an input equal to zero yields "0" by the line above.
			strRtn = StrConv(wk漢字数値, VbStrConv.Narrow)

		Catch ex As Exception
		End Try

		'*-- 戻り値 --*

		Fun_str漢字数値変換 = strRtn

	End Function

	'*****************************************************************
	' 関数名  : Utf8Decode
	' 機能説明: UTF-8 のデータを Unicode に変換する
	' 引数　　: 1.(i) Byte   bytUtf8 : UTF-8 データ
	'           2.(i) String strDefaultChar : 文字化けした場合の表示する文字
	' 返り値　: String Unicode 文字列
	' 備考　　: 文字化けした場合の表示文字に制御コードは使用できない
	'
	'*****************************************************************
	Public Function Utf8Decode(ByRef bytUtf8() As Byte, Optional ByRef strDefaultChar As String = "") As String

		Dim Ptr As Integer      ' 位置ポインタ
		Dim bytCode(1) As Byte
		Dim lngEndPtr As Integer ' 最終位置
		Dim strUnicode As String ' 結果格納用文字列
		Dim strPtr As Integer ' 文字列ポインタ
		Dim lngCharLen As Integer ' 文字化けした場合の表示文字数(可変)

		' An unassigned array makes UBound raise, which jumps to L_UserErr and returns Nothing.
		On Error GoTo L_UserErr
		lngEndPtr = UBound(bytUtf8)
		On Error GoTo 0

		lngCharLen = Len(strDefaultChar)
		If lngCharLen Then
			strUnicode = New String(ChrW(0), (lngEndPtr + 1) * lngCharLen)
		Else
			strUnicode = New String(ChrW(0), lngEndPtr + 1)
		End If

		strPtr = 1
		Do Until Ptr > lngEndPtr

			' strPtr is 1-based into the string and Ptr is 0-based into the array.
			If bytUtf8(Ptr) <= &H7FS Then ' 1バイトコード

				Mid(strUnicode, strPtr, 1) = ChrW(bytUtf8(Ptr))
				strPtr = strPtr + 1
				Ptr = Ptr + 1
			ElseIf bytUtf8(Ptr) >= &HC2S And bytUtf8(Ptr) <= &HDFS Then ' 2バイトコード

				' Lead bytes C2 to DF start two-byte sequences; C0 and C1 do not reach this
				' branch.
				If Ptr + 1 <= lngEndPtr Then
					If bytUtf8(Ptr + 1) >= &H80S And bytUtf8(Ptr + 1) <= &HBFS Then
						' Builds the UTF-16 little-endian code unit: e.g. C3 A9 gives low byte (3
						' And 3)*&H40 Or &H29 = E9 and high byte (C3 And 1C)\4 = 0, which is
						' U+00E9.
						bytCode(0) = ((bytUtf8(Ptr) And &H3S) * &H40S) Or (bytUtf8(Ptr + 1) And &H3FS)
						bytCode(1) = (bytUtf8(Ptr) And &H1CS) \ &H4S
						' Unicode.GetString reads bytCode as one little-endian UTF-16 code unit,
						' giving one character.
						Mid(strUnicode, strPtr, 1) = System.Text.Encoding.Unicode.GetString(bytCode)
						strPtr = strPtr + 1

						Ptr = Ptr + 2
					Else
						' On a bad continuation only the lead byte is consumed, so the next byte
						' is examined again as a possible lead; with no default character the bad
						' byte adds nothing.
						If lngCharLen Then
							Mid(strUnicode, strPtr, lngCharLen) = strDefaultChar
							strPtr = strPtr + lngCharLen
						End If
						Ptr = Ptr + 1
					End If
				Else
					If lngCharLen Then
						Mid(strUnicode, strPtr, lngCharLen) = strDefaultChar
						strPtr = strPtr + lngCharLen
					End If
					Ptr = Ptr + 1
				End If

			ElseIf bytUtf8(Ptr) >= &HE0S And bytUtf8(Ptr) <= &HEFS Then ' 3バイトコード

				' Lead bytes E0 to EF start three-byte sequences; leads from F0 up and stray
				' continuation bytes fall to the final Else and are replaced byte by byte.
				If Ptr + 2 <= lngEndPtr Then
					If bytUtf8(Ptr + 1) >= &H80S And bytUtf8(Ptr + 1) <= &HBFS And _
						  bytUtf8(Ptr + 2) >= &H80S And bytUtf8(Ptr + 2) <= &HBFS Then

						' Example E3 81 82: low byte (1 And 3)*&H40 Or 2 = 42, high byte (3 *
						' &H10) Or ((81 And 3C)\4) = 30, which is U+3042.
						bytCode(0) = ((bytUtf8(Ptr + 1) And &H3S) * &H40S) Or (bytUtf8(Ptr + 2) And &H3FS)
						bytCode(1) = ((bytUtf8(Ptr) And &HFS) * &H10S) Or ((bytUtf8(Ptr + 1) And &H3CS) \ &H4S)
						Mid(strUnicode, strPtr, 1) = System.Text.Encoding.Unicode.GetString(bytCode)
						strPtr = strPtr + 1

						Ptr = Ptr + 3
					Else
						If lngCharLen Then
							Mid(strUnicode, strPtr, lngCharLen) = strDefaultChar
							strPtr = strPtr + lngCharLen
						End If
						Ptr = Ptr + 1
					End If
				Else
					If lngCharLen Then
						Mid(strUnicode, strPtr, lngCharLen) = strDefaultChar
						strPtr = strPtr + lngCharLen
					End If
					Ptr = Ptr + 1
				End If
			Else
				If lngCharLen Then
					Mid(strUnicode, strPtr, lngCharLen) = strDefaultChar
					strPtr = strPtr + lngCharLen
				End If
				Ptr = Ptr + 1
			End If
		Loop

		' strPtr - 1 is the count of characters written, so the unused zero padding is dropped.
		Utf8Decode = Left(strUnicode, strPtr - 1)
		Exit Function

L_UserErr:

	End Function

	'*****************************************************************
	' 関数名  : Utf8Encode
	' 機能説明: Unicode を UTF-8 に変換する
	' 引数　　: 1.(i) String strUnicode : Unicode 文字列
	'           2.(o) Byte()  bytUtf8   : UTF-8 に変換されたデータ
	' 返り値　: Integer UTF-8 データの長さ
	'
	'*****************************************************************
	Public Function Utf8Encode(ByRef strUnicode As String, ByRef bytUtf8() As Byte) As Integer

		Dim StrLen As Integer   ' 文字列長
		Dim StrPtr As Integer   ' 文字列位置
		Dim bytPtr As Integer   ' byte 配列の位置

		Dim AscCode As Integer  ' AscW() で得た値

		' An empty string returns 0 and leaves bytUtf8 untouched.
		StrLen = Len(strUnicode)
		If StrLen = 0 Then
			Exit Function
		Else
			ReDim bytUtf8(StrLen * 3 - 1)
		End If

		For StrPtr = 1 To StrLen
			' The mask keeps the code within 0 to 65535 for the range tests below.
			AscCode = AscW(Mid(strUnicode, StrPtr, 1)) And 65535 'mod
			If AscCode <= &H7FS Then ' 1バイトコード
				bytUtf8(bytPtr) = Fun_CByte(AscCode)
				bytPtr = bytPtr + 1
			ElseIf AscCode >= &H80S And AscCode <= &H7FFS Then  ' 2バイトコード
				' Example U+00E9: E9\40 = 3 Or C0 gives C3, and E9 And 3F = 29 Or 80 gives A9.
				bytUtf8(bytPtr) = Fun_CByte(CStr(CInt(AscCode \ &H40S) Or &HC0S))
				bytUtf8(bytPtr + 1) = Fun_CByte(CStr(CInt(AscCode And &H3FS) Or &H80S))
				bytPtr = bytPtr + 2
			ElseIf AscCode >= &H800S And AscCode <= &HFFFF Then    ' 3バイトコード
				' Example U+3042: 3042\1000 = 3 Or E0 gives E3, (3042 And FC0)\40 = 1 Or 80 gives
				' 81, and 42 And 3F = 2 Or 80 gives 82.
				bytUtf8(bytPtr) = Fun_CByte(CStr(CInt(AscCode \ &H1000S) Or &HE0S))
				bytUtf8(bytPtr + 1) = Fun_CByte(CStr(CInt((AscCode And &HFC0S) \ &H40S) Or &H80S))
				bytUtf8(bytPtr + 2) = Fun_CByte(CStr(CInt(AscCode And &H3FS) Or &H80S))
				bytPtr = bytPtr + 3
			End If
		Next

		' The return value equals the length of the trimmed array.
		If bytPtr Then
			ReDim Preserve bytUtf8(bytPtr - 1)
			Utf8Encode = bytPtr
		End If

	End Function

	'*****************************************************************
	' 関数名  : IsUtf8
	' 機能説明: UTF-8 かどうかを判断する
	' 引数　　: 1.(i) Byte    bytArray    : 判断する配列
	'           2.(i) Integer lngReadSize : 読み込むデータの長さ
	' 返り値　: Boolean True のとき UTF-8 です
	'
	'*****************************************************************
	Public Function IsUtf8(ByRef bytArray() As Byte, Optional ByVal lngReadSize As Integer = 2048) As Boolean
		Dim CheckLoop As Integer
		Dim EndPtr As Integer
		Dim MapCount As Integer
		Dim i As Integer
		Dim Ptr As Integer

		' A read size of zero returns False without touching the array.
		If lngReadSize = 0 Then
			Exit Function
		Else
			'nullが引き渡された場合False
			On Error GoTo L_ERR
			' An unassigned array makes UBound raise and jumps to L_ERR, returning False.
			EndPtr = UBound(bytArray) + 1
			On Error GoTo 0
		End If

		' 調査する場所の終端が、読み込むサイズより小さい場合
		If lngReadSize > EndPtr Then
			' The scan is clamped so it never reads past the array.
			lngReadSize = EndPtr
		End If

		' 1バイト UTF-8 をスキップ
		Do While Ptr < lngReadSize
			' ASCII bytes are skipped; a byte from 80 to BF met as a lead ends the test at once
			' with False; bytes above FD are skipped one at a time.
			If bytArray(Ptr) <= &H7FS Then
				' 1バイト文字コードの場合
				Ptr = Ptr + 1
			ElseIf bytArray(Ptr) < &HC0S Then
				' 検査範囲である  0xC0-0xFD 以外の場合
				' この場合、そこで検査終了
				Exit Function
			ElseIf bytArray(Ptr) >= &HC0S And bytArray(Ptr) <= &HFDS Then
				' 2バイト文字コードの場合

				' マルチバイトのバイト数を取得
				If (bytArray(Ptr) And &HFCS) = &HFCS Then
					' The prefix masks are tested from the widest down, so FC matches 5
					' continuation bytes before the narrower masks can match it.
					MapCount = 5
				ElseIf (bytArray(Ptr) And &HF8S) = &HF8S Then
					MapCount = 4
				ElseIf (bytArray(Ptr) And &HF0S) = &HF0S Then
					MapCount = 3
				ElseIf (bytArray(Ptr) And &HE0S) = &HE0S Then
					MapCount = 2
				ElseIf (bytArray(Ptr) And &HC0S) = &HC0S Then
					MapCount = 1
				End If

				' A sequence that would reach the read limit is not checked; the scan stops and
				' only sequences already counted decide the result.
				If Ptr + MapCount >= lngReadSize Then
					Exit Do
				Else
					' Every continuation byte must lie in 80 to BF, or the function returns False.
					For i = Ptr + 1 To Ptr + MapCount
						If bytArray(i) >= &H80S And bytArray(i) <= &HBFS Then
							' 範囲内である
						Else
							' 範囲外である。終了
							Exit Function
						End If
					Next i
					' Stops after two valid multibyte sequences; e.g. 61 E3 81 82 E3 81 84 skips
					' 61, counts two sequences and returns True.
					CheckLoop = CheckLoop + 1
					Ptr = Ptr + MapCount + 1
					' 複数回検査したらそこで終了
					If CheckLoop >= 2 Then
						Exit Do
					End If
				End If
			Else
				' 検査範囲外の場合
				Ptr = Ptr + 1
			End If
		Loop

		' True only when at least two valid multibyte sequences came before the limit, so pure
		' ASCII input returns False.
		If CheckLoop > 1 Then
			IsUtf8 = True
		End If
		Exit Function
L_ERR:

	End Function
	'現在のフィールドではスペースのみ判定
	Private Function FIsSpace(ByRef wh As String) As Object
		Dim ch As Integer

		' Only the first character is read; an empty string makes AscW raise.
		ch = AscW(wh)
		' The ASCII space (32), the ideographic space (12288) and the spaces U+2002, U+2003 and
		' U+2005 return their own code, and anything else returns 0.
		If ch = 32 Or ch = 12288 Or ch = &H2005 Or ch = &H2002 Or ch = &H2003 Then
			FIsSpace = ch
			Exit Function
		End If

		FIsSpace = 0

	End Function

	'*****************************************************************
	' 関数名  : Fun_金額数字変換
	' 機能説明: 金額を数値(文字列)に変換
	' 引数　　: 円を除く金額(文字)
	' 返り値　: 金額(数値)
	' 備考　  : 半角に変換します
	'
	'*****************************************************************
	Public Function Fun_金額数字変換(ByVal str金額 As String) As String

		Dim dbl金額 As Double
		Dim strSuuti As String  '--- ［数値］
		Dim strDisp As String   '--- ［表示］


		' Narrowing turns full-width digits into half-width ones so the IsNumeric test below
		' accepts them.
		strDisp = StrConv(str金額, VbStrConv.Narrow)

		'数値(文字列)に変換
		Fun_金額数字変換 = "0"

		Dim stremp As String
		stremp = strDisp

		Dim intLoopcnt As Integer
		dbl金額 = 0#
		strSuuti = ""

		' Digits build up in strSuuti; 億 and 万 append eight or four zeros and add the group, and
		' any character IsNumeric rejects, such as a comma or 円, is skipped. "1億2500万300" gives
		' 100000000 + 25000000 + 300 = "125,000,300".
		For intLoopcnt = 1 To Len(stremp)
			If Mid(stremp, intLoopcnt, 1) = "億" Then
				strSuuti = strSuuti & "00000000"
				dbl金額 = dbl金額 + Double.Parse(strSuuti)
				strSuuti = ""
			ElseIf Mid(stremp, intLoopcnt, 1) = "万" Then
				strSuuti = strSuuti & "0000"
				dbl金額 = dbl金額 + Double.Parse(strSuuti)
				strSuuti = ""
			ElseIf IsNumeric(Mid(stremp, intLoopcnt, 1)) Then
				strSuuti = strSuuti & Mid(stremp, intLoopcnt, 1)
			End If
		Next intLoopcnt

		' A string that ends on a unit has nothing left to add; trailing digits form the ones
		' group.
		If strSuuti = "" Then
			strSuuti = "0"
		Else
			dbl金額 = dbl金額 + Double.Parse(strSuuti)
		End If

		' The result carries thousands separators, so it is display text rather than a plain
		' number.
		strDisp = StrConv(VB6.Format(dbl金額, "#,##0"), VbStrConv.Narrow)

		Fun_金額数字変換 = strDisp

	End Function
	'********************************************************************************
	' 機能      :金額を漢字表記に変換を行う関数を定義
	'
	' 返り値    :金額の漢字表記
	'
	' 機能説明  :金額を漢字表記に変換を行う関数を定義
	'
	' 引数      :dbl金額   >金額（Double型）
	'          flg初期値   >設定値を読み込まない場合True（Boolean型）
	'            int種別   >設定値の種別（1:通常、2:表示の時のみ）
	'
	' 機能      :金額を漢字表記に変換を行う
	'
	' 返り値    :String 金額の漢字表記
	'********************************************************************************
	Public Function Fun_金額漢字変換(ByVal dbl金額 As Double, Optional ByVal flg初期値 As Boolean = False, Optional ByVal int種別 As Integer = 1) As String
		Dim lng桁 As Integer
		Dim str金額 As String = ""
		Dim strWork As String = ""

		Dim 価格A4万No設定値 As Boolean = False

		Dim 価格A4カンマ設定値 As Boolean = False

		Dim str項目 As String

		' Settings are read only when flg初期値 is False; 種別 1 reads the plain keys and 2 the "(表示)"
		' keys, any other value leaves both flags False, and any nonzero setting becomes True.
		If flg初期値 = False Then
			'価格A4万No設定値・価格A4カンマ設定値
			Select Case int種別
				Case 1
					'価格A4万No設定値・価格A4カンマ設定値（非表示）
					strWork = ""
					str項目 = "価格A4万NO"
					Call Fun_設定値取得(str項目, strWork)
					価格A4万No設定値 = (Fun_CInt(strWork))

					strWork = ""
					str項目 = "価格A4カンマ"
					Call Fun_設定値取得(str項目, strWork)
					価格A4カンマ設定値 = (Fun_CInt(strWork))

				Case 2
					'価格A4万No設定値・価格A4カンマ設定値（表示の時のみ）
					strWork = ""
					str項目 = "価格A4万NO(表示)"
					Call Fun_設定値取得(str項目, strWork)
					価格A4万No設定値 = (Fun_CInt(strWork))

					strWork = ""
					str項目 = "価格A4カンマ(表示)"
					Call Fun_設定値取得(str項目, strWork)
					価格A4カンマ設定値 = (Fun_CInt(strWork))

			End Select
		End If

		' Zero returns "金０円" whatever the settings are.
		If dbl金額 = 0 Then
			Fun_金額漢字変換 = "金０円"
			Exit Function
		End If

		'**********************************
		strWork = ""
		' With 万NO set, no units are used: カンマ True gives CStr digits and False gives "#,###"
		' grouping, both widened.
		If 価格A4万No設定値 Then
			If 価格A4カンマ設定値 Then
				strWork = StrConv(CStr(dbl金額), VbStrConv.Wide)
			Else
				strWork = StrConv(VB6.Format(dbl金額, "#,###"), VbStrConv.Wide)

			End If
			Fun_金額漢字変換 = "金" & strWork & "円"
			Exit Function
		End If
		'**********************************

		'1兆より大きい時
		If dbl金額 > 999999999999# Then
			' Example 123456789 with both flags False: no 兆; 億 gives "１億" and leaves 23456789; 万
			' gives "２，３４５万" and leaves 6789; the ones group gives "６，７８９", so the result is
			' "金１億２，３４５万６，７８９円".
			lng桁 = Int(dbl金額 / 1000000000000#)
			If 価格A4カンマ設定値 Then
				strWork = StrConv(lng桁, VbStrConv.Wide) & "兆"
			Else
				strWork = StrConv(VB6.Format(lng桁, "#,###"), VbStrConv.Wide) & "兆"
			End If
			dbl金額 = dbl金額 - (lng桁 * 1000000000000#)
		End If

		'1億より大きい時
		If dbl金額 > 99999999# Then
			lng桁 = Int(dbl金額 / 100000000#)
			If 価格A4カンマ設定値 Then
				strWork = strWork & StrConv(lng桁, VbStrConv.Wide) & "億"
			Else
				strWork = strWork & StrConv(VB6.Format(lng桁, "#,###"), VbStrConv.Wide) & "億"
			End If
			dbl金額 = dbl金額 - (lng桁 * 100000000#)
		End If
		'1万より大きい時
		If dbl金額 > 9999 Then
			' CLng rounds once, so the 万 group and the ones group both come from the rounded amount.
			lng桁 = CLng(dbl金額) \ 10000
			If 価格A4カンマ設定値 Then
				strWork = strWork & StrConv(lng桁, VbStrConv.Wide) & "万"
			Else
				strWork = strWork & StrConv(VB6.Format(lng桁, "#,###"), VbStrConv.Wide) & "万"
			End If
			' The remainder comes from the rounded amount, so the ones group holds only whole
			' units.
			dbl金額 = CLng(dbl金額) Mod 10000
		End If

		If dbl金額 > 0 Then
			' CInt rounds any fraction left in an amount under one 万.
			lng桁 = CInt(dbl金額)
			If 価格A4カンマ設定値 Then
				strWork = strWork & StrConv(lng桁, VbStrConv.Wide)
			Else
				strWork = strWork & StrConv(VB6.Format(lng桁, "#,###"), VbStrConv.Wide)
			End If
		End If

		Fun_金額漢字変換 = "金" & strWork & "円"

	End Function
	'*****************************************************************
	' 関数名  : Fun_MoneyHyouji
	' 機能説明: 貸付金額の表示変換関数
	' 引数　　: String - 貸付金額
	' 　　　　: Byte - 変換タイプ(0の場合 漢字、1の場合 "," 表示)
	' 返り値　: 変換後の表示文字列を返す。
	'*****************************************************************
	Public Function Fun_MoneyHyouji(ByVal motoStr As String, ByVal ChgType As Byte) As String
		Dim str金額 As String

		Dim int価格A4万NO設定値 As Integer
		Dim int価格A4カンマ設定値 As Integer

		Dim intSt As Integer
		Dim intEd As Integer
		Dim strW As String
		Dim strV As String
		Dim strKinZen As String
		Dim strKinAto As String
		Dim dblKin As Double
		Dim str項目 As String

		str金額 = motoStr
		strW = ""
		strKinZen = ""
		strKinAto = ""
		strV = ""

		'価格A4万No設定値・価格A4カンマ設定値
		str項目 = "価格A4万NO"
		' Both settings are read on every call, whatever ChgType is.
		Call Fun_設定値取得(str項目, strV)
		int価格A4万NO設定値 = (Fun_CInt(strV))

		strV = ""
		str項目 = "価格A4カンマ"
		Call Fun_設定値取得(str項目, strV)
		int価格A4カンマ設定値 = (Fun_CInt(strV))

		'金額の有無を確認する
		If InStr(1, str金額, "金", CompareMethod.Binary) > 0 And InStr(1, str金額, "円", CompareMethod.Binary) > 0 Then
			If InStr(1, str金額, "金", CompareMethod.Binary) < InStr(1, str金額, "円", CompareMethod.Binary) Then
				'文字列中の金額文字列部分を抽出する。前文字列と追加文字列は保持
				intSt = InStr(1, str金額, "金", CompareMethod.Binary)
				intEd = InStr(1, str金額, "円", CompareMethod.Binary)
				' strKinZen keeps the text up to and including 金 and strKinAto keeps it from 円 on,
				' so "残高金1,000円也" splits into "残高金", "1,000" and "円也".
				strKinZen = Left(str金額, intSt)
				strKinAto = Right(str金額, Len(str金額) - intEd + 1)

				str金額 = Mid(str金額, intSt + 1, intEd - intSt - 1)
				'ローマ数字を数値へ変換
				strW = RomaNumAll(str金額, False)
				'数値変換可能判定
				If CStr(Val(strW)) = strW Then
					'intChgType = 0 の場合は漢数字に変換して表示される
					If ChgType = 0 Then
						' The kanji path always reads the plain settings (種別 1); its 金 and 円 are
						' stripped on the next line because the spliced text already holds them.
						strW = Fun_金額漢字変換(Val(strW))
						'前後の「金」「円」は保持済みのため除く
						strW = Mid(strW, 2, Len(strW) - 2)
					ElseIf int価格A4万NO設定値 = 1 And int価格A4カンマ設定値 = 0 Then
						' With 万NO on and カンマ off, the amount gets "###,###" grouping directly.
						strW = VB6.Format(strW, "###,###")
					Else
						' 価格A4以外('###,###'形式に変換して出力する)
						strW = Fun_DispChangeMoney(strW)
					End If
				Else
					' ローマ数字の小数点数や、切り捨ての場合を考慮
					dblKin = CDbl(Fun_RomaSuji(str金額))
					' This branch runs when the RomaNumAll result does not survive a Val round
					' trip, such as text with commas or decimals; a value CDbl cannot read raises
					' from here, with no handler.
					If ChgType = 0 Then
						strV = CStr(dblKin)
						strW = KanjiAd(strV, 0)
					ElseIf int価格A4カンマ設定値 = 1 And int価格A4万NO設定値 = 1 Then
						' 例的に起票 000212・・･とか考慮(2018-12-07)
						strW = dblKin
					ElseIf int価格A4万NO設定値 = 1 And int価格A4カンマ設定値 = 0 Then
						strW = VB6.Format(dblKin, "###,###")
					Else
						' 価格A4以外('###,###'形式に変換して出力する)
						strW = Fun_DispChangeMoney(CStr(dblKin))
					End If
				End If
			End If
		End If


		' An empty strW means no conversion took place, so the input is returned as given.
		If strW <> "" Then
			Fun_MoneyHyouji = strKinZen & strW & strKinAto
		Else
			Fun_MoneyHyouji = motoStr
			Exit Function
		End If

	End Function

End Module
