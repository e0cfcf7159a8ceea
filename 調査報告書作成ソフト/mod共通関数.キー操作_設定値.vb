' Shared helpers used across the program. They make Enter behave like Tab in FpSpread grids, read
' and write key/value rows of the 設定 table, reformat a building number through Sub_地番分割, and turn
' a jurisdiction name into a prefecture name. Sub_SetEnterSendTabKeySpread attaches the key
' handler to a grid, and Sub_SprMapEventDisable unbinds the grid's own Enter action. The two
' settings functions build SQL strings with quotes doubled and pass them to Fun_GetTableDataMDB or
' Fun_ExcuteNonQuery.
Imports FarPoint.Win.Spread

Partial Module mod共通関数

    ''' <summary>
    ''' KeyDown handler that reacts only to Enter, by sending a Tab keystroke to the active control
    ''' so focus moves on; every other key passes through untouched. e.Handled is not set here.
    ''' </summary>
    Private Sub Sub_KeyPressEnterToTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.Enter

                SendKeys.Send("{TAB}")


        End Select

    End Sub

    Friend Sub Sub_SetEnterSendTabKeySpread(ByVal objSpread As FpSpread)

        ' Each call adds another handler, so registering the same grid twice sends two Tabs per
        ' Enter.
        AddHandler objSpread.KeyDown, AddressOf Sub_KeyPressEnterToTab

    End Sub

    Friend Sub Sub_SprMapEventDisable(ByRef spSpread As FarPoint.Win.Spread.FpSpread)

        Dim pInputMap As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap

        ' The map for WhenAncestorOfFocused is fetched from the grid itself, and binding Enter to
        ' SpreadActions.None there stops the grid acting on Enter while it or a child has focus.
        pInputMap = spSpread.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused)

        pInputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.None)


    End Sub

    ''' <summary>
    ''' Copies the input, lets Sub_地番分割 write its split result into MyRtn with an empty third
    ''' argument, then overwrites the caller's variable with that result and also returns it.
    ''' </summary>
    Public Function Fun_区分建物家屋番号(ByRef strTemp As String) As String

        Dim sTemp As String = strTemp
        Dim MyRtn As String = ""
        Call Sub_地番分割(sTemp, MyRtn, "")
        strTemp = MyRtn

        Return strTemp

    End Function

    ''' <summary>
    ''' Returns True only when at least one row matches the item name. If several rows match, str内容
    ''' keeps the last row's value. If none match or the table is Nothing, str内容 is left as the
    ''' caller passed it.
    ''' </summary>
    Public Function Fun_設定値取得(ByRef str項目 As String, ByRef str内容 As String) As Boolean

        Fun_設定値取得 = False
        Dim strSQL As String
        Dim SQLTBL As DataTable
        Dim i As Integer

        ' Single quotes are doubled so a name containing ' stays inside the SQL literal.
        strSQL = "SELECT 内容 FROM 設定 WHERE 項目 = '" & Replace(str項目, "'", "''") & "'"

        SQLTBL = Fun_GetTableDataMDB(strSQL)

        Using SQLTBL

            If Not SQLTBL Is Nothing Then
                If SQLTBL.Rows.Count > 0 Then
                    For i = 0 To SQLTBL.Rows.Count - 1
                        str内容 = SQLTBL.Rows(i).Item("内容").ToString()

                        Fun_設定値取得 = True

                    Next

                End If

            End If

        End Using

    End Function

    ''' <summary>
    ''' Returns "" for a missing item, so a missing item and an item stored with an empty value look
    ''' the same to callers.
    ''' </summary>
    Friend Function Fun_設定値取得(ByRef str項目 As String) As String

        Dim str返り As String, str内容 As String
        str内容 = ""
        str返り = ""
        If Fun_設定値取得(str項目, str内容) = True Then
            str返り = str内容
        End If

        Return str返り
    End Function

    ''' <summary>
    ''' Works as an upsert: it runs the UPDATE first, and only when that reports 0 affected rows
    ''' does it INSERT a new row. It returns True whatever either count was.
    ''' </summary>
    Friend Function Fun_設定値保存(ByVal str項目 As String, ByVal str内容 As String) As Boolean

        Dim strSQL As String
        Dim iRet As Integer

        iRet = 0
        strSQL = "UPDATE 設定 SET 内容 = '" & Replace(str内容, "'", "''") & "' WHERE 項目 = '" & Replace(str項目, "'", "''") & "'"
        iRet = Fun_ExcuteNonQuery(strSQL)
        If iRet = 0 Then
            strSQL = "INSERT INTO 設定 (項目, 内容) VALUES ('" & Replace(str項目, "'", "''") & "', '" & Replace(str内容, "'", "''") & "')"
            iRet = Fun_ExcuteNonQuery(strSQL)
        End If
        Fun_設定値保存 = True


    End Function

    ''' <summary>
    ''' Converts to full-width, cuts at the first "＿", then cuts before "地方" (checked first) or else
    ''' "法務局", and maps the remaining city name to its prefecture. For example, "横浜地方法務局" becomes
    ''' "横浜", which maps to "神奈川県". A half-width "_" also works as a cut point, because the
    ''' conversion has already turned it into "＿".
    ''' </summary>
    Public Function Fun_KankatuKenmei(ByRef str管轄 As String) As String

        Dim strKenmei As String = StrConv(str管轄, VbStrConv.Wide)
        If InStr(strKenmei, "＿") > 0 Then
            strKenmei = Left(strKenmei, InStr(strKenmei, "＿") - 1)
        End If

        If InStr(strKenmei, "地方") > 0 Then
            strKenmei = Left(strKenmei, InStr(strKenmei, "地方") - 1)
        ElseIf InStr(strKenmei, "法務局") > 0 Then
            strKenmei = Left(strKenmei, InStr(strKenmei, "法務局") - 1)
        End If

        ' Matching is exact on the trimmed name. Four cities map to 北海道, and any name not listed
        ' returns "".
        Select Case strKenmei

            Case "釧路", "函館", "札幌", "旭川"
                Fun_KankatuKenmei = "北海道"

            Case "東京"
                Fun_KankatuKenmei = "東京都"

            Case "さいたま"
                Fun_KankatuKenmei = "埼玉県"

            Case "宇都宮"
                Fun_KankatuKenmei = "栃木県"

            Case "奈良"
                Fun_KankatuKenmei = "奈良県"

            Case "鳥取"
                Fun_KankatuKenmei = "鳥取県"

            Case "大分"
                Fun_KankatuKenmei = "大分県"

            Case "広島"
                Fun_KankatuKenmei = "広島県"

            Case "岐阜"
                Fun_KankatuKenmei = "岐阜県"

            Case "津"
                Fun_KankatuKenmei = "三重県"

            Case "名古屋"
                Fun_KankatuKenmei = "愛知県"

            Case "長野"
                Fun_KankatuKenmei = "長野県"

            Case "甲府"
                Fun_KankatuKenmei = "山梨県"

            Case "静岡"
                Fun_KankatuKenmei = "静岡県"

            Case "前橋"
                Fun_KankatuKenmei = "群馬県"

            Case "福井"
                Fun_KankatuKenmei = "福井県"

            Case "横浜"
                Fun_KankatuKenmei = "神奈川県"

            Case "神戸"
                Fun_KankatuKenmei = "兵庫県"

            Case "青森"
                Fun_KankatuKenmei = "青森県"

            Case "秋田"
                Fun_KankatuKenmei = "秋田県"

            Case "盛岡"
                Fun_KankatuKenmei = "岩手県"

            Case "山形"
                Fun_KankatuKenmei = "山形県"

            Case "福島"
                Fun_KankatuKenmei = "福島県"

            Case "仙台"
                Fun_KankatuKenmei = "宮城県"

            Case "水戸"
                Fun_KankatuKenmei = "茨城県"

            Case "徳島"
                Fun_KankatuKenmei = "徳島県"

            Case "新潟"
                Fun_KankatuKenmei = "新潟県"

            Case "千葉"
                Fun_KankatuKenmei = "千葉県"

            Case "那覇"
                Fun_KankatuKenmei = "沖縄県"

            Case "宮崎"
                Fun_KankatuKenmei = "宮崎県"

            Case "鹿児島"
                Fun_KankatuKenmei = "鹿児島県"

            Case "熊本"
                Fun_KankatuKenmei = "熊本県"

            Case "長崎"
                Fun_KankatuKenmei = "長崎県"

            Case "佐賀"
                Fun_KankatuKenmei = "佐賀県"

            Case "福岡"
                Fun_KankatuKenmei = "福岡県"

            Case "大阪"
                Fun_KankatuKenmei = "大阪府"

            Case "高知"
                Fun_KankatuKenmei = "高知県"

            Case "富山"
                Fun_KankatuKenmei = "富山県"

            Case "高松"
                Fun_KankatuKenmei = "香川県"

            Case "松江"
                Fun_KankatuKenmei = "島根県"

            Case "岡山"
                Fun_KankatuKenmei = "岡山県"

            Case "山口"
                Fun_KankatuKenmei = "山口県"

            Case "和歌山"
                Fun_KankatuKenmei = "和歌山県"

            Case "大津"
                Fun_KankatuKenmei = "滋賀県"

            Case "金沢"
                Fun_KankatuKenmei = "石川県"

            Case "京都"
                Fun_KankatuKenmei = "京都府"

            Case "松山"
                Fun_KankatuKenmei = "愛媛県"

            Case Else
                Fun_KankatuKenmei = ""

        End Select

    End Function


End Module
