' Helpers for the report program that reformat Japanese text (fraction expressions, share-and-name
' strings, kanji block numbers, fixed place names), read settings from the database, an INI-style
' file and the global terminal-settings array, and issue the next report number. The functions
' that query through Fun_GetTableDataMDB each dispose the returned DataTable in a Finally block.
' Fun_所属会都道府県 and Fun_報告書番号採番 depend on the shared global G_選択土地家屋調査士 holding the selected
' surveyor's ID. The terminal-settings pair reads and grows the global G_端末別設定 array in memory
' only.
Option Strict Off
Option Explicit On

Imports DAO
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module mod共通関数

    '********************************************************************************
    '   機能     :   式表記　 分の　変換
    '   返り値   :
    '   機能説明 :
    '   備考     :
    '********************************************************************************
    Public Function Fun_SikitiWariaiCHG(ByVal inString As String) As String

        ' Any runtime error jumps to the label at the end, which returns the input unchanged
        ' instead of raising.
        On Error GoTo Err_Renamed

        Dim stmp As String
        Dim strHanyou As String
        Dim str分子 As String
        Dim str分母 As String
        Dim lng数値 As Long

        Fun_SikitiWariaiCHG = ""

        ' Blank input, or input without "分の", returns an empty string rather than the input.
        If Trim(inString) = "" Then
            Exit Function
        End If

        If InStr(inString, "分の", CompareMethod.Binary) = 0 Then
            Exit Function
        End If

        ' The split uses the first "分の": the text before it is the numerator and the text after it
        ' is the denominator, which is held in stmp.
        str分子 = Left(inString, InStr(inString, "分の", CompareMethod.Binary) - 1)
        stmp = Mid(inString, InStr(inString, "分の", CompareMethod.Binary) + 2)

        ' A part longer than four characters is split into everything before its last four
        ' characters plus "万", and the last four characters, which are normalised and passed to
        ' KanjiAd. For example, "123456分の7" splits the numerator into "12万" and "3456", while the
        ' denominator "7" is kept as is.
        If Len(stmp) > 4 Then
            strHanyou = Left(stmp, Len(stmp) - 4) & "万"
            str分母 = Right(stmp, 4)
            ' Val reads only the leading numeric part of the narrowed text, so a tail that yields
            ' 0 is dropped and the part ends at "万".
            lng数値 = CLng(Val(StrConv(RomaNumAll(str分母, False), VbStrConv.Narrow)))
            If lng数値 = 0 Then
                stmp = strHanyou
            Else
                stmp = strHanyou & KanjiAd(CStr(lng数値), 0)
            End If
        End If

        ' The numerator goes through the same four-character split as the denominator.
        If Len(str分子) > 4 Then
            strHanyou = Left(str分子, Len(str分子) - 4) & "万"
            str分母 = Right(str分子, 4)
            lng数値 = CLng(Val(StrConv(RomaNumAll(str分母, False), VbStrConv.Narrow)))
            If lng数値 = 0 Then
                str分子 = strHanyou
            Else
                str分子 = strHanyou & KanjiAd(CStr(lng数値), 0)
            End If
        End If

        Fun_SikitiWariaiCHG = str分子 & "分の" & stmp

        Exit Function
