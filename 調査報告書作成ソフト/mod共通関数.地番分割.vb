' Splits an address string in place into a leading place part, left in str所在, and a trailing
' lot-number part, written to str地番; both are passed ByRef. Area-specific rules run first, and
' each exits as soon as it makes a cut. Otherwise a general pass finds a marker (番地, 番, －, a
' separator or the end of the text), walks backward over the characters allowed in a lot number,
' and cuts there. Before any rule runs, the set of allowed characters and two flags are narrowed
' for certain places, and they steer the later steps. Every exit, including a caught exception,
' passes through the Finally block that trims both strings.
Partial Module mod共通関数

    ''--------------------------------------------------------------------------------
    ''    機能      :地番を分離する
    ''
    ''    返り値    :なし
    ''
    ''    機能説明  :地番を分離する
    ''
    ''--------------------------------------------------------------------------------

    Public Sub Sub_地番分割(ByRef str所在 As String, ByRef str地番 As String, Optional ByVal str管轄 As String = "")

        Dim intId As Integer, i As Integer
        Dim Befstring As String, Ichistring As String
        ' Characters counted as part of a lot number when scanning backward from a marker; the cut
        ' falls at the first character of the run of these that ends just before the marker.
        Dim TE_MOJI As String
        ' When True, a trailing iroha katakana letter of the place part may be moved onto the lot
        ' number at the end; it is cleared for the first group of places.
        Dim MYND_MOJI As Boolean
        ' When True, the general pass keeps a 甲, 乙 or 丙 that sits directly in front of the digit
        ' run with the lot number.
        Dim BANfg As Boolean
        Dim strTmp As String
        Dim strTBAN As Integer
        Dim strK As String
        Dim stJ As Integer
        Dim intTmp As Integer
        Dim i_MOJI As String

        Try
            ' Full-width underscores are removed before the copy, so strTmp and str所在 hold the
            ' same text; positions found in strTmp are used to cut str所在 throughout.
            str所在 = Replace(str所在, "＿", "")
            strTmp = str所在
            MYND_MOJI = True
            BANfg = True


            ' Default set: full-width digits, kanji numerals including 壱弐参, and the full-width
            ' slash.
            TE_MOJI = "１２３４５６７８９０一二三四五六七八九〇壱弐参／"

            ' If the address has any listed place name, or the optional str管轄 contains 金沢地方, only
            ' full-width digits and the slash count, so kanji numerals stay in the place part;
            ' both flags are also turned off.
            If InStr(str所在, "石川県") > 0 Or InStr(str所在, "金沢市") > 0 Or InStr(str所在, "かほく市") > 0 Or InStr(str所在, "白山市") > 0 Or InStr(str所在, "野々市市") > 0 Or _
                InStr(str所在, "能美郡") > 0 Or InStr(str所在, "河北郡") > 0 Or InStr(str所在, "小松市") > 0 Or InStr(str所在, "加賀市") > 0 Or InStr(str所在, "能美市") > 0 Or _
                InStr(str所在, "七尾市") > 0 Or InStr(str所在, "羽咋市") > 0 Or InStr(str所在, "羽咋郡") > 0 Or InStr(str所在, "鹿島郡") > 0 Or InStr(str所在, "輪島市") > 0 Or _
                InStr(str所在, "珠洲市") > 0 Or InStr(str所在, "鳳珠郡") > 0 Or InStr(str管轄, "金沢地方") > 0 Then
                TE_MOJI = "１２３４５６７８９０／"
                MYND_MOJI = False
                BANfg = False
            End If

            ' Here only the character set is narrowed; both flags stay on.
            If InStr(str所在, "石巻市北村") > 0 Then
                TE_MOJI = "１２３４５６７８９０／"
            End If

            If InStr(strTmp, "大崎市鹿島台広長") > 0 Then
                ' The search for 番地 starts at the name's position plus 8, which is the name's
                ' length, so only a 番地 after the name is used.
                If InStr(InStr(strTmp, "大崎市鹿島台広長") + 8, str所在, "番地") > 0 Then
                    strTBAN = InStr(InStr(strTmp, "大崎市鹿島台広長") + 8, str所在, "番地")
                    ' Walks back from the character before 番地 while characters are in the set; stJ
                    ' becomes the first character of that run. The name itself contains no set
                    ' characters and stops the walk, so stJ is always set here.
                    For intTmp = strTBAN - 1 To 1 Step -1
                        If InStr(TE_MOJI, Mid(strTmp, intTmp, 1)) = 0 Then
                            stJ = intTmp + 1
                            Exit For
                        End If
                    Next
                    ' The cut is made only when a 甲, 乙 or 丙 precedes the run, and that character
                    ' stays in the place part; for example 広長甲１２番地 gives 広長甲 and １２番地. Otherwise
                    ' the general pass below handles the text.
                    If Mid(strTmp, stJ - 1, 1) = "甲" Or Mid(strTmp, stJ - 1, 1) = "乙" Or Mid(strTmp, stJ - 1, 1) = "丙" Then
                        str地番 = Mid(str所在, stJ)
                        str所在 = Left(str所在, stJ - 1)
                        Exit Sub
                    End If
                End If
            Else

                ' For these fixed prefixes the cut falls right after the matched literal, since
                ' the added offset is its length, so the trailing 甲 or 乙 stays in the place part.
                If InStr(str所在, "石川原四番甲") > 0 Then
                    stJ = InStr(str所在, "石川原四番甲") + 6
                    str地番 = Mid(str所在, stJ)
                    str所在 = Left(str所在, stJ - 1)
                    Exit Sub
                ElseIf InStr(str所在, "旭市清和甲") > 0 Then
                    stJ = InStr(str所在, "旭市清和甲") + 5
                    str地番 = Mid(str所在, stJ)
                    str所在 = Left(str所在, stJ - 1)
                    Exit Sub
                ElseIf InStr(str所在, "旭市清和乙") > 0 Then
                    stJ = InStr(str所在, "旭市清和乙") + 5
                    str地番 = Mid(str所在, stJ)
                    str所在 = Left(str所在, stJ - 1)
                    Exit Sub

                ElseIf InStr(str所在, "鳥取市") > 0 Or InStr(str所在, "米子市") > 0 Or _
                    InStr(str所在, "東久留米市") = 0 And InStr(str所在, "久留米市") > 0 Or _
                    InStr(str所在, "筑後市") > 0 Or InStr(str所在, "大川市") > 0 Or InStr(str所在, "あわら市二面") > 0 Then
                    ' stJ is set just past the first matching city name, checked in the same order
                    ' as the test above, so the 字 search starts after it.
                    If InStr(str所在, "鳥取市") > 0 Then
                        stJ = InStr(str所在, "鳥取市") + 3
                    ElseIf InStr(str所在, "米子市") > 0 Then
                        stJ = InStr(str所在, "米子市") + 3
                    ElseIf InStr(str所在, "久留米市") > 0 Then
                        stJ = InStr(str所在, "久留米市") + 4
                    ElseIf InStr(str所在, "筑後市") > 0 Then
                        stJ = InStr(str所在, "筑後市") + 3
                    ElseIf InStr(str所在, "大川市") > 0 Then
                        stJ = InStr(str所在, "大川市") + 3
                    ElseIf InStr(str所在, "あわら市二面") > 0 Then
                        stJ = InStr(str所在, "あわら市二面") + 6
                    End If
                    ' Finds the first 字 after the city; without one, these places fall through to
                    ' the later rules.
                    stJ = InStr(stJ, str所在, "字")
                    If stJ > 0 Then
                        If InStr(str所在, "大川市") > 0 Then
                            ' For 大川市, a 宮ノ前ノ after 字 puts stJ on its second ノ; otherwise the
                            ' first ノ after 字 is used, as for the other cities.
                            If InStr(stJ + 1, str所在, "宮ノ前ノ") > 0 Then
                                stJ = InStr(stJ + 1, str所在, "宮ノ前ノ") + 3
                            Else
                                stJ = InStr(stJ + 1, str所在, "ノ")
                            End If
                        Else
                            stJ = InStr(stJ + 1, str所在, "ノ")
                        End If
                        If stJ > 0 Then
                            Ichistring = Mid(str所在, stJ + 1, 1)
                            Befstring = Mid(str所在, stJ - 1, 1)
                            ' The cut is made after the single kanji numeral that follows ノ, but
                            ' only if the character before ノ is not a numeral; for example …ノ二１５
                            ' splits into …ノ二 and １５.
                            If InStr("一二三四五六七八九〇壱弐参", Ichistring) > 0 And InStr("一二三四五六七八九〇壱弐参", Befstring) = 0 Then
                                stJ = stJ + 2
                                str地番 = Mid(str所在, stJ)
                                str所在 = Left(str所在, stJ - 1)
                                Exit Sub
                            End If
                        End If
                    End If

                End If
            End If


            ' A single Nothing element marks that no area list was chosen; the check after the
            ' chain relies on it.
            Dim tmpAryTB() As String = New String(0) {}

            ' Each branch picks one area's section names, which end in kanji numerals; only the
            ' first matching area branch applies.
            If InStr(str所在, "大崎市田尻小塩") > 0 Then
                tmpAryTB = Split("小塩一,小塩二,塩沢一,塩沢二,袖沢一,袖沢二,中北一,中北二,要害二,切伏下一,切伏下二,障子合一,障子合二,東沢田一,東沢田二", ",")
            ElseIf InStr(str所在, "大崎市田尻沼部") > 0 Then
                tmpAryTB = Split("北久保二,山崎一", ",")
            ElseIf InStr(str所在, "大崎市田尻大沢") > 0 Then
                tmpAryTB = Split("辰沢二,辰沢三,塚越一,塚越二,百々一,百々三,水入一,荒屋敷一,荒屋敷二,泉ケ崎一,泉ケ崎二,泉ケ崎三,岩穴前一,岩穴前二,滝ノ入一,田部堂一,田部堂二,柳生前一,柳生前二,谷地中一,北谷地中一,清水ケ入一,清水ケ入二", ",")

            ElseIf InStr(str所在, "遠田郡涌谷町涌谷") > 0 Then
                tmpAryTB = Split("追戸一,大崩三,大崩五,境沢一,境沢二,猿手一,猿手三,内作田一,内作田二,上谷地一,上谷地二,上谷地三,上谷地四,上谷地五,上谷地六,上谷地七,上谷地九,上谷地十,上谷崎一,上谷崎二,上谷崎三,洞ケ崎一,洞ケ崎二,八方谷一,八方谷二,八方谷三,大崩前一,大崩前二,滝の沢一,滝の沢二,滝の沢三,上谷地十一", ",")

            ElseIf InStr(str所在, "石巻市北村") > 0 Then
                tmpAryTB = Split("鐙上一,鐙上二,漆房一,漆房二,漆房三,大尻二,大尻三,金堂一,金堂二,桑柄一,桑柄二,桑柄四,小崎一,沢田一,沢田二,下田一,下田三,俵庭一,俵庭二,俵庭四,俵庭五,長沢一,踏返一,踏返二,一ノ矢一,金洗沢一,笹目立一,笹目立二,鹿ノ沢一,瀬砂崎一,瀬砂崎二,高地谷一,高地谷二,鳥ノ巣一,鳥ノ巣三,中ノ沢一,中ノ沢二,奈羅山一,奈羅山二,幕ケ崎一,幕ケ崎二,松ケ崎一", ",")

            ElseIf InStr(str所在, "遠田郡涌谷町箟岳") > 0 Then
                tmpAryTB = Split("産仮小屋一,産仮小屋二,産仮小屋三", ",")

            ElseIf InStr(str所在, "伊具郡丸森町") > 0 Then
                tmpAryTB = Split("鳥屋一,四重麦一,四重麦二,四重麦三,四重麦四,四重麦五,四重麦六,四重麦七", ",")

            ElseIf InStr(str所在, "遠田郡美里町") > 0 Then
                tmpAryTB = Split("鳥谷坂一,鳥谷坂二", ",")

            ElseIf InStr(str所在, "宮城郡松島町高城") > 0 Then
                tmpAryTB = Split("愛宕一,愛宕二,愛宕三,居網一,居網二,小森一,小森二,反町一,反町二,反町三,反町四,反町五,田中一,田中二,動伝一,動伝二,動伝三,馬場一,馬場二,町東一,町東二,明神一,明神二,明神三,明神四,迎山一,迎山二,迎山三,城内一,城内二,石田沢一,石田沢二,井戸江一,三居山一,三居山二,帰命院下一", ",")

            ElseIf InStr(str所在, "遠田郡涌谷町小塚") > 0 Then
                tmpAryTB = Split("坪路一,中野一,中野二,中野三,権現田一,桜清水二,追戸沢一,追戸沢二", ",")

            ElseIf InStr(str所在, "石巻市広渕") > 0 Then
                tmpAryTB = Split("柏一,砂一,砂三,砂四,女形一,女形二,女形四,寺前一,町浦一,町浦二,町南一,町南二,山陰一,山陰二,川羽沼一,物見沢一", ",")
            ElseIf InStr(str所在, "大崎市田尻北小牛田") > 0 Then
                tmpAryTB = Split("宅地一,宅地二", ",")
            ElseIf InStr(str所在, "伊達郡桑折町") > 0 Then
                tmpAryTB = Split("桑島一,桑島二,桑島三,桑島四,桑島五,寺坂一,寺坂二,砂子沢一,砂子沢二,砂子沢三,砂子沢四,砂子沢五", ",")
            ElseIf InStr(str所在, "国見町藤田") > 0 Then
                tmpAryTB = Split("沖三,沢田一,日向一,鶉町一,鶉町二,鶉町三,鶉町四,皀林一,沢田一,沢田二,沢田三,沢田四,滝川一,滝川二,滝川三,滝川四,中沢一,中沢二,中沢三,中沢四,中沢五,中沢六,滑沢一,滑沢二,滑沢三,日向一,日向二,日向三,日渡一,日渡二,日渡三,日渡四,藤田一,藤田二,町尻一,町尻二,南沖二,一丁田一,一丁田二,一丁田三,大枝道一,大枝道二,大枝道三,三本木一,三本木二,三本木三,天王畑一,天王畑二", ",")
            ElseIf InStr(str所在, "伊達市箱崎") > 0 Then
                tmpAryTB = Split("梁下一,梁下三,中川原一,中川原二", ",")
            ElseIf InStr(str所在, "南会津郡南会津町関本") > 0 Then
                tmpAryTB = Split("百一", ",")
            ElseIf InStr(str所在, "鳴門市大麻町市場") > 0 Then
                tmpAryTB = Split("川向一,川向二,川向三", ",")
            ElseIf InStr(str所在, "一宮市北今") > 0 Then
                tmpAryTB = Split("再鳥一", ",")
            ElseIf InStr(str所在, "上川郡美瑛町") > 0 Then
                tmpAryTB = Split("大三", ",")
            ElseIf InStr(str所在, "むつ市川内町") > 0 Then
                tmpAryTB = Split("大五", ",")
            ElseIf InStr(str所在, "房郡鋸南町") > 0 Then
                tmpAryTB = Split("大六", ",")
            ElseIf InStr(str所在, "田村郡小野町上羽出庭") > 0 Or InStr(str所在, "田村郡小野町塩庭") > 0 Then
                tmpAryTB = Split("大六", ",")
            ElseIf InStr(str所在, "高松市香川町大野") > 0 Then
                tmpAryTB = Split("小三", ",")
            ElseIf InStr(str所在, "弥富市鯏浦町") > 0 Then
                tmpAryTB = Split("上六,中六,小六,浦六,方六", ",")
            ElseIf InStr(str所在, "諏訪郡富士見町境") > 0 Then
                tmpAryTB = Split("小六", ",")
            ElseIf InStr(str所在, "大町市常盤") > 0 Then
                tmpAryTB = Split("上一,下一", ",")
            ElseIf InStr(str所在, "奥州市前沢区") > 0 Then
                tmpAryTB = Split("小六,生母小六", ",")
            ElseIf InStr(str所在, "三次市三和町") > 0 Then
                tmpAryTB = Split("上壱", ",")

            End If

            ' Entries are tried in list order, and the first one found in the address sets stJ
            ' just past it; later entries are not tried, even if the cut then fails.
            If UBound(tmpAryTB) >= 0 AndAlso tmpAryTB(0) IsNot Nothing Then
                stJ = 0
                For intTmp = 0 To UBound(tmpAryTB)
                    If InStr(str所在, tmpAryTB(intTmp)) > 0 Then
                        stJ = InStr(str所在, tmpAryTB(intTmp)) + tmpAryTB(intTmp).Length
                        Exit For
                    End If
                Next
                If stJ > 0 Then
                    ' The cut is made only when a full-width digit follows the section name;
                    ' otherwise processing goes on to the rules below.
                    If InStr("１２３４５６７８９０", Mid(str所在, stJ, 1)) > 0 Then
                        str地番 = Mid(str所在, stJ)
                        str所在 = Left(str所在, stJ - 1)
                        Exit Sub
                    End If
                End If

            End If


            ' For this area, stJ is first set to the last character before the first 、 (else ・,
            ' else ／), or to the text length when none of these occurs.
            If InStr(strTmp, "福岡市東区松島") > 0 Then
                If InStr(strTmp, "、") > 0 Then
                    stJ = InStr(strTmp, "、") - 1
                ElseIf InStr(strTmp, "・") > 0 Then
                    stJ = InStr(strTmp, "・") - 1
                ElseIf InStr(strTmp, "／") > 0 Then
                    stJ = InStr(strTmp, "／") - 1
                Else
                    stJ = strTmp.Length
                End If
                ' Applies when a 区 comes after the last 丁目 within those characters; the text
                ' between them must be numeric, and then the cut falls right after 丁目.
                If InStrRev(strTmp, "丁目", stJ) > 0 Then
                    If InStrRev(strTmp, "区", stJ) > InStrRev(strTmp, "丁目", stJ) Then
                        strK = Mid(strTmp, 1, stJ)
                        strK = Mid(strK, InStrRev(strK, "丁目") + 2)
                        strK = Mid(strK, 1, InStrRev(strK, "区") - 1)
                        If IsNumeric(strK) = True Then
                            str地番 = Mid(strTmp, InStrRev(strTmp, "丁目", stJ) + 2)
                            str所在 = Left(strTmp, InStrRev(strTmp, "丁目", stJ) + 1)
                            Exit Sub
                        End If
                    End If
                End If

            End If

            ' General pass: stJ will hold the position of the marker that the lot number ends
            ' against.
            stJ = 0

            If stJ = 0 Then
                ' The last 番地 is sought in the text before the first 、 or ・, or in the text up to
                ' the first ／, or else anywhere; InStrRev on a leading substring gives positions
                ' that are also valid in strTmp.
                If InStr(strTmp, "、") > 0 Then
                    stJ = InStrRev(strTmp.Substring(0, InStr(strTmp, "、") - 1), "番地")
                ElseIf InStr(strTmp, "・") > 0 Then
                    stJ = InStrRev(strTmp.Substring(0, InStr(strTmp, "・") - 1), "番地")
                ElseIf InStr(strTmp, "／") > 0 Then
                    stJ = InStrRev(strTmp, "番地", InStr(strTmp, "／"))
                Else
                    stJ = InStrRev(strTmp, "番地")
                End If
            End If

            ' The same search for a lone 番, used only when no 番地 was found.
            If stJ = 0 Then
                If InStr(strTmp, "、") > 0 Then
                    stJ = InStrRev(strTmp.Substring(0, InStr(strTmp, "、") - 1), "番")
                ElseIf InStr(strTmp, "・") > 0 Then
                    stJ = InStrRev(strTmp.Substring(0, InStr(strTmp, "・") - 1), "番")
                ElseIf InStr(strTmp, "／") > 0 Then
                    stJ = InStrRev(strTmp, "番", InStr(strTmp, "／"))
                Else
                    stJ = InStrRev(strTmp, "番")
                End If
                If stJ > 0 Then
                    ' A 番 followed by 町 is rejected and stJ goes back to 0; earlier 番 characters
                    ' are not tried.
                    If stJ < strTmp.Length Then
                        If Mid(strTmp, stJ + 1, 1) = "町" Then
                            stJ = 0
                        End If
                    End If
                End If
            End If

            ' The next fallback is the first full-width dash before a 、 or ・; when neither occurs,
            ' the whole text is searched, including the part past a ／.
            If stJ = 0 Then
                If InStr(strTmp, "、") > 0 Then
                    stJ = InStr(strTmp.Substring(0, InStr(strTmp, "、") - 1), "－")
                ElseIf InStr(strTmp, "・") > 0 Then
                    stJ = InStr(strTmp.Substring(0, InStr(strTmp, "・") - 1), "－")
                Else
                    stJ = InStr(strTmp, "－")
                End If
            End If

            ' The last fallback uses the separator itself, or one past the end, so the lot number
            ' is the digit run that ends the first item or the whole text.
            If stJ = 0 Then
                If InStr(strTmp, "、") > 0 Then
                    stJ = InStr(strTmp, "、")
                ElseIf InStr(strTmp, "・") > 0 Then
                    stJ = InStr(strTmp, "・")
                Else
                    If InStr(strTmp, "／") > 0 Then
                        stJ = InStr(strTmp, "／")
                    Else
                        stJ = strTmp.Length + 1
                    End If
                End If
            End If

            ' intId starts at stJ, so when the character before the marker is outside the set,
            ' intId stays equal to stJ. For example, in 本町１２番地 stJ is 5 at 番地; the walk stops at
            ' 町, so intId is 3, giving 本町 and １２番地.
            intId = stJ

            For i = stJ - 1 To 1 Step -1
                If InStr(TE_MOJI, Mid(strTmp, i, 1)) = 0 Then
                    intId = i + 1
                    Exit For
                Else
                    ' When every character before the marker is in the set, the run starts at the
                    ' first character.
                    If i = 1 Then
                        intId = 1
                    End If
                End If
            Next

            ' With no run, including the case stJ = 1, nothing is split unless the whole text
            ' before the marker is numeric or is 無; then all of it becomes the lot number. Other
            ' exits here leave str地番 as the caller passed it, apart from trimming.
            If intId = stJ Then
                If stJ = 1 Then
                    Exit Sub
                End If
                strK = Left(strTmp, stJ - 1)
                If IsNumeric(strK) = True Then
                    str所在 = ""
                    str地番 = strTmp
                    Exit Sub
                End If
                If strK = "無" Then
                    str所在 = ""
                    str地番 = strTmp
                    Exit Sub
                End If
                Exit Sub

            ElseIf intId = 2 Then
                If Mid(strTmp, 1, 1) = "甲" Or Mid(strTmp, 1, 1) = "乙" Or Mid(strTmp, 1, 1) = "丙" Or _
                    Mid(strTmp, 1, 1) = "い" Or Mid(strTmp, 1, 1) = "ろ" Or Mid(strTmp, 1, 1) = "は" Or Mid(strTmp, 1, 1) = "に" Or _
                    Mid(strTmp, 1, 1) = "ほ" Or Mid(strTmp, 1, 1) = "へ" Or Mid(strTmp, 1, 1) = "イ" Or _
                    Mid(strTmp, 1, 1) = "ロ" Or Mid(strTmp, 1, 1) = "ハ" Or Mid(strTmp, 1, 1) = "ニ" Or Mid(strTmp, 1, 1) = "ホ" Or Mid(strTmp, 1, 1) = "ヘ" Or _
                    Mid(strTmp, 1, 1) = "子" Or Mid(strTmp, 1, 1) = "丑" Or Mid(strTmp, 1, 1) = "寅" Or Mid(strTmp, 1, 1) = "卯" Or Mid(strTmp, 1, 1) = "辰" Or Mid(strTmp, 1, 1) = "巳" Or Mid(strTmp, 1, 1) = "無" Then
                    str所在 = ""
                    str地番 = strTmp
                    Exit Sub
                End If
            ElseIf intId > 1 And BANfg = True Then
                If strTmp.Substring(intId - 2, 1) = "甲" Or strTmp.Substring(intId - 2, 1) = "乙" Or strTmp.Substring(intId - 2, 1) = "丙" Then
                    intId = intId - 1
                End If
            End If

            ' The cut is made at intId; when intId is 1, the place part becomes empty and the
            ' whole text becomes the lot number.
            str地番 = Mid(str所在, intId)
            str所在 = Left(str所在, intId - 1)

            i_MOJI = "イロハニホヘトチリヌルヲ"

            ' If the lot number starts with a digit and the flag is on, a final iroha katakana
            ' letter of the place part moves to the front of the lot number, unless the character
            ' before that letter is katakana or 字.
            If IsNumeric(Mid(str地番, 1, 1)) And MYND_MOJI = True Then

                ' When the place part has one character or none, the Mid calls here get a start
                ' below 1 and throw; the Catch then keeps the split already made.
                If InStr(i_MOJI, Mid(str所在, str所在.Length, 1)) > 0 Then

                    ' The pattern allows zero or more katakana, so a single katakana character
                    ' matches; this empty branch then leaves the letter where it is.
                    If System.Text.RegularExpressions.Regex.IsMatch(Mid(str所在, str所在.Length - 1, 1), "^\p{IsKatakana}*$") Then
                    Else
                        If Mid(str所在, str所在.Length - 1, 1) = "字" Then
                        Else
                            str地番 = Mid(str所在, str所在.Length, 1) & str地番
                            str所在 = Mid(str所在, 1, str所在.Length - 1)
                        End If

                    End If

                End If

            End If

        Catch ex As Exception

        Finally
            ' Runs on every exit, including each Exit Sub and a swallowed exception; whatever has
            ' been assigned so far is trimmed, and a str地番 that was never assigned keeps the
            ' caller's value.
            str地番 = Trim(str地番)
            str所在 = Trim(str所在)
        End Try

    End Sub

End Module
