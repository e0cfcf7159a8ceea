' Formats numeric text for display in reports: area and length values get thousands separators,
' money amounts are split into four-digit groups with 兆/億/万 units, and text is measured or cut by
' display width, counting full-width characters as two columns. Fun_DispChangeMoney reads two
' stored settings on every call, and these decide whether units and zero-padded groups appear and
' whether four-digit groups get a comma. NextThree reads and then clears the shared flag G_retRet,
' so a value of 99 set before the call affects only that one call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module mod共通関数
	'UPGRADE_NOTE: DefInt A-Z ステートメントは Visual Basic .NET ではサポートされていません。'ms-help://MS.VSCC.2003/commoner/redir/redirect.htm?keyword="92AFE7DF-E26C-40AB-A32D-AA294E886CFC"' をクリックしてください。
	
	
	Public Function Fun_AddKanma(ByRef inString As String) As String
		' Groups the digits of an area or length value that ends in, or has in the middle, one of
		' the units ㎡, 米, 平方メートル or 平方ﾒｰﾄﾙ. Text that is not numeric once the unit is removed
		' comes back unchanged.
		Dim intI As Short
		Dim strKeta As String
		Fun_AddKanma = "" 'メソッドの名前に値を代入して、値を返します。
		' inString is ByRef, so the caller's variable also receives the converted text.
		inString = StrConv(RomaNumAll(inString, False), VbStrConv.Narrow) '半角にする
		
		' Decimal case: the unit must be the last characters, and the value is always shown with
		' two decimals. If none of the three unit checks below matches, the result stays the empty
		' string set above.
		If InStr(inString, "・") > 0 Or InStr(inString, ".") > 0 Then
			If InStr(inString, "・") > 0 Then
				' Only the first ・ becomes a decimal point, so text with two of them fails
				' IsNumeric and is returned as is.
				inString = VB.Left(inString, InStr(inString, "・") - 1) & "." & Mid(inString, InStr(inString, "・") + 1)
			End If
			' ㎡ is checked before the metre forms and 米, so text holding both is handled as ㎡.
			' Example: "12345.6㎡" gives "12,345.60㎡".
			If InStr(inString, "㎡") > 0 Then
				strKeta = Left(inString, Len(inString) - 1)
				If IsNumeric(strKeta) = True Then
					strKeta = VB6.Format(strKeta, "###,###,###,##0.00")
					Fun_AddKanma = strKeta & "㎡"
				Else
					Fun_AddKanma = inString
				End If
			ElseIf InStr(inString, "平方メートル") > 0 Or InStr(inString, "平方ﾒｰﾄﾙ") > 0 Then 
				' Both spellings of the metre unit are six characters long, so dropping six
				' characters removes either one.
				strKeta = Left(inString, Len(inString) - 6)
				If IsNumeric(strKeta) = True Then
					strKeta = VB6.Format(strKeta, "###,###,###,##0.00")
					Fun_AddKanma = strKeta & "平方メートル"
				Else
					Fun_AddKanma = inString
				End If
			ElseIf InStr(inString, "米") > 0 Then 
				' The check finds 米 anywhere, but the code assumes it is the last character. Any
				' other trailing character stays in strKeta and makes the text non-numeric.
				strKeta = Left(inString, Len(inString) - 1)
				If IsNumeric(strKeta) = True Then
					strKeta = VB6.Format(strKeta, "###,###,###,##0.00")
					Fun_AddKanma = strKeta & "米"
				Else
					Fun_AddKanma = inString
				End If
			End If
		Else
			' Integer case. A unit at the end gives a plain grouped integer. A unit in the middle
			' is read as the decimal point, as in "12㎡50" meaning 12.50 ㎡.
			If InStr(inString, "㎡") > 0 Then
				If Right(inString, 1) = "㎡" Then
					strKeta = Left(inString, Len(inString) - 1)
					If IsNumeric(strKeta) = True Then
						strKeta = VB6.Format(strKeta, "###,###,###,##0")
						Fun_AddKanma = strKeta & "㎡"
					Else
						Fun_AddKanma = inString
					End If
				Else
					' Example: "12345㎡67" becomes "12345.67", is formatted to "12,345.67", and the
					' next line puts ㎡ back in place of the point, giving "12,345㎡67".
					strKeta = Left(inString, InStr(inString, "㎡") - 1) & "." & Mid(inString, InStr(inString, "㎡") + 1)
					If IsNumeric(strKeta) = True Then
						' The "##" pattern keeps at most two fraction digits, so "1234㎡567" rounds
						' to "1,234㎡57".
						strKeta = VB6.Format(strKeta, "###,###,###,##0.##")
						strKeta = Left(strKeta, InStr(strKeta, ".") - 1) & "㎡" & Mid(strKeta, InStr(strKeta, ".") + 1)
						Fun_AddKanma = strKeta
					Else
						Fun_AddKanma = inString
					End If
				End If
			ElseIf InStr(inString, "米") > 0 Then 
				If Right(inString, 1) = "米" Then
					strKeta = Left(inString, Len(inString) - 1)
					If IsNumeric(strKeta) = True Then
						strKeta = VB6.Format(strKeta, "###,###,###,##0")
						Fun_AddKanma = strKeta & "米"
					Else
						Fun_AddKanma = inString
					End If
				Else
					strKeta = Left(inString, InStr(inString, "米") - 1) & "." & Mid(inString, InStr(inString, "米") + 1)
					If IsNumeric(strKeta) = True Then
						strKeta = VB6.Format(strKeta, "###,###,###,##0.##")
						strKeta = Left(strKeta, InStr(strKeta, ".") - 1) & "米" & Mid(strKeta, InStr(strKeta, ".") + 1)
						Fun_AddKanma = strKeta
					Else
						Fun_AddKanma = inString
					End If
				End If
			ElseIf InStr(inString, "平方メートル") > 0 Then 
				If Right(inString, 6) = "平方メートル" Then
					strKeta = Left(inString, Len(inString) - 6)
					If IsNumeric(strKeta) = True Then
						strKeta = VB6.Format(strKeta, "###,###,###,##0")
						Fun_AddKanma = strKeta & "平方メートル"
					Else
						Fun_AddKanma = inString
					End If
				Else
					strKeta = Left(inString, InStr(inString, "平方メートル") - 1) & "." & Mid(inString, InStr(inString, "平方メートル") + 6)
					If IsNumeric(strKeta) = True Then
						strKeta = VB6.Format(strKeta, "###,###,###,##0.##")
						strKeta = Left(strKeta, InStr(strKeta, ".") - 1) & "平方メートル" & Mid(strKeta, InStr(strKeta, ".") + 1)
						Fun_AddKanma = strKeta
					Else
						Fun_AddKanma = inString
					End If
				End If
			ElseIf InStr(inString, "平方ﾒｰﾄﾙ") > 0 Then 
				If Right(inString, 6) = "平方ﾒｰﾄﾙ" Then
					strKeta = Left(inString, Len(inString) - 6)
					If IsNumeric(strKeta) = True Then
						strKeta = VB6.Format(strKeta, "###,###,###,##0")
						Fun_AddKanma = strKeta & "平方ﾒｰﾄﾙ"
					Else
						Fun_AddKanma = inString
					End If
				Else
					strKeta = Left(inString, InStr(inString, "平方ﾒｰﾄﾙ") - 1) & "." & Mid(inString, InStr(inString, "平方ﾒｰﾄﾙ") + 6)
					If IsNumeric(strKeta) = True Then
						strKeta = VB6.Format(strKeta, "###,###,###,##0.##")
						' In the middle-unit form, the half-width spelling is written back as
						' 平方メートル. The suffix form above keeps the input spelling.
						strKeta = Left(strKeta, InStr(strKeta, ".") - 1) & "平方メートル" & Mid(strKeta, InStr(strKeta, ".") + 1)
						Fun_AddKanma = strKeta
					Else
						Fun_AddKanma = inString
					End If
				End If
			End If
		End If
	End Function
	
	''' <summary>
	''' Turns a digit string into a money display split into four-digit groups from the right.
	''' Non-numeric input gives the empty string.
	''' </summary>
	Function Fun_DispChangeMoney(ByVal 変換数値 As String) As String
		Dim iカンマ As Integer
		Dim i万NO As Integer
		Dim strTemp As String
		Dim strOC As String '億以上
		Dim str億 As String
		Dim str万 As String
		Dim str1の位 As String
		Dim strSQL As String ''NO0712
		Dim str設定値 As String  ''NO0712
		str設定値 = ""

        'NO0929 ADD STR
        strSQL = "価格A4万NO"
        ' Setting 価格A4万NO: when it is 1, no 兆/億/万 units are added and all-zero groups are kept as
        ' "0000". Any other value adds units and drops empty groups. Setting 価格A4カンマ: when it is
        ' 0, a four-digit group gets a comma after its first digit.
        Call Fun_設定値取得(strSQL, str設定値)
        i万NO = Fun_CInt(str設定値)
        'NO0872 ADD END

        'NO0929 ADD STR
        str設定値 = ""
        strSQL = "価格A4カンマ"
        Call Fun_設定値取得(strSQL, str設定値)
        ''NO0917 ADD STR
        iカンマ = Fun_CInt(str設定値)
        'NO0872 ADD END

        strTemp = ""
		変換数値 = Trim(変換数値) ''NO0715

        ''NO0539 START
        If IsNumeric(変換数値) = False Then ''NO0715
            strTemp = ""
        Else
        ''NO0539 END

        strOC = ""
        str億 = ""
        str万 = ""
        str1の位 = ""
        ''NO0668 ADD START
        ''一兆以上の時
        If Val(変換数値) >= 1000000000000# Then
            ' Length is checked as well as Val, so input like an exponent form that is numeric but
            ' shorter than 13 characters leaves strTemp empty.
            If Len(変換数値) >= 13 Then
                ' Everything left of the last 12 digits is the 兆 part. The remaining 12 digits are
                ' then cut into 億, 万 and units groups of four.
                strOC = VB.Left(変換数値, Len(変換数値) - 12)

                'NO0929 ADD STR
                If i万NO = 1 Then
                    strOC = VB6.Format(strOC, "####")
                Else
                    strOC = VB6.Format(strOC, "####") & "兆"
                End If
                'NO0872 ADD END

                変換数値 = VB.Right(変換数値, 12)

                str億 = VB.Left(変換数値, 4)
                If str億 = "0000" Then
                    If i万NO = 1 Then
                        str億 = "0000"
                    Else
                        str億 = ""
                    End If
                Else
                    ' Val removes leading zeros, so "0045" shows as "45億" when units are on.
                    str億 = Val(str億)

                    If i万NO = 1 Then
                        str億 = VB6.Format(str億, "####")
                    Else
                        str億 = VB6.Format(str億, "####") & "億"
                    End If
                End If

                変換数値 = VB.Right(変換数値, 8)
                str万 = VB.Left(変換数値, 4)
                If str万 = "0000" Then
                    If i万NO = 1 Then
                        str万 = "0000"
                    Else
                        str万 = ""
                    End If
                Else
                    str万 = Val(str万)

                    If i万NO = 1 Then
                        str万 = VB6.Format(str万, "####")
                    Else
                        str万 = VB6.Format(str万, "####") & "万"
                    End If
                End If

                変換数値 = VB.Right(変換数値, 4)
                If 変換数値 = "0000" Then
                    If i万NO = 1 Then
                        str1の位 = "0000"
                    Else
                        str1の位 = ""
                    End If
                Else
                    ' Formatting with "####" drops leading zeros, so a length of 4 means the group
                    ' has no leading zero and can take the comma. Shorter groups are zero-padded
                    ' again when 価格A4万NO is 1, and otherwise shown without the zeros.
                    If Len(VB6.Format(変換数値, "####")) = 4 Then
                        変換数値 = Val(変換数値)
                        If Len(変換数値) = 4 And iカンマ = 0 Then ''NO0915 ADD ''NO0913
                            変換数値 = VB.Left(変換数値, 1) & "," & Mid(変換数値, 2)
                        End If
                    Else
                        If i万NO = 1 Then
                            変換数値 = New String("0", 4 - Len(変換数値)) & 変換数値
                        Else
                            変換数値 = Val(変換数値)
                        End If
                    End If
                    str1の位 = 変換数値
                End If

                ' Example with units on and iカンマ = 0: "1234567890123" gives "1兆2345億6789万123". In
                ' this branch only the last group gets a comma.
                strTemp = strOC & str億 & str万 & str1の位
            End If

        ''一億以上の時
        ElseIf Val(変換数値) >= 100000000 Then
            ' One digit string of nine or more characters, from 1 億 up to just under 1 兆. Here the
            ' 億 group, the 万 group and the units group can each take a comma.
            If Len(変換数値) >= 9 Then
                'NO0872 B-STR ''NO0711
                str億 = VB.Left(変換数値, Len(変換数値) - 8)

                str億 = VB6.Format(str億, "####")

                ' Example with units on and iカンマ = 0: a 億 part of "1234" becomes "1,234億", while
                ' "12" becomes "12億".
                If Len(str億) = 4 Then
                    str億 = Val(str億)

                    If Len(str億) = 4 And iカンマ = 0 Then ''NO0915 ADD ''NO0913

                        If i万NO = 1 Then
                            str億 = VB.Left(str億, 1) & "," & Mid(str億, 2)
                        Else
                            str億 = VB.Left(str億, 1) & "," & Mid(str億, 2) & "億"
                        End If
                    Else
                        If i万NO = 1 Then
                            str億 = str億
                        Else
                            str億 = str億 & "億"
                        End If
                    End If
                Else
                    If i万NO = 1 Then
                        str億 = Val(str億)
                    Else
                        str億 = Val(str億) & "億"
                    End If
                End If

                'NO0872 E-END
                変換数値 = VB.Right(変換数値, 8)

                str万 = VB.Left(変換数値, 4)
                If str万 = "0000" Then
                    If i万NO = 1 Then
                        str万 = "0000"
                    Else
                        str万 = ""
                    End If
                Else
                    'NO0872 B-STR ''NO0711
                    str万 = VB6.Format(str万, "####")

                    If Len(str万) = 4 Then
                        str万 = Val(str万)

                        If Len(str万) = 4 And iカンマ = 0 Then ''NO0915 ADD ''NO0913

                            If i万NO = 1 Then
                                str万 = VB.Left(str万, 1) & "," & Mid(str万, 2)
                            Else
                                str万 = VB.Left(str万, 1) & "," & Mid(str万, 2) & "万"
                            End If
                        Else
                            If i万NO = 1 Then
                                str万 = str万
                            Else
                                str万 = str万 & "万"
                            End If
                        End If
                    Else
                        If i万NO = 1 Then
                            ' With units off, a 万 group such as "0056" is padded back to "0056",
                            ' so the joined digits keep their positions.
                            str万 = New String("0", 4 - Len(str万)) & str万
                        Else
                            str万 = Val(str万) & "万"
                        End If
                    End If
                    'NO0872 E-END
                End If

                変換数値 = VB.Right(変換数値, 4)
                If 変換数値 = "0000" Then
                    If i万NO = 1 Then
                        str1の位 = "0000"
                    Else
                        str1の位 = ""
                    End If
                Else
                    If Len(VB6.Format(変換数値, "####")) = 4 Then
                        変換数値 = Val(変換数値)
                        If Len(変換数値) = 4 And iカンマ = 0 Then ''NO0915 ADD ''NO0913
                            変換数値 = VB.Left(変換数値, 1) & "," & Mid(変換数値, 2)
                        End If
                    Else
                        If i万NO = 1 Then
                            変換数値 = New String("0", 4 - Len(変換数値)) & 変換数値
                        Else
                            変換数値 = Val(変換数値)
                        End If
                    End If
                    str1の位 = 変換数値
                End If

                ' Example with units on and iカンマ = 0: "123456789" gives "1億2,345万6,789", and
                ' "100000000" gives "1億".
                strTemp = str億 & str万 & str1の位
            End If

        ''万以上一億未満の時
        ElseIf Val(変換数値) >= 10000# Then
            ' From 1 万 up to just under 1 億. Everything left of the last four digits is the 万
            ' group.
            If Len(変換数値) >= 5 Then
                str万 = VB.Left(変換数値, Len(変換数値) - 4)


                str万 = VB6.Format(str万, "####")
                If Len(str万) = 4 Then
                    str万 = Val(str万)

                    If Len(str万) = 4 And iカンマ = 0 Then ''NO0915 ADD ''NO0913
                        If i万NO = 1 Then
                            str万 = VB.Left(str万, 1) & "," & Mid(str万, 2)
                        Else
                            str万 = VB.Left(str万, 1) & "," & Mid(str万, 2) & "万"
                        End If
                    Else
                        If i万NO = 1 Then
                            str万 = str万
                        Else
                            str万 = str万 & "万"
                        End If
                    End If
                Else
                    If i万NO = 1 Then
                        str万 = Val(str万)
                    Else
                        str万 = Val(str万) & "万"  ''NO0711
                    End If
                End If

                変換数値 = VB.Right(変換数値, 4)
                If 変換数値 = "0000" Then
                    If i万NO = 1 Then
                        str1の位 = "0000"
                    Else
                        str1の位 = ""
                    End If
                Else
                    ' The right four characters of a string of five or more are always four long,
                    ' so this test always passes. Val then removes any leading zeros: "120005"
                    ' becomes "12万5".
                    If Len(変換数値) = 4 Then
                        変換数値 = Val(変換数値)
                        If Len(変換数値) = 4 And iカンマ = 0 Then ''NO0915 ADD ''NO0913
                            変換数値 = VB.Left(変換数値, 1) & "," & Mid(変換数値, 2)
                        End If
                    Else
                        If i万NO = 1 Then
                            変換数値 = New String("0", 4 - Len(変換数値)) & 変換数値
                        Else
                            変換数値 = Val(変換数値)
                        End If
                    End If
                    str1の位 = 変換数値
                End If

                strTemp = strOC & str億 & str万 & str1の位
            End If
        Else
            ' Values below 1 万, including negative ones, are returned as entered. The comma rule
            ' checks only the text length, as in "1234" giving "1,234".
            If Len(変換数値) = 4 And iカンマ = 0 Then ''NO0915 ADD ''NO0913
                変換数値 = VB.Left(変換数値, 1) & "," & Mid(変換数値, 2)
            End If
            strTemp = 変換数値
        End If
        End If
        Fun_DispChangeMoney = strTemp
    End Function
	
	Public Function Fun_KugiriIchiShutoku(ByRef strMoji As String, ByRef lngStart As Integer, ByRef lngMax As Integer) As Integer
		' Finds the last character position, counted from the start of strMoji, whose display
		' width from lngStart still fits in lngMax. A character that equals its full-width form
		' counts 2 and any other counts 1.
		Dim intI As Short
		Dim intleng As Short
		Dim strBef As String
		strBef = Mid(strMoji, lngStart)
		' A start beyond the end of the text gives -1, which lets a caller loop until the text is
		' used up.
		If strBef = "" Then
			Fun_KugiriIchiShutoku = -1
			Exit Function
		End If
		intI = 0
		Do 
			intI = intI + 1
			'UPGRADE_WARNING: オブジェクト StrConv の既定プロパティを解決できませんでした。新しい既定プロパティについては、'ms-help://MS.VSCC.2003/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			If Mid(strBef, intI, 1) = StrConv(Mid(strBef, intI, 1), VbStrConv.Wide) Then 'UPGRADE_WARNING: オブジェクト StrConv の既定プロパティを解決できませんでした。新しい既定プロパティについては、'ms-help://MS.VSCC.2003/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				' Past the end, Mid returns "" and StrConv of "" is also "", so that step adds 2.
				' The loop stops on the same step either way.
				intleng = intleng + 2
			Else
				intleng = intleng + 1
			End If
		Loop Until intleng > lngMax Or Mid(strBef, intI, 1) = ""
		' intI has gone one past the last character that fits, so subtracting 2 converts it to an
		' absolute position. Example: "abcあい" from 1 with lngMax 4 stops at あ (width 5), so intI
		' is 4 and the result is 3, the position of c.
		Fun_KugiriIchiShutoku = lngStart + (intI - 2)
	End Function
	
	''' <summary>
	''' Returns the leading part of strText that fits within lngMax display columns, using the same
	''' width rule as Fun_KugiriIchiShutoku. If the whole text fits, the result is the empty string,
	''' not the full text.
	''' </summary>
	Public Function Fun_OverTextCut(ByRef strText As String, ByRef lngMax As Integer) As String
		Dim intI As Short
		Dim intleng As Short
		intI = 0
		Do 
			intI = intI + 1
			'UPGRADE_WARNING: オブジェクト StrConv の既定プロパティを解決できませんでした。新しい既定プロパティについては、'ms-help://MS.VSCC.2003/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			If Mid(strText, intI, 1) = StrConv(Mid(strText, intI, 1), VbStrConv.Wide) Then 'UPGRADE_WARNING: オブジェクト StrConv の既定プロパティを解決できませんでした。新しい既定プロパティについては、'ms-help://MS.VSCC.2003/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				intleng = intleng + 2
			Else
				intleng = intleng + 1
			End If
		Loop Until intleng > lngMax Or Mid(strText, intI, 1) = ""
		' The loop reached the end without going over lngMax, so no cut is needed. "abcd" with
		' lngMax 4 ends here and gives "".
		If Mid(strText, intI, 1) = "" Then
			Fun_OverTextCut = ""
			Exit Function
		End If
		' intI is the first character that went over the limit, so the text before it is kept.
		' "abcあい" with lngMax 4 gives "abc".
		Fun_OverTextCut = VB.Left(strText, intI - 1)
	End Function
	
	''' <summary>
	''' Returns True when any of six cells on the first sheet holds text. These are the three rows
	''' below row chkStRow, in column ChkStCol and in the column to its right, both counted from 1.
	''' </summary>
	Public Function NextThree(ByVal ChkSprd As FarPoint.Win.Spread.FpSpread, ByVal chkStRow As Short, ByVal ChkStCol As Byte) As Boolean
		Dim c As Byte
		Dim ChkCol, ChkRow As Integer
		Dim txt As String
		txt = "" ''NO0727
		' When the shared flag G_retRet is 99, the second column moves one further right. The flag
		' is cleared right away, so it applies to this call only.
		c = 0
        'NO0929 MOVE 
		If G_retRet = 99 Then
			c = 1
		End If
		G_retRet = 0
		With ChkSprd
			ChkCol = ChkStCol 'ROWを１列ずらす
			ChkRow = chkStRow + 1 '列を１行ずらす
			' The sheet's Cells index from 0, so subtracting 1 turns ChkRow = chkStRow + 1 into
			' row index chkStRow, the first row after chkStRow when rows are counted from 1.
			txt = txt & .Sheets(0).Cells(ChkRow - 1, ChkCol - 1).Text
			
			ChkCol = ChkStCol + 1 + c
			ChkRow = chkStRow + 1
			txt = txt & .Sheets(0).Cells(ChkRow - 1, ChkCol - 1).Text
			
			ChkCol = ChkStCol
			ChkRow = chkStRow + 2
			txt = txt & .Sheets(0).Cells(ChkRow - 1, ChkCol - 1).Text
			
			ChkCol = ChkStCol + 1 + c
			ChkRow = chkStRow + 2
			txt = txt & .Sheets(0).Cells(ChkRow - 1, ChkCol - 1).Text
			
			ChkCol = ChkStCol
			ChkRow = chkStRow + 3
			txt = txt & .Sheets(0).Cells(ChkRow - 1, ChkCol - 1).Text
			
			ChkCol = ChkStCol + 1 + c
			ChkRow = chkStRow + 3
			txt = txt & .Sheets(0).Cells(ChkRow - 1, ChkCol - 1).Text
			' The six texts are joined, so the result is False only when every cell is empty.
			If txt = "" Then
				NextThree = False
			Else
				NextThree = True
			End If
		End With
		'UPGRADE_NOTE: オブジェクト ChkSprd をクリーンアップする場合は、==Nothing に設定します。 詳細については、'ms-help://MS.VSCC.2003/commoner/redir/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"' をクリックしてください。
		
	End Function
End Module
