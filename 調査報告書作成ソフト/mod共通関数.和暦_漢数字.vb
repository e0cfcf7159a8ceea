' Date and numeral helpers for report text. One path turns an era-text, slash or compact date into
' yyyy/MM/dd and derives the rokuyo from the lunisolar month and day. Another path gives the
' earthly branch of the lunisolar year. Two format builders measure where the year, month and day
' markers fall in an input and blank out any empty field. The rest are string scanners: space
' strippers, a blank-to-zero integer parse, and numeral converters. TyoumeMaeKanSuuzi checks a
' stored setting and passes the text up to the chome marker to KanjiAd, while RomaNumAll and
' Fun_多画漢数字変換 map kanji numerals back to digits.
Imports Microsoft.VisualBasic.Compatibility
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports FarPoint.Win.Spread.ChangeEventArgs
Imports FarPoint.Win.Spread.CellClickEventArgs
Imports System.Globalization
Partial Module mod共通関数
    '機能：六曜取得
    '説明：管理情報から六曜を戻す
    '引数：[I ]str処理日    ：日付
    '返り：str六曜     　　：Fun_六曜取得には六曜を設定
    Public Function Fun_六曜取得(ByVal str処理日 As String) As String
        ' Every early exit and every caught exception leaves this empty string as the result, so
        ' callers get "" for input that cannot be parsed.
        Fun_六曜取得 = ""
        Try
            Dim day As Integer
            Dim 六曜 As Integer
            Dim 今月の1日 As Date
            Dim 旧暦の月 As Integer
            Dim 旧暦の日 As Integer
            Dim 六曜Str As String
            Dim 旧暦の閏月 As Integer
            ' Input containing 日 is treated as era text. Each field is zero-padded to two digits
            ' so the exact pattern can match; for example 令和5年3月7日 becomes 令和05年3月7日, then
            ' 令和05年03月7日, then 令和05年03月07日, since InStr is 1-based and Substring is 0-based.
            If InStr(str処理日, "日") > 0 Then
                Dim str_Wareki  As String
                Dim culture As New CultureInfo("ja-JP", True)
                ' The era designator gg can only be parsed when the culture's calendar is the
                ' Japanese era calendar.
                culture.DateTimeFormat.Calendar = New JapaneseCalendar
                str_Wareki = str処理日
                ' Spaces become zeros first, so a space-padded field such as "令和 5年" already has
                ' its two digits.
                str_Wareki = str_Wareki.Replace(" ", "0")
                If InStr(str_Wareki, "年") < 5 Then
                    str_Wareki = str_Wareki.Substring(0, 2) & "0" & str_Wareki.Substring(2)
                End If
                If InStr(str_Wareki, "月") < 8 Then
                    str_Wareki = str_Wareki.Substring(0, 5) & "0" & str_Wareki.Substring(5)
                End If
                If InStr(str_Wareki, "日") < 11 Then
                    str_Wareki = str_Wareki.Substring(0, 8) & "0" & str_Wareki.Substring(8)
                End If

                ' Full-width digits are narrowed because the numeric fields in ParseExact expect
                ' half-width digits.
                str_Wareki = StrConv(str_Wareki, VbStrConv.Narrow, 0)
                Dim d As Date = Date.ParseExact(str_Wareki, "ggyy年MM月dd日", culture)
                ' The invariant format info keeps the slash separator whatever the current culture
                ' is.
                str処理日 = d.ToString("yyyy/MM/dd", System.Globalization.DateTimeFormatInfo.InvariantInfo)
            Else
                ' Without slashes, six digits are read as yyMMdd in the 2000s (240315 becomes
                ' 2024/03/15) and eight digits as yyyyMMdd; any other length returns "".
                If InStr(str処理日, "/") = 0 Then
                    If str処理日.Length = 6 Then
                        str処理日 = "20" & str処理日.Substring(0, 2) & "/" & str処理日.Substring(2, 2) & "/" & str処理日.Substring(4)
                    ElseIf str処理日.Length = 8 Then
                        str処理日 = str処理日.Substring(0, 4) & "/" & str処理日.Substring(4, 2) & "/" & str処理日.Substring(6)
                    Else
                        Exit Function
                    End If
                Else
                    ' A two-digit-year slash form such as 24/03/15 gets the 20 prefix; other slash
                    ' forms are passed through as they are.
                    If InStr(str処理日, "/") = 3 And str処理日.Length = 8 Then
                        str処理日 = "20" & str処理日
                    End If
                End If
            End If
            ' The lunisolar calls below receive this string through implicit Date conversion, so
            ' only strings IsDate accepts reach them.
            If Not IsDate(str処理日) Then
                Exit Function
            End If
            Dim J_Calendar As System.Globalization.JapaneseLunisolarCalendar
            J_Calendar = New System.Globalization.JapaneseLunisolarCalendar
            旧暦の月 = J_Calendar.GetMonth(str処理日)
            旧暦の日 = J_Calendar.GetDayOfMonth(str処理日)
            今月の1日 = J_Calendar.AddDays(str処理日, 1 - J_Calendar.GetDayOfYear(str処理日))
            旧暦の閏月 = J_Calendar.GetLeapMonth(J_Calendar.GetYear(今月の1日), J_Calendar.GetEra(今月の1日))
            ' The lunisolar calendar numbers the leap month as its own month, and GetLeapMonth
            ' (looked up for the lunisolar year that contains the date) gives that month's number.
            ' Months at or after it are shifted down by one, so with a leap month numbered 5,
            ' month 5 counts as 4 and month 6 as 5.
            If 旧暦の閏月 > 0 And 旧暦の月 - 旧暦の閏月 >= 0 Then
                旧暦の月 = 旧暦の月 - 1
            End If
            ' Rokuyo index is (lunar month + lunar day) mod 6; for example month 1, day 1 gives 2,
            ' which is 先勝.
            day = 旧暦の月 + 旧暦の日
            六曜 = day Mod 6
            六曜Str = ""
            Select Case 六曜
                Case 0 : 六曜Str = "大安"
                Case 1 : 六曜Str = "赤口"
                Case 2 : 六曜Str = "先勝"
                Case 3 : 六曜Str = "友引"
                Case 4 : 六曜Str = "先負"
                Case 5 : 六曜Str = "仏滅"
            End Select
            Fun_六曜取得 = 六曜Str
        Catch ex As Exception
            ' Any exception, including a ParseExact failure, yields "".
            Fun_六曜取得 = ""
        End Try
    End Function

    '機能：干支取得
    '説明：日付から干支を戻す
    '引数：[I ]str処理日    ：処理日
    '返り：str干支     　　：Fun_干支取得には干支を設定
    Public Function Fun_干支取得(str処理日 As String) As String
        ' There is no Try here, so a string that cannot convert to Date throws to the caller.
        Dim dat As Date = str処理日
        Dim dat干支 As Integer
        Dim [set] As Int32
        Dim j_Calendar As System.Globalization.JapaneseLunisolarCalendar
        j_Calendar = New System.Globalization.JapaneseLunisolarCalendar

        ' The sexagenary number (1–60) belongs to the lunisolar year, so dates before the lunar
        ' new year fall in the previous year's sign.
        dat干支 = j_Calendar.GetSexagenaryYear(dat)
        [set] = j_Calendar.GetCelestialStem(dat干支) '天干
        ' The branch comes back as 1–12, and subtracting one indexes 子 through 亥; sexagenary year
        ' 1 has branch 1, which gives 子.
        Select Case j_Calendar.GetTerrestrialBranch(dat干支) - 1 '地支
            Case 0 : Return "子"
            Case 1 : Return "丑"
            Case 2 : Return "寅"
            Case 3 : Return "卯"
            Case 4 : Return "辰"
            Case 5 : Return "巳"
            Case 6 : Return "午"
            Case 7 : Return "未"
            Case 8 : Return "申"
            Case 9 : Return "酉"
            Case 10 : Return "戌"
            Case 11 : Return "亥"
            Case Else : Return ""
        End Select
    End Function

    '機能：和暦日付の書式作成
    '説明：和暦日付文字列から年月日の表示書式を返す
    '引数：[I ]pstr日付     ：日付
    '返り：日付書式
    Public Function Fun_和暦日付書式作成(ByVal pstr日付 As String) As String
        ' This full default is the result only if nothing below replaces it.
        Fun_和暦日付書式作成 = "gggee年MM月dd日"
        Dim str_Wareki As String
        Dim int年 As Integer
        Dim int月 As Integer
        Dim int日 As Integer
        Dim str書式 As String

        '和暦日付に年月日がない場合
        str_Wareki = pstr日付.Replace(" ", "")
        ' These are 1-based marker positions, 0 when the marker is absent; the gap between
        ' neighbouring markers tells whether a field has digits.
        int年 = InStr(str_Wareki, "年")
        int月 = InStr(str_Wareki, "月")
        int日 = InStr(str_Wareki, "日")
        ' For slash input the first and second slashes stand in for 年 and 月, and the string length
        ' stands in for 日.
        If int年 = 0 And int月 = 0 And int日 = 0 Then
            '「/」で分割する
            int年 = InStr(str_Wareki, "/")
            int月 = InStr(int年 + 1, str_Wareki, "/")
            int日 = str_Wareki.Length
        End If

        str書式 = "ggg"
        ' A non-numeric start is taken as a two-character era name, so a 年 at position 3 means no
        ' year digits and gives a blank year; a numeric start blanks the year only when 年 comes
        ' first. The input needs at least two characters.
        If Not IsNumeric(str_Wareki.Substring(0, 2)) Then
            If int年 - 2 - 1 = 0 Then
                str書式 = str書式 + "  年"
            Else
                str書式 = str書式 + "ee年"
            End If
        Else
            If int年 - 1 = 0 Then
                str書式 = str書式 + "  年"
            Else
                str書式 = str書式 + "ee年"
            End If
        End If
        ' If 月 immediately follows 年, the month is blank; for example 令和5年月7日 has 年 at 4 and 月 at
        ' 5.
        If int月 - int年 - 1 = 0 Then
            str書式 = str書式 + "  月"
        Else
            str書式 = str書式 + "MM月"
        End If

        ' For 令和5年3月7日, the positions 4, 6 and 8 give ee年, MM月 and dd日, so the result is
        ' gggee年MM月dd日.
        If int日 - int月 - 1 = 0 Then
            str書式 = str書式 + "  日"
        Else
            str書式 = str書式 + "dd日"
        End If

        Fun_和暦日付書式作成 = str書式
        Exit Function
    End Function

    '機能：和暦日付の短書式作成
    '説明：和暦日付文字列から年月日の表示書式を返す
    '引数：[I ]pstr日付     ：日付
    '返り：日付書式
    Public Function Fun_和暦日付短書式作成(ByVal pstr日付 As String) As String
        Fun_和暦日付短書式作成 = "gee/MM/dd"
        Dim str_Wareki As String
        Dim int年 As Integer
        Dim int月 As Integer
        Dim int日 As Integer
        Dim str書式 As String

        '和暦日付に年月日がない場合
        str_Wareki = pstr日付.Replace(" ", "")
        int年 = InStr(str_Wareki, "年")
        int月 = InStr(str_Wareki, "月")
        int日 = InStr(str_Wareki, "日")
        If int年 = 0 And int月 = 0 And int日 = 0 Then
            '「/」で分割する
            int年 = InStr(str_Wareki, "/")
            int月 = InStr(int年 + 1, str_Wareki, "/")
            ' Without a second slash, the day position is 0, so the day test below fails and the
            ' day is blanked.
            If int月 > 0 Then
                int日 = str_Wareki.Length
            Else
                int日 = 0
            End If
        End If

        str書式 = "g"
        ' The length check guards Substring on empty input. A non-numeric first character is a
        ' one-letter era prefix, so year digits exist only when the first slash or 年 lies beyond
        ' position 3.
        If str_Wareki.Length > 0 AndAlso Not IsNumeric(str_Wareki.Substring(0, 1)) Then
            If int年 - 2 - 1 > 0 Then
                str書式 = str書式 + "ee/"
            Else
                str書式 = str書式 + "  /"
            End If
        Else
            If int年 - 1 > 0 Then
                str書式 = str書式 + "ee/"
            Else
                str書式 = str書式 + "  /"
            End If
        End If
        ' For R05/03/07 the slashes at 4 and 7 and the length 9 give gaps of 1, 2 and 1, so the
        ' result is gee/MM/dd; a zero gap writes two spaces instead.
        If int月 - int年 - 1 > 0 Then
            str書式 = str書式 + "MM/"
        Else
            str書式 = str書式 + "  /"
        End If

        If int日 - int月 - 1 > 0 Then
            str書式 = str書式 + "dd"
        Else
            str書式 = str書式 + "  "
        End If

        Fun_和暦日付短書式作成 = str書式
        Exit Function
    End Function

    '機能：空白をゼロにする
    '説明：空白の場合、ゼロに変換する
    '引数：[IO]strInput   :入力コードを設定
    '返り：               :変換後の数値
    Public Function Fun_SpaToZerolng(ByRef strInput As String) As Int32
        ' Only an empty string, or Nothing (which VB compares equal to ""), short-circuits to 0;
        ' anything else goes through CType.
        If strInput = "" Then
            Fun_SpaToZerolng = 0
        Else
            ' Text that is not numeric throws.
            Fun_SpaToZerolng = CType(strInput, Int32)
        End If
    End Function

    ''' <summary>
    ''' Drops half-width and full-width spaces, CR and LF at any position, not only at the ends,
    ''' keeping the order of all other characters; empty input returns "".
    ''' </summary>
    Public Function Fun_KuhakuCut(ByVal strInput As String) As String
        Fun_KuhakuCut = ""
        Dim i As Integer
        Dim str1 As String
        Dim var As String
        var = strInput
        For i = 1 To Len(var)
            str1 = Mid(var, i, 1)
            If str1 <> " " And str1 <> "　" And str1 <> vbCr And str1 <> vbLf Then
                Fun_KuhakuCut = Fun_KuhakuCut & str1
            End If
        Next
    End Function

    ''' <summary>
    ''' Removes every half-width and full-width space wherever it appears, while CR, LF and other
    ''' characters are kept.
    ''' </summary>
    Public Function Fun_FrontKuhakuCut(ByVal strInput As String) As String
        Fun_FrontKuhakuCut = ""
        Dim i As Integer
        Dim str1 As String
        Dim str結果 As String
        str結果 = ""
        str1 = strInput
        For i = 1 To Len(str1)
            If Mid(str1, i, 1) <> " " And Mid(str1, i, 1) <> "　" Then
                str結果 = str結果 & Mid(str1, i, 1)
            End If
        Next
        Fun_FrontKuhakuCut = str結果
    End Function
    '   機能：丁目前の漢数字を変換
    '   説明：丁目前の漢数字文字列を数字に変換します。
    '   　　　設定値に依存します。
    ' 引数：[IO]str変換前　　            :処理対象文字列
    ' 返り：変換後の文字列
    '*************************************************************************************************
    Public Function TyoumeMaeKanSuuzi(ByRef str変換前 As String) As String

        Dim str処理対象 As String
        Dim str変換後 As String
        Dim str設定値 As String
        Dim str音声Code As String = "丁目前漢数字"
        Dim ShoriKegen As Short

        ' The "0" preset means conversion stays off unless Fun_設定値取得 replaces the value for this
        ' key.
        str設定値 = "0"
        '設定値取得処理
        Call Fun_設定値取得(str音声Code, str設定値)
        If str設定値 = "0" Then
            TyoumeMaeKanSuuzi = str変換前
            Exit Function
        End If

        ' Without 丁目, only text containing 堺市 and a bare 丁 is processed, and it is split just
        ' after the first 丁.
        If InStr(str変換前, "丁目") = 0 Then
            If InStr(str変換前, "堺市") = 0 Then
                TyoumeMaeKanSuuzi = str変換前
                Exit Function
            End If
            If InStr(str変換前, "丁") = 0 Then
                TyoumeMaeKanSuuzi = str変換前
                Exit Function
            End If
            str処理対象 = Left(str変換前, InStr(str変換前, "丁"))
            str変換後 = Mid(str変換前, InStr(str変換前, "丁") + 1)
        Else
            ' InStr+1 keeps both characters of 丁目 in the head; the tail starts right after them.
            str処理対象 = Left(str変換前, InStr(str変換前, "丁目") + 1)
            str変換後 = Mid(str変換前, InStr(str変換前, "丁目") + 2)
        End If
        '処理サブルーチン呼び出し
        ShoriKegen = 0
        ' Type 0 rewrites the chome number before 丁 in kanji; for example 本町12丁目3番 splits into
        ' 本町12丁目 and 3番, and the result is 本町十二丁目3番 with the tail unchanged.
        str処理対象 = KanjiAd(str処理対象, ShoriKegen)
        TyoumeMaeKanSuuzi = str処理対象 & str変換後
    End Function
    '   機能：漢数字を変換
    '   説明：漢数字文字列を数字に変換します。
    '   　　　KanType:0の場合、通常の数字は「一」に変換
    '   　　　　　　　「壱」はそのままです。
    '   　　　KanType:1の場合「壱」はそのままです。
    '   　　　　　　　他の漢数字は「一」に変換
    '   　　　KanType:2の場合、数字は「壱」に変換
    '   　　　KanType:3の場合、数字は「壱」に変換
    '   　　　小数点、ドットは・に変換
    ' 引数：[IO]MotoAD              :変換前変換後文字列
    ' 　　　：[IN]KanjiType:0 通常の変換 :数字にて変換
    ' 返り：MotoADは変換後の文字列になります
    '*************************************************************************************************
    Public Function KanjiAd(ByRef MotoAd As String,
    ByRef KanjiType As Short) As String

        KanjiAd = ""                           '機能名
        Dim DairuuUmu As Byte
        Dim int丁目 As Byte
        Dim bol分数処理 As Boolean
        Dim int開始位置 As Int16
        Dim int終了位置 As Int16

        Dim ComKanjiSuu As String              '一から九の漢数字
        Dim TargetKanjiSuu As String           '対象の漢数字
        Dim i2 As Int16
        Dim int漢数字数 As Int16           '文字列中の漢数字数
        Dim KanjiToHankaku As String = ""      '漢数字を半角数値改め
        Dim i As Int16
        bol分数処理 = False
        '文字列中の漢数字を数に変換
        If KanjiType = 0 Or KanjiType = 1 Then
            ' This is the position of the first 丁; only a value above 1 leaves room for digits in
            ' front of it.
            int丁目 = InStr(1, MotoAd, "丁", 0)
            If int丁目 > 1 Then
                Dim str算用 As String
                ' ComKanjiSuu supplies the tens digit. str算用 starts with 〇 so that digit d is at
                ' index d+1 for the units digit.
                ComKanjiSuu = "一二三四五六七八九"
                str算用 = "〇一二三四五六七八九"
                Dim fromi As Int16
                Dim toi As Short
                Dim Joukenok As Boolean
                fromi = 0
                toi = 0
                ' Walks left from the character before 丁, collecting the unbroken run of
                ' half-width or full-width digits (Wide normalises both forms) and stopping at the
                ' first non-digit.
                For i = int丁目 - 1 To 1 Step -1
                    Joukenok = False
                    TargetKanjiSuu = Mid(MotoAd, i, 1)
                    For i2 = 1 To 10
                        If StrConv(TargetKanjiSuu, VbStrConv.Wide, 0) = Mid("０１２３４５６７８９", i2, 1) Then
                            Joukenok = True
                            Exit For
                        End If
                    Next i2
                    If Joukenok = False Then
                        Exit For
                    End If
                    ' The first hit fixes both ends at the digit next to 丁; each later hit moves
                    ' fromi one step left.
                    If toi = 0 Then
                        fromi = i
                        toi = i
                    Else
                        fromi = i
                    End If
                Next i
                Dim KetaSu As Int16
                ' Only two-digit runs are spelled out with 十 here; single digits are left to the
                ' per-character loop below.
                KetaSu = toi - fromi + 1
                If KetaSu = 2 Then
                    Dim str上位 As String = ""
                    TargetKanjiSuu = Mid(MotoAd, fromi, 1)
                    For i2 = 1 To 9
                        If StrConv(TargetKanjiSuu, VbStrConv.Wide, 0) = Mid("１２３４５６７８９", i2, 1) Then
                            ' A tens digit of 1 becomes 十 alone; any other digit becomes its kanji
                            ' plus 十, so 3 gives 三十.
                            If i2 = 1 Then
                                str上位 = "十"
                            Else
                                str上位 = Mid(ComKanjiSuu, i2, 1) & "十"
                            End If
                            Exit For
                        End If
                    Next i2
                    TargetKanjiSuu = Mid(MotoAd, toi, 1)
                    For i2 = 1 To 10
                        If StrConv(TargetKanjiSuu, VbStrConv.Wide, 0) = Mid("０１２３４５６７８９", i2, 1) Then
                            ' A units digit of 0 adds nothing, so 20 gives 二十 and 12 gives 十二.
                            If i2 > 1 Then
                                str上位 = str上位 & Mid(str算用, i2, 1)
                            End If
                            Exit For
                        End If
                    Next i2
                    MotoAd = Left(MotoAd, fromi - 1) & str上位 & Mid(MotoAd, toi + 1)
                End If
                ' This flag makes the main loop use ordinary numerals before the 丁 position and
                ' formal numerals from there on.
                DairuuUmu = 1
            End If
        End If
        ' Types 0, 2 and 3 use the formal 壱弐参 for 1–3, and type 1 uses the ordinary forms.
        If KanjiType = 0 Or KanjiType = 2 Or KanjiType = 3 Then
            ComKanjiSuu = "〇壱弐参四五六七八九"
        Else
            ComKanjiSuu = "〇一二三四五六七八九"
        End If
        int漢数字数 = Len(MotoAd)
        bol分数処理 = False
        For i = 1 To int漢数字数
            ' The switch happens once: when i reaches the 丁 position found earlier, the formal set
            ' is chosen and the flag is cleared, so the rest of the string keeps that set.
            If DairuuUmu = 1 Then
                If i < int丁目 Then
                    ComKanjiSuu = "〇一二三四五六七八九"
                Else
                    ComKanjiSuu = "〇壱弐参四五六七八九"
                    DairuuUmu = 0
                End If
            End If

            '文字列中の一文字を取り出す
            TargetKanjiSuu = Mid(MotoAd, i, 1)
            ' Each half-width or full-width digit is replaced by the character at digit+1 of the
            ' current set; other characters pass through unchanged.
            For i2 = 0 To 9
                If StrConv(TargetKanjiSuu, VbStrConv.Wide, 0) = Mid("０１２３４５６７８９", i2 + 1, 1) Then
                    TargetKanjiSuu = Mid(ComKanjiSuu, i2 + 1, 1)
                    Exit For
                End If
            Next i2
            ' For type 2 a slash becomes 分の and marks a fraction; for type 3 a half-width or
            ' full-width period becomes ・.
            If TargetKanjiSuu = "/" And KanjiType = 2 Then
                TargetKanjiSuu = "分の"
                bol分数処理 = True
            ElseIf (TargetKanjiSuu = "." Or TargetKanjiSuu = "．") And KanjiType = 3 Then
                TargetKanjiSuu = "・"
            End If
            KanjiToHankaku = KanjiToHankaku & TargetKanjiSuu
        Next

        ' Japanese fractions name the denominator first, so the text after the first 分の is moved
        ' to the front; 壱/参 becomes 壱分の参 and then 参分の壱.
        If InStr(1, KanjiToHankaku, "分の", vbBinaryCompare) > 0 And KanjiType = 2 And bol分数処理 Then
            int終了位置 = Len(KanjiToHankaku)
            int開始位置 = InStr(1, KanjiToHankaku, "分の", vbBinaryCompare)
            KanjiToHankaku = Right(KanjiToHankaku, int終了位置 - int開始位置 - 1) + "分の" + Left(KanjiToHankaku, int開始位置 - 1)
        End If
        KanjiAd = KanjiToHankaku
    End Function
    '   機能：漢数字から半角英数字と半角スペースへ変換
    '   説明：漢数字文字列を数字に変換します。
    ' 引数：[ I]MotoDt              :変換前文字列
    ' 　　　：[IN]半角空白を変換するか
    ' 返り：戻り値は変換後の文字列になります。
    '*************************************************************************************************
    Public Function RomaNumAll(ByVal MotoDt As String, Optional ByVal prmbol空白半角 As Boolean = False) As String
        Dim AllRomaNumBf As String             '結果戻し
        Dim ShoriKanji As String               '一時漢字処理用
        Dim komeji1 As Byte                    '一時漢字位置
        Dim DtLen As Byte                      '一時漢字バイト長
        Dim i As Byte
        Dim sokutei漢字 As String
        Dim sokutei数字 As String
        AllRomaNumBf = ""                         '機能名
        ' A character's 1-based index in this string is its digit value, so 四 gives 4 and 参 gives
        ' 3.
        sokutei漢字 = "壱弐参四五六七八九"
        ' The ordinary 一二三 are checked second, with the same index-as-value rule.
        sokutei数字 = "一二三"
        DtLen = Len(MotoDt)
        For i = 1 To DtLen                        '文字数分ループ
            ShoriKanji = Mid(MotoDt, i, 1)
            If ShoriKanji = "〇" Then
                AllRomaNumBf = AllRomaNumBf & "0"
            ElseIf prmbol空白半角 And ShoriKanji = "　" Then
                AllRomaNumBf = AllRomaNumBf & " "
            Else
                komeji1 = InStr(sokutei漢字, ShoriKanji)
                If komeji1 > 0 Then
                    AllRomaNumBf = AllRomaNumBf & komeji1
                Else                                              '「一二三」でない場合
                    komeji1 = InStr(sokutei数字, ShoriKanji)
                    If komeji1 > 0 Then
                        AllRomaNumBf = AllRomaNumBf & komeji1
                    Else                                         '「以外」
                        ' Any character that is not a numeral is copied as it is; for example
                        ' 参丁目四番 becomes 3丁目4番.
                        AllRomaNumBf = AllRomaNumBf & ShoriKanji
                    End If
                End If
            End If
        Next
        ' The word 一部 would otherwise come out as 1部, so its first occurrence is turned back into
        ' kanji; 一部二号 gives 一部2号.
        If InStr(AllRomaNumBf, "1部") > 0 Then
            AllRomaNumBf = Left(AllRomaNumBf, InStr(AllRomaNumBf, "1部") - 1) & "一部" & Mid(AllRomaNumBf, InStr(AllRomaNumBf, "1部") + 2)
        End If
        RomaNumAll = AllRomaNumBf
    End Function

    '機能：単画の漢数字を変換
    '説明：単画の漢数字を数字に変換します。
    '引数：[IO]str漢字         漢数字
    '理由：返り                数字を返します。
    Public Function Fun_多画漢数字変換(ByVal str漢数字 As String) As String
        ' Ordinary and formal forms of 1–3, 四 to 九 and 〇 each map to one full-width digit, with no
        ' place value, so 十二 becomes 十２. Other characters stay, and empty input returns "" because
        ' the loop bound is −1.
        Dim lng_Work As Long
        Dim int_Len As Long
        Dim str_Kan As String
        Fun_多画漢数字変換 = ""
        int_Len = Len(str漢数字) - 1
        For lng_Work = 0 To int_Len
            str_Kan = str漢数字.Substring(lng_Work, 1)
            Select Case str_Kan
                Case "一", "壱" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "１"
                Case "二", "弐" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "２"
                Case "三", "参" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "３"
                Case "四" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "４"
                Case "五" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "５"
                Case "六" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "６"
                Case "七" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "７"
                Case "八" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "８"
                Case "九" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "９"
                Case "〇" : Fun_多画漢数字変換 = Fun_多画漢数字変換 & "０"
                Case Else : Fun_多画漢数字変換 = Fun_多画漢数字変換 & str_Kan
            End Select
        Next
    End Function
End Module
