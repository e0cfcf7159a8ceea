' Reshapes a site-right ratio into full-width kanji "X分のY" form and supplies the fixed choice
' lists that the forms show. The land category, building type, roof and structure lists are read
' from the 項目 table by 種別 in 表示順 order. When the table gives no rows, each list falls back to a
' built-in list, and either way it is returned as one Chr(9)-joined string. Two routines fill
' floor-count combo boxes. One routine swaps certain characters for private-use code points when
' the 外字切替 setting is 1. One strips leading area words from a space-separated address, and one
' splits a legal affairs bureau name into its main-office and branch parts with their suffixes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module mod共通関数
	
    '============================================================
	'   機能：敷地権割合を『●分の●』の形に変換
	' 戻り値：敷地権割合変換後の値
	'   引数：str敷地権割合 - 敷地権割合の値
	'============================================================
	Public Function Fun_敷地権割合変換(ByVal str敷地権割合 As String) As String

        '文字列を返す場合、返す文字列と同名の変数を使って戻り値にすれば良い。
        Dim i As Double
        Dim j As Double
        Dim ans As String

        ' Setting the result first means every early Exit Function returns the input untouched;
        ' later reassignments of str敷地権割合 do not change it.
        Fun_敷地権割合変換 = str敷地権割合

        ' The empty Catch swallows any exception, so the caller gets the input text back, or the
        ' line-77 value if only the wide conversion failed.
        Try

            '値が入っていなければ処理せず終了
            If Trim(str敷地権割合) = "" Then Exit Function

            '全角のスラッシュを半角に置換
            If InStr(str敷地権割合, "/") > 0 Or InStr(str敷地権割合, "／") > 0 Then
                str敷地権割合 = str敷地権割合.Replace("／", "/")
                ' The slash form is turned around into the 分の form, with the part after the slash
                ' placed first: "123/4567" becomes "4567分の123".
                str敷地権割合 = VB.Mid(str敷地権割合, InStr(str敷地権割合, "/") + 1) & "分の" & VB.Mid(str敷地権割合, 1, InStr(str敷地権割合, "/") - 1)
            End If

            '敷地権割合に｢分の｣が無い場合は処理せず終了
            If InStr(str敷地権割合, "分の") = 0 Then Exit Function

            '敷地権割合に ｢万｣が入っている場合は処理せず終了
            '敷地権割合に ｢億｣が入っている場合は処理せず終了
            If InStr(str敷地権割合, "万") > 0 Or InStr(str敷地権割合, "億") > 0 Then Exit Function

            '分子
            Dim strぶんし As String

            '分母
            Dim strぶんぼ As String

            '分子を取得
            strぶんし = VB.Left(str敷地権割合, InStr(str敷地権割合, "分の") - 1)

            '分母を取得
            strぶんぼ = VB.Mid(str敷地権割合, InStr(str敷地権割合, "分の") + 2)

            '分子を数値に変換
            strぶんし = RomaNumAll(strぶんし, False)
            ' The text before 分の is held in strぶんし and the text after it in strぶんぼ. Each is passed
            ' through RomaNumAll and Fun_Kingaku_Modosi, then made half-width for Fun_CDbl, and
            ' finally rewritten by Fun_str漢字数値変換.
            strぶんし = Fun_Kingaku_Modosi(strぶんし)

            '分母を数値に変換
            strぶんぼ = RomaNumAll(strぶんぼ, False)
            strぶんぼ = Fun_Kingaku_Modosi(strぶんぼ)

            '分子を漢字に変換

            '全角を半角に変換
            ans = StrConv(RomaNumAll(strぶんし, False), VbStrConv.Narrow)
            '数字をCDblで変換
            i = Fun_CDbl(ans)
            '漢字に変換
            strぶんし = Fun_str漢字数値変換(i)

            '分母を漢字に変換
            '全角を半角に変換
            ans = StrConv(RomaNumAll(strぶんぼ, False), VbStrConv.Narrow)
            '数字をCDblで変換
            j = Fun_CDbl(ans)
            '漢字に変換
            strぶんぼ = Fun_str漢字数値変換(j)

            ' The parts are joined in the order they were read, so "4567分の123" keeps 4567 before
            ' 分の, and the whole result is then made full-width.
            Fun_敷地権割合変換 = strぶんし & "分の" & strぶんぼ
            Fun_敷地権割合変換 = StrConv(Fun_敷地権割合変換, VbStrConv.Wide)

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Every entry is prefixed with Chr(9), so the result starts with a tab and splitting on Chr(9)
    ''' yields an empty first element.
    ''' </summary>
    Public Function Fun_地目リスト取得() As String
        Dim SQL As String

        Dim Ret As String
        Ret = ""

        Dim 二字空白 As String = "0"
        ' 二字空白 keeps "0" unless Fun_設定値取得 replaces it; it affects only the built-in fallback,
        ' never rows read from the table.
        Call Fun_設定値取得("二字空白", 二字空白)

        SQL = "SELECT * FROM 項目 WHERE 種別 = '【土地】地目' ORDER BY 表示順"


        Using DT = Fun_GetTableDataMDB(SQL)

            ' A Nothing table and an empty table both fall through to the built-in list.
            If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then

                For i As Integer = 0 To DT.Rows.Count - 1
                    Ret = Ret & Chr(9) & DT.Rows(i)("内容").ToString()
                Next

            Else

                If 二字空白 = "0" Then
                    Ret = Chr(9) & "宅地" & Chr(9) & "公衆用道路" & Chr(9) & "雑種地" & Chr(9) & "田" & Chr(9) & "畑" & Chr(9) & _
                          "塩田" & Chr(9) & "鉱泉地" & Chr(9) & "池沼" & Chr(9) & "山林" & Chr(9) & _
                          "牧場" & Chr(9) & "原野" & Chr(9) & "墓地" & Chr(9) & "境内地" & Chr(9) & "運河用地" & Chr(9) & _
                          "水道用地" & Chr(9) & "用悪水路" & Chr(9) & "ため池" & Chr(9) & "堤" & Chr(9) & "井溝" & Chr(9) & "保安林" & Chr(9) & "公園"
                Else
                    Ret = Chr(9) & "宅　地" & Chr(9) & "公衆用道路" & Chr(9) & "雑種地" & Chr(9) & "田" & Chr(9) & "畑" & Chr(9) & _
                          "塩　田" & Chr(9) & "鉱泉地" & Chr(9) & "池　沼" & Chr(9) & "山　林" & Chr(9) & _
                          "牧　場" & Chr(9) & "原　野" & Chr(9) & "墓　地" & Chr(9) & "境内地" & Chr(9) & "運河用地" & Chr(9) & _
                          "水道用地" & Chr(9) & "用悪水路" & Chr(9) & "ため池" & Chr(9) & "堤" & Chr(9) & "井　溝" & Chr(9) & "保安林" & Chr(9) & "公　園"
                End If
            End If


        End Using

        Return Ret

    End Function

    ''' <summary>
    ''' Building types follow the same rule as the land list: table rows when there are any,
    ''' otherwise a built-in list with a leading tab per entry.
    ''' </summary>
    Public Function Fun_種類リスト取得() As String
        Dim SQL As String

        Dim Ret As String
        Ret = ""
        Dim 二字空白 As String = "0"
        Call Fun_設定値取得("二字空白", 二字空白)

        Dim bln字空白あり As Boolean

        ' All columns are selected, but only 内容 is read.
        SQL = "SELECT * FROM 項目 WHERE 種別 = '建物種類' ORDER BY 表示順 "

        Using DT = Fun_GetTableDataMDB(SQL)

            If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then

                For i As Integer = 0 To DT.Rows.Count - 1
                    Ret = Ret & Chr(9) & DT.Rows(i)("内容").ToString()
                Next

            Else
                Dim sb As New System.Text.StringBuilder
                bln字空白あり = IIf(二字空白 = "0", False, True)

                sb.Length = 0
                sb.Append(Chr(9) & IIf(bln字空白あり, "居　宅", "居宅"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "店　舗", "店舗"))
                sb.Append(Chr(9) & "事務所")
                sb.Append(Chr(9) & "共同住宅")
                sb.Append(Chr(9) & "寄宿舎")
                sb.Append(Chr(9) & IIf(bln字空白あり, "旅　館", "旅館"))
                sb.Append(Chr(9) & "料理店")
                sb.Append(Chr(9) & IIf(bln字空白あり, "工　場", "工場"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "倉　庫", "倉庫"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "車　庫", "車庫"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "物　置", "物置"))
                sb.Append(Chr(9) & "発電所")
                sb.Append(Chr(9) & "変電所")
                sb.Append(Chr(9) & IIf(bln字空白あり, "校　舎", "校舎"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "講　堂", "講堂"))
                sb.Append(Chr(9) & "研究所")
                sb.Append(Chr(9) & IIf(bln字空白あり, "病　院", "病院"))
                sb.Append(Chr(9) & "診療所")
                sb.Append(Chr(9) & "集会所")
                sb.Append(Chr(9) & "公会堂")
                sb.Append(Chr(9) & "停車場")
                sb.Append(Chr(9) & IIf(bln字空白あり, "劇　場", "劇場"))
                sb.Append(Chr(9) & "映画館")
                sb.Append(Chr(9) & "遊技場")
                sb.Append(Chr(9) & "競技場")
                sb.Append(Chr(9) & "野球場")
                sb.Append(Chr(9) & "競馬場")
                sb.Append(Chr(9) & "公衆浴場")
                sb.Append(Chr(9) & "火葬場")
                sb.Append(Chr(9) & "守衛所")
                sb.Append(Chr(9) & IIf(bln字空白あり, "茶　室", "茶室"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "温　室", "温室"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "蚕　室", "蚕室"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "便　所", "便所"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "鶏　舎", "鶏舎"))
                sb.Append(Chr(9) & "酪農舎")
                sb.Append(Chr(9) & "給油所")
                sb.Append(Chr(9) & "作業所")
                sb.Append(Chr(9) & "プレハブ")
                Ret = sb.ToString()

            End If

        End Using



        Return Ret

    End Function

    ''' <summary>
    ''' The roof-covering fallback holds a set of names ending in ぶき followed by a set ending in 葺.
    ''' </summary>
    Public Function Fun_屋根リスト取得() As String

        Dim SQL As String
        Dim Ret As String
        Ret = ""
        Dim 二字空白 As String = "0"
        Call Fun_設定値取得("二字空白", 二字空白)

        Dim bln字空白あり As Boolean
        SQL = "SELECT 内容 FROM 項目 WHERE 種別 = '屋根種類' ORDER BY 表示順 "

        Using DT = Fun_GetTableDataMDB(SQL)

            If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then

                For i As Integer = 0 To DT.Rows.Count - 1
                    Ret = Ret & Chr(9) & DT.Rows(i)("内容").ToString()
                Next

            Else
                Dim sb As New System.Text.StringBuilder
                bln字空白あり = IIf(二字空白 = "0", False, True)

                sb.Length = 0
                sb.Append(Chr(9) & "かわらぶき")
                sb.Append(Chr(9) & "スレートぶき")
                sb.Append(Chr(9) & "亜鉛メッキ鋼板ぶき")
                sb.Append(Chr(9) & "瓦亜鉛メッキ鋼板ぶき")
                sb.Append(Chr(9) & "草ぶき")
                sb.Append(Chr(9) & "陸屋根")
                sb.Append(Chr(9) & "セメント瓦ぶき")
                sb.Append(Chr(9) & "アルミニューム板ぶき")
                sb.Append(Chr(9) & "板ぶき")
                sb.Append(Chr(9) & "杉皮ぶき")
                sb.Append(Chr(9) & "石板ぶき")
                sb.Append(Chr(9) & "銅板ぶき")
                sb.Append(Chr(9) & "ルーフィングぶき")
                sb.Append(Chr(9) & "ビニール板ぶき")
                ' Only 瓦葺, 草葺 and 板葺 react to the setting; the other entries are fixed.
                sb.Append(Chr(9) & IIf(bln字空白あり, "瓦　葺", "瓦葺"))
                sb.Append(Chr(9) & "スレート葺")
                sb.Append(Chr(9) & "亜鉛メッキ鋼板葺")
                sb.Append(Chr(9) & "瓦亜鉛メッキ鋼板葺")
                sb.Append(Chr(9) & IIf(bln字空白あり, "草　葺", "草葺"))
                sb.Append(Chr(9) & "セメント瓦葺")
                sb.Append(Chr(9) & "アルミニユーム板葺")
                sb.Append(Chr(9) & IIf(bln字空白あり, "板　葺", "板葺"))
                sb.Append(Chr(9) & "杉皮葺")
                sb.Append(Chr(9) & "石板葺")
                sb.Append(Chr(9) & "銅板葺")
                sb.Append(Chr(9) & "ルーフィング葺")
                sb.Append(Chr(9) & "ビニール板葺")
                Ret = sb.ToString()

            End If

        End Using

        Return Ret

    End Function

    ''' <summary>
    ''' Structure materials come from 種別 '構成材料' under the same table-first rule; in the fallback
    ''' only 木造 and 石造 take the spaced form.
    ''' </summary>
    Friend Function Fun_構造リスト取得() As String
        Dim SQL As String

        Dim Ret As String
        Ret = ""
        Dim 二字空白 As String = "0"
        Call Fun_設定値取得("二字空白", 二字空白)
        Dim bln字空白あり As Boolean
        SQL = "SELECT 内容 FROM 項目 WHERE 種別 = '構成材料' ORDER BY 表示順 "

        Using DT = Fun_GetTableDataMDB(SQL)

            If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then

                For i As Integer = 0 To DT.Rows.Count - 1
                    Ret = Ret & Chr(9) & DT.Rows(i)("内容").ToString()
                Next

            Else
                Dim sb As New System.Text.StringBuilder
                bln字空白あり = IIf(二字空白 = "0", False, True)

                sb.Length = 0
                sb.Append(Chr(9) & IIf(bln字空白あり, "木　造", "木造"))
                sb.Append(Chr(9) & IIf(bln字空白あり, "石　造", "石造"))
                sb.Append(Chr(9) & "れんが造")
                sb.Append(Chr(9) & "コンクリートブロック造")
                sb.Append(Chr(9) & "鉄骨造")
                sb.Append(Chr(9) & "鉄筋コンクリート造")
                sb.Append(Chr(9) & "鉄骨鉄筋コンクリート造")
                sb.Append(Chr(9) & "軽量鉄骨造")
                sb.Append(Chr(9) & "土蔵造")
                sb.Append(Chr(9) & "木骨石造")
                sb.Append(Chr(9) & "木骨煉瓦造")
                Ret = sb.ToString()

            End If

        End Using

        Return Ret

    End Function

    ''' <summary>
    ''' The combo is reset to a blank first entry followed by 1階 to 60階, so index 0 means no floor
    ''' count and index n means n floors.
    ''' </summary>
    Public Sub Sub_コンボ地上階数設定(ByRef cmb階数 As System.Windows.Forms.ComboBox)

        cmb階数.Items.Clear()
        cmb階数.Items.Add("")

        For i As Integer = 1 To 60
            Dim s As String = i & "階"
            s = StrConv(s, VbStrConv.Narrow)

            cmb階数.Items.Add(s)

        Next

    End Sub
    ''' <summary>
    ''' Same layout as the above-ground version, but only 1階 to 5階, again with the blank entry at
    ''' index 0.
    ''' </summary>
    Public Sub Sub_コンボ地下階数設定(ByRef cmb階数 As System.Windows.Forms.ComboBox)

        cmb階数.Items.Clear()
        cmb階数.Items.Add("")

        For i As Integer = 1 To 5
            Dim s As String = i & "階"
            s = StrConv(s, VbStrConv.Narrow)

            cmb階数.Items.Add(s)

        Next

    End Sub

    ''' <summary>
    ''' Returns funcStr with some characters swapped for Private Use Area code points when 外字切替 is
    ''' 1; with any other value the text comes back unchanged, and funcStr itself is never modified.
    ''' </summary>
    Public Function AutoSeekDrop(ByRef funcStr As String) As String
        On Error GoTo Err_Renamed
        Dim i As Integer
        Dim AutoProcFlg As Byte
        Dim strBuf As String
        Dim ret As String

        strBuf = ""
        ret = ""
        AutoProcFlg = 0

        'レジストリから外字処理有無を取得
        Call Fun_設定値取得("外字切替", strBuf)

        ' A missing or zero setting leaves AutoProcFlg at 0; any other number is stored, but only
        ' 1 turns the substitutions on.
        If Fun_NulltoZero(strBuf) = 0 Then
            AutoProcFlg = 0
        Else
            AutoProcFlg = Fun_NulltoZero(strBuf)
        End If

        '葛->葛ヶ (AODのフォントで構成されている文字(D6A0～D7A1))
        For i = 1 To Len(funcStr)
            ' Each character is copied into ret in turn, and only 葛 is replaced, by U+E022.
            strBuf = Mid(funcStr, i, 1)

            Select Case strBuf
                Case "葛"
                    If AutoProcFlg = 1 Then
                        strBuf = ChrW(&HE022)       '葛 -> 葛ヶ
                    End If
            End Select

            ret = ret & strBuf

        Next

        If AutoProcFlg = 1 Then
            '増穂町舂米 -> 増穂町舂米
            If InStr(ret, "増穂町舂米") > 0 Then
                ' InStr gives the 1-based start p of the match, so Left keeps up to 町, U+E0B0
                ' takes the place of 舂, and Mid from p+4 resumes at 米. E.g. for "X増穂町舂米", p is 2,
                ' which gives "X増穂町" + U+E0B0 + "米". Only the first occurrence changes.
                ret = Left(ret, InStr(ret, "増穂町舂米") + 2) & ChrW(&HE0B0) & Mid(ret, InStr(ret, "増穂町舂米") + 4)
            End If

            '朝来市佐嚢 -> 朝来市佐嚢
            If InStr(ret, "朝来市佐嚢") > 0 Then
                ' The same splice one character further in: Left(ret, p+3) keeps up to 佐, U+E0B1
                ' replaces 嚢, and Mid from p+5 continues after it.
                ret = Left(ret, InStr(ret, "朝来市佐嚢") + 3) & ChrW(&HE0B1) & Mid(ret, InStr(ret, "朝来市佐嚢") + 5)
            End If
        End If

        AutoSeekDrop = ret

        Exit Function
' On a runtime error the number and description appear in a message box, and the function returns
' Nothing because no result was assigned.
Err_Renamed:
        MsgBox(VB.Err.Number & " " & VB.Err.Description)
    End Function

    ''' <summary>
    ''' Drops leading area words from a space-separated address and returns the rest trimmed. Only
    ''' words followed by a half-width space are examined, and intStart marks where the returned
    ''' text begins.
    ''' </summary>
    Public Function GetKaokubangou(ByRef strAdress As String) As String

        Dim FLG都道府県 As Boolean = False

        Dim FLG政令市 As Boolean = False

        Dim FLG郡 As Boolean = False

        Dim FLG東京特別区 As Boolean = False
        Dim FLG町村 As Boolean = False

        Dim intStart As Integer = 1

        Dim intEnd As Integer = 1

        Dim intNext As Integer

        ' intEnd is where the current word starts and intNext is the space after it; with no space
        ' at all the loop is skipped and the whole address comes back trimmed.
        intNext = InStr(intEnd, strAdress, " ")
        Dim chk As String = ""
        ' A leading or doubled space leaves chk empty, which matches no pattern and is simply
        ' stepped over.
        If intNext - intEnd > 0 Then
            chk = Trim(Mid(strAdress, intEnd, intNext - intEnd))
        End If

        Do Until intNext <= 0

            ' A word is classed by the first test that fits, in this order; 東京都 and 北海道 must match
            ' exactly.
            If chk Like "東京都" Or chk Like "北海道" Or chk Like "*府" Or chk Like "*県" Then
                FLG都道府県 = True

            ElseIf chk Like "*市" Then
                FLG政令市 = True

            ElseIf chk Like "*区" Then
                FLG東京特別区 = True
            ElseIf chk Like "*郡" Then
                FLG郡 = True
            ElseIf chk Like "*町" Or chk Like "*村" Then
                FLG町村 = True
            End If

            ' Prefecture and 郡 words are skipped and the scan continues, while ward, town and
            ' village words are skipped and end it.
            If FLG都道府県 Then
                intStart = intNext + 1
                FLG都道府県 = False
            End If

            If FLG政令市 Then
                ' For a listed city, intStart does not move and FLG政令市 stays set, so the next word
                ' (usually a ward) is skipped through Case Else and ends the scan. E.g. "愛知県 名古屋市
                ' 中区 栄 3" returns "栄 3", and "東京都 千代田区 丸の内 1" returns "丸の内 1".
                Select Case chk
                    Case "札幌市", "仙台市", "千葉市", "横浜市", "川崎市", "名古屋市", "京都市", "大阪市" _
                    , "神戸市", "広島市", "福岡市", "北九州市", "さいたま市"
                    Case Else
                        intStart = intNext + 1
                        Exit Do
                End Select
            End If

            If FLG東京特別区 Then
                intStart = intNext + 1
                Exit Do
            End If

            If FLG郡 Then
                intStart = intNext + 1
                FLG郡 = False
            End If

            If FLG町村 Then
                intStart = intNext + 1
                Exit Do
            End If

            intEnd = intNext + 1

            intNext = InStr(intEnd, strAdress, " ")
            chk = ""
            If intNext - intEnd > 0 Then
                chk = Trim(Mid(strAdress, intEnd, intNext - intEnd))
            End If

        Loop

        GetKaokubangou = Trim(Mid(strAdress, intStart))

    End Function

    ''' <summary>
    ''' 対象の法務局名から、本局、支局名を取得します。
    ''' </summary>
    Public Sub Sub_法務局名分轄(ByVal prm対象法務局 As String, ByRef prm本局 As String, ByRef prm本局敬称 As String, ByRef prm支局 As String, ByRef prm支局敬称 As String)

        '敬称"支局"には""支部""など出張所名系は含めないでください。

        Dim str法務局 As String = prm対象法務局

        ' All four outputs are cleared first, so every early exit leaves them empty rather than
        ' holding the caller's values.
        prm本局 = ""
        prm本局敬称 = ""
        prm支局 = ""
        prm支局敬称 = ""

        If str法務局 = "" Then Exit Sub


        ' lStart is a 0-based index where the branch part begins. It stays 0 when no 法務局 is found,
        ' so then the whole name is searched for a branch.
        Dim lStart As Integer = 0

        '本局
        If InStr(str法務局, "地方法務局") > 0 Then

            '●●地方法務局
            prm本局 = str法務局.Substring(0, InStr(str法務局, "地方法務局") - 1)
            prm本局敬称 = "地方法務局"
            ' InStr is 1-based, so adding 4 gives the 0-based index just after 地方法務局. E.g.
            ' "A地方法務局B出張所" gives 2 + 4 = 6, which points at B.
            lStart = InStr(str法務局, "地方法務局") + 4

        ElseIf InStr(str法務局, "法務局") > 0 Then

            '●●法務局
            prm本局 = str法務局.Substring(0, InStr(str法務局, "法務局") - 1)
            prm本局敬称 = "法務局"
            ' Same step for the three-character 法務局: the 1-based position plus 2.
            lStart = InStr(str法務局, "法務局") + 2

        End If

        ' Nothing follows the main-office part, so the branch outputs stay empty.
        If lStart >= Len(str法務局) Then
            Exit Sub
        End If

        ' 出張所 is tested before 支局, and the branch is the text from lStart up to the suffix. E.g.
        ' "A地方法務局B出張所" gives 本局 "A", 本局敬称 "地方法務局", 支局 "B" and 支局敬称 "出張所".
        If InStr(str法務局.Substring(lStart), "出張所") > 0 Then

            '●●出張所
            prm支局 = str法務局.Substring(lStart, InStr(str法務局.Substring(lStart), "出張所") - 1)
            prm支局敬称 = "出張所"

        ElseIf InStr(str法務局, "支局") > 0 Then

            prm支局 = str法務局.Substring(lStart, InStr(str法務局.Substring(lStart), "支局") - 1)
            prm支局敬称 = "支局"

        End If

    End Sub

End Module