Err_Renamed:
        Fun_SikitiWariaiCHG = inString
    End Function
    '********************************************************************************
    '   機能     :   項目テーブルから指定された種別の内容をタブ区切りの文字列型に変換
    '   返り値   :
    '   機能説明 :
    '   備考     :
    '********************************************************************************
    Public Function Fun_項目リスト取得(ByVal str種別 As String) As String
        Dim sql As String
        Dim tableData As DataTable
        Dim i As Integer

        Fun_項目リスト取得 = ""
        ' Single quotes in the kind are doubled so that they stay inside the SQL literal, and rows
        ' come back in 表示順 order.
        sql = "SELECT 内容 FROM 項目 WHERE 種別 = '" & Replace(str種別, "'", "''") & "' ORDER BY 表示順"

        tableData = Fun_GetTableDataMDB(sql)
        Try
            If tableData IsNot Nothing AndAlso tableData.Rows.Count > 0 Then
                For i = 0 To tableData.Rows.Count - 1
                    ' Each value is preceded by a tab, so a non-empty result always starts with a
                    ' tab: rows "A" and "B" give vbTab & "A" & vbTab & "B". No rows give "".
                    Fun_項目リスト取得 = Fun_項目リスト取得 & vbTab & tableData.Rows(i)("内容").ToString
                Next
            End If
        Finally
            If tableData IsNot Nothing Then
                DirectCast(tableData, IDisposable).Dispose()
            End If
        End Try

    End Function

    '********************************************************************************
    '   機能     :    選択されている土地家屋調査士の所属会から都道府県を返す
    '   返り値   :
    '   機能説明 :
    '   備考     :
    '********************************************************************************
    Public Function Fun_所属会都道府県() As String
        Dim sqlstr As String
        Dim tableData As DataTable
        Dim 所属会 As String

        所属会 = ""
        ' Only the first matching row is read, and no row leaves 所属会 empty.
        sqlstr = "SELECT * FROM 土地家屋調査士台帳 WHERE ID = " & G_選択土地家屋調査士 & ""

        tableData = Fun_GetTableDataMDB(sqlstr)
        Try
            If tableData IsNot Nothing AndAlso tableData.Rows.Count > 0 Then
                所属会 = tableData.Rows(0)("所属会").ToString
            End If
        Finally
            If tableData IsNot Nothing Then
                DirectCast(tableData, IDisposable).Dispose()
            End If
        End Try
        ' Association names map to prefecture names: the four Hokkaido associations all map to
        ' 北海道, and the other listed names get their 都, 府 or 県 suffix.
        Select Case 所属会
            Case "札幌", "函館", "旭川", "釧路"
                Fun_所属会都道府県 = "北海道"
            Case "東京"
                Fun_所属会都道府県 = "東京都"
            Case "埼玉"
                Fun_所属会都道府県 = "埼玉県"
            Case "茨城"
                Fun_所属会都道府県 = "茨城県"
            Case "群馬"
                Fun_所属会都道府県 = "群馬県"
            Case "大阪"
                Fun_所属会都道府県 = "大阪府"
            Case "京都"
                Fun_所属会都道府県 = "京都府"
            Case "千葉"
                Fun_所属会都道府県 = "千葉県"
            ' Any unlisted association is returned unchanged, which includes "" when the surveyor
            ' row was not found.
            Case Else
                Fun_所属会都道府県 = 所属会
        End Select
    End Function

    '********************************************************************************
    '   機能     :   報告書番号を採番し、戻す
    '   返り値   :
    '   機能説明 :
    '   備考     :
    '********************************************************************************
    Public Function Fun_報告書番号採番() As String
        Dim str採番方法 As String '0:表示されている土地家屋調査士の番号の最後と比較
        '1:法人全体で
        Dim bln法人 As Boolean
        Dim sqlstr As String
        Dim tableData As DataTable
        Dim dblMtmp As Double
        Dim strKANNEN As String

        str採番方法 = ""

        ' The setting "法人" chooses the numbering scope: "1" numbers across the whole corporation,
        ' and any other value numbers per selected surveyor.
        Call Fun_設定値取得("法人", str採番方法)

        If str採番方法 = "1" Then bln法人 = True Else bln法人 = False
        ' The formatted year is cut from its third character on, and report numbers are expected
        ' to begin with that prefix.
        strKANNEN = VB6.Format(Today.ToString, "YYYY").Substring(2)

        If bln法人 = True Then
            sqlstr = "SELECT * FROM 調査報告書台帳" & _
                     " WHERE 報告書番号 LIKE '" & strKANNEN & "%'" & _
                     " ORDER BY 報告書番号 DESC"
        Else
            sqlstr = "SELECT * FROM 調査報告書台帳" & _
                     " WHERE ID = " & G_選択土地家屋調査士 & _
                     " AND 報告書番号 LIKE '" & strKANNEN & "%'" & _
                     " ORDER BY 報告書番号 DESC"
        End If
        tableData = Fun_GetTableDataMDB(sqlstr)

        Try
            If tableData IsNot Nothing AndAlso tableData.Rows.Count > 0 Then
                ' Rows are sorted as text in descending order, so row 0 holds the highest number
                ' of equal length, and its numeric value plus one becomes the new number:
                ' "1500042" gives "1500043".
                dblMtmp = Val(tableData.Rows(0)("報告書番号").ToString) + 1
                Fun_報告書番号採番 = dblMtmp.ToString
            Else
                ' When no number with this prefix exists, numbering starts at the prefix followed
                ' by "00001".
                Fun_報告書番号採番 = strKANNEN & "00001"
            End If
        Finally
            If tableData IsNot Nothing Then
                DirectCast(tableData, IDisposable).Dispose()
            End If
        End Try

    End Function

    '********************************************************************************
    '   機能     :   持分所有者氏名から持分と所有者氏名分割
    '   戻り値   :
    '   機能説明 :
    '   備考     :
    '********************************************************************************
    Public Sub Sub_持分氏名分割(ByVal prmIntType As Integer, _
                                ByVal str内容 As String, _
                                ByRef str持分 As String, _
                                ByRef str氏名 As String, _
                                ByRef str事件管理番号 As String, _
                                ByRef int法務局番号 As Integer)

        Dim const_持分 As String = "持分"
        str持分 = ""
        str氏名 = ""

        ' The name starts out as the whole content, and Sub_持分分割 receives it and str持分 by
        ' reference before the share is derived.
        str氏名 = str内容

        Call Sub_持分分割(str氏名, str持分, str事件管理番号, int法務局番号)
        ' The share is whatever remains after every occurrence of the name is removed from the
        ' content, which replaces anything Sub_持分分割 left in str持分.
        If str氏名 <> "" Then str持分 = str内容.Replace(str氏名, "")

        If str持分 <> "" Then
            ' Type 2 keeps the share text as it is and pads the front with ideographic spaces
            ' (U+3000) only if "持分" is missing.
            If prmIntType = 2 Then
                '後ろ
                If InStr(str持分, const_持分, CompareMethod.Binary) = 0 Then
                    ' The padding is as many ideographic spaces as "持分" has characters (two), so
                    ' the share lines up with shares that carry the word.
                    str持分 = New String(ChrW(&H3000), Len(const_持分)) & str持分
                End If
            Else
                ' Types other than 2 strip "持分" first. Type 1 then puts it back at the front, and
                ' every other type puts two ideographic spaces there instead.
                str持分 = Replace(str持分, "持分", "")

                If prmIntType = 1 Then
                    str持分 = const_持分 & str持分
                Else
                    str持分 = New String(ChrW(&H3000), Len(const_持分)) & str持分
                End If

            End If

        End If
    End Sub

    '********************************************************************************
    '   機能     :   INIファイルから指定された項目の次の行を読込
    '   返り値   :
    '   機能説明 :
    '   備考     :
    '********************************************************************************
    Public Function Fun_FudosanINI項目読込(ByVal strPath As String, ByVal str項目 As String) As String
        Dim intFileNo As Integer
        Dim strLine As String = ""

        Fun_FudosanINI項目読込 = ""

        ' A blank key returns "" without opening the file. A missing file is not handled here, so
        ' its error reaches the caller.
        If Trim(str項目) = "" Then Exit Function

        intFileNo = FreeFile()
        FileOpen(intFileNo, strPath, OpenMode.Input)
        ' The key must match a whole line exactly, and the value is the line right after it.
        Do While Not EOF(intFileNo)
            strLine = LineInput(intFileNo)
            If strLine = str項目 Then
                ' An empty or absent next line does not end the search, so a later occurrence of
                ' the key can still supply the value.
                If Not EOF(intFileNo) Then strLine = LineInput(intFileNo) Else strLine = ""
                If strLine <> "" Then
                    Fun_FudosanINI項目読込 = strLine
                    FileClose(intFileNo)
                    Exit Function
                End If
            End If
        Loop
        FileClose(intFileNo)

    End Function

    ''' <summary>
    ''' Rewrites the kanji numeral just before the first "丁目" as full-width digits and returns the
    ''' text only up to "丁目". Any text after "丁目" is dropped, and input without a usable "丁目" is
    ''' returned unchanged.
    ''' </summary>
    Public Function Fun_漢数数字変換(ByVal str As String) As String

        Dim i As Long
        Dim istart As Long
        Dim strsuji As String
        Dim strテンポラリ As String
        Dim strマス変換 As String

        Fun_漢数数字変換 = str

        strsuji = ""
        strテンポラリ = ""
        strマス変換 = ""

        If str = "" Then Exit Function

        '丁目がない場合
        If InStr(str, "丁目") = 0 Then Exit Function
        ' At least three characters must come before "丁目" for the function to convert anything.
        If InStr(str, "丁目") < 4 Then Exit Function
        '対象外ならそのまま
        If Mid(str, InStr(str, "丁目") - 3, 1) = "一" Or _
            Mid(str, InStr(str, "丁目") - 3, 1) = "二" Or _
            Mid(str, InStr(str, "丁目") - 3, 1) = "三" Or _
            Mid(str, InStr(str, "丁目") - 3, 1) = "四" Or _
            Mid(str, InStr(str, "丁目") - 3, 1) = "五" Or _
            Mid(str, InStr(str, "丁目") - 3, 1) = "六" Or _
            Mid(str, InStr(str, "丁目") - 3, 1) = "七" Or _
            Mid(str, InStr(str, "丁目") - 3, 1) = "八" Or _
            Mid(str, InStr(str, "丁目") - 3, 1) = "九" Then
            ' A numeral character three places before "丁目" marks a three-character number such as
            ' "二十三", and istart is the length of the prefix that is kept before it.
            If InStr(str, "丁目") > 4 Then
                istart = InStr(str, "丁目") - 4
            Else
                Exit Function
            End If
            strsuji = Mid(str, InStr(str, "丁目") - 3, 3)
        ElseIf Mid(str, InStr(str, "丁目") - 2, 1) = "十" Or _
            Mid(str, InStr(str, "丁目") - 2, 1) = "一" Or _
            Mid(str, InStr(str, "丁目") - 2, 1) = "二" Or _
            Mid(str, InStr(str, "丁目") - 2, 1) = "三" Or _
            Mid(str, InStr(str, "丁目") - 2, 1) = "四" Or _
            Mid(str, InStr(str, "丁目") - 2, 1) = "五" Or _
            Mid(str, InStr(str, "丁目") - 2, 1) = "六" Or _
            Mid(str, InStr(str, "丁目") - 2, 1) = "七" Or _
            Mid(str, InStr(str, "丁目") - 2, 1) = "八" Or _
            Mid(str, InStr(str, "丁目") - 2, 1) = "九" Then
            ' A numeral or "十" two places before "丁目" marks a two-character number such as "十三".
            If InStr(str, "丁目") > 3 Then
                istart = InStr(str, "丁目") - 3
            Else
                Exit Function
            End If
            strsuji = Mid(str, InStr(str, "丁目") - 2, 2)
        Else
            ' In this branch the single character is not checked. A non-numeral falls through Case
            ' Else unchanged, so "本町五丁目" gives "本町５丁目".
            If InStr(str, "丁目") > 3 Then
                istart = InStr(str, "丁目") - 2
            Else
                Exit Function
            End If
            strsuji = Mid(str, InStr(str, "丁目") - 1, 1)
        End If
        For i = 1 To Len(strsuji)
            strテンポラリ = Mid(strsuji, i, 1)
            Select Case strテンポラリ
                Case "〇" : strテンポラリ = "０"
                Case "一" : strテンポラリ = "１"
                Case "二" : strテンポラリ = "２"
                Case "三" : strテンポラリ = "３"
                Case "四" : strテンポラリ = "４"
                Case "五" : strテンポラリ = "５"
                Case "六" : strテンポラリ = "６"
                Case "七" : strテンポラリ = "７"
                Case "八" : strテンポラリ = "８"
                Case "九" : strテンポラリ = "９"
                Case "十"
                    ' A leading 十 becomes １, a later 十 adds nothing and a final 十 adds ０, so
                    ' "十三" gives "１３", "二十三" gives "２３" and "二十" gives "２０".
                    If strマス変換 = "" Then
                        strテンポラリ = "１"
                    Else
                        strテンポラリ = ""
                    End If
                    If i = Len(strsuji) Then strテンポラリ = strテンポラリ & "０"
                Case Else
            End Select
            strマス変換 = strマス変換 & strテンポラリ
        Next i

        ' The result is the kept prefix, the converted digits and "丁目", so "本町五丁目3番" becomes
        ' "本町５丁目".
        Fun_漢数数字変換 = Left(str, istart) & strマス変換 & "丁目"

    End Function

    '********************************************************************************
    '   機能     :   個人法人での電話⇔FAXの設定を取得
    '   返り値   :
    '   機能説明 :
    '   備考     :
    '********************************************************************************
    Public Function Fun_設定値取得_個人法人個別設定取得(ByVal int資格種別 As Integer, _
                                                        ByVal str氏名 As String, _
                                                        ByRef str内容 As String) As Boolean
        Dim rs As Recordset
        Dim strsql As String
        Dim strTMP As String
        Dim str項目名 As String

        str項目名 = ""
        strTMP = ""

        Fun_設定値取得_個人法人個別設定取得 = False

        '事務所法人で、司法書士の場合、事務所法人司法書士個別設定を最初に取得
        If int資格種別 = 1 Then
            str項目名 = "事務所法人司"
        Else
            str項目名 = "事務所法人調"
        End If
        strTMP = ""
        ' The "個別設定" row acts as a flag: only the value "1" switches the lookup to a per-person
        ' key.
        strsql = "SELECT 内容 FROM 設定 WHERE 項目 = '" & str項目名 & "個別設定'"
        rs = G_MyDB.OpenRecordset(strsql, Type:=RecordsetTypeEnum.dbOpenForwardOnly)
        If Not rs.EOF Then
            strTMP = Fun_NulltoEmpty(rs.Fields("内容"))
        End If
        rs.Close()

        ' The per-person key appends the name with full-width and half-width spaces removed and
        ' quotes doubled, so spacing in the name does not change the key.
        If strTMP = "1" Then
            strsql = "SELECT 内容 FROM 設定 WHERE 項目 = '" & str項目名 & _
                     "個別設定_" & str氏名.Replace("　", "").Replace(" ", "").Replace("'", "''") & _
                     "'"
        Else
            strsql = "SELECT 内容 FROM 設定 WHERE 項目 = '" & str項目名 & "'"
        End If

        strTMP = ""
        rs = G_MyDB.OpenRecordset(strsql, Type:=RecordsetTypeEnum.dbOpenForwardOnly)
        If Not rs.EOF Then
            strTMP = Fun_NulltoEmpty(rs.Fields("内容"))
            ' A row whose content is empty or null counts as "0".
            If strTMP = "" Then strTMP = "0"
        End If
        rs.Close()
        ' str内容 ends as "0" both when no row is found and when the content is empty, and the
        ' function returns True on every path. Database errors are not caught, so they propagate
        ' to the caller.
        If strTMP <> "" Then
            str内容 = strTMP
            Fun_設定値取得_個人法人個別設定取得 = True
        Else
            str内容 = "0"
            Fun_設定値取得_個人法人個別設定取得 = True
        End If

    End Function

    Public Function Fun_端末別設定値取得(ByVal str項目 As String, _
                                         ByRef str内容 As String) As Boolean
        Dim i As Integer

        Try
            str内容 = ""
            ' The array is scanned from index 1, so element 0 is never read or written by this
            ' pair of functions.
            For i = 1 To UBound(G_端末別設定)
                ' The first entry with a matching key and content that is not Nothing wins. When
                ' no entry matches, str内容 stays "".
                If G_端末別設定(i).項目 = str項目 AndAlso Not G_端末別設定(i).内容 Is Nothing Then
                    str内容 = G_端末別設定(i).内容
                    Exit For
                End If
            Next i

            Fun_端末別設定値取得 = True
        Catch ex As Exception
            Fun_端末別設定値取得 = False
        End Try
    End Function

    Public Function Fun_端末別設定値保存(ByVal str項目 As String, _
                                         ByVal str内容 As String) As Boolean
        Dim i As Integer
        Dim blnEXIST As Boolean
        Try
            blnEXIST = False

            ' An existing key is overwritten in place, and only its first occurrence is changed.
            For i = 1 To UBound(G_端末別設定)
                If G_端末別設定(i).項目 = str項目 Then
                    G_端末別設定(i).内容 = str内容
                    blnEXIST = True
                    Exit For
                End If
            Next i

            If blnEXIST = False Then
                ' A new key grows the array by one element and is stored at the new upper bound.
                ReDim Preserve G_端末別設定(UBound(G_端末別設定) + 1)
                G_端末別設定(UBound(G_端末別設定)).項目 = str項目
                G_端末別設定(UBound(G_端末別設定)).内容 = str内容
            End If
            Fun_端末別設定値保存 = True
        Catch ex As Exception
            Fun_端末別設定値保存 = False
        End Try
    End Function

    '********************************************************************************
    '   機能     :   住所の所在変換
    '   返り値   :
    '   機能説明 :
    '   備考     :
    '********************************************************************************
    Public Function Fun_住所所在変換(ByVal str住所 As String) As String

        ' Fixed place-name spellings are rewritten: most change a large "ケ" to the small "ヶ", 七ヶ浜町
        ' changes the other way to "ケ", and 八ツ沢 changes to the small "ッ".
        If InStr(str住所, "遠賀郡芦屋町緑ケ丘") > 0 Then str住所 = str住所.Replace("遠賀郡芦屋町緑ケ丘", "遠賀郡芦屋町緑ヶ丘")
        If InStr(str住所, "さいたま市南区大字広ケ谷戸") > 0 Then str住所 = str住所.Replace("さいたま市南区大字広ケ谷戸", "さいたま市南区大字広ヶ谷戸")
        If InStr(str住所, "宮城郡七ヶ浜町") > 0 Then str住所 = str住所.Replace("宮城郡七ヶ浜町", "宮城郡七ケ浜町")
        If InStr(str住所, "北見市緑ケ丘") > 0 Then str住所 = str住所.Replace("北見市緑ケ丘", "北見市緑ヶ丘")
        If InStr(str住所, "上野原市八ツ沢") > 0 Then str住所 = str住所.Replace("上野原市八ツ沢", "上野原市八ッ沢")

        Fun_住所所在変換 = str住所
    End Function

End Module
