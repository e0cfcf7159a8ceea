' Shared helpers for producing attached documents such as powers of attorney: case data is read
' from and written to G_MyDB through DAO recordsets keyed by case management number, bureau number
' and purpose number, and output goes to Word through late binding. The W_* and Word_* helpers all
' act on the Word Application's current Selection, so text, alignment, tabs and indents land
' wherever earlier calls left the cursor, and their call order decides the layout. Placeholders in
' a template are located and replaced through SeekAndDrop. Module-level state (P_選択物件 and the
' public G_受渡… fields) carries selected properties and handover settings between callers and these
' routines.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Module mod添付書類

    ''' <summary>
    ''' Both constants begin with a backslash, so they can be appended directly to a folder path
    ''' that has no trailing separator.
    ''' </summary>
    Public Const CKenriIninPass As String = "\委任状"
    Public Const CHyoujiIninPass As String = "\表示登記委任状"

    '登記原因証明情報
    Public G_登記原因証明情報キーワード() As G_Type登記原因証明情報キーワード

    ''' <summary>
    ''' Pairs a keyword with its content text; the public array above holds a list of these pairs.
    ''' </summary>
    Public Structure G_Type登記原因証明情報キーワード
        Dim strキーワード As String
        Dim str内容 As String
    End Structure

    '// 持分出力間隔（いまいち）
    Private G_bol持分出力済み As Boolean

    '各物件ごとの情報
    Private Structure P_Type選択物件
        ''' <summary>
        ''' Byte fields, so bureau and purpose numbers kept here are limited to 0–255.
        ''' </summary>
        Dim 法務局番号 As Byte
        Dim 目的番号 As Byte
    End Structure

    ''' <summary>
    ''' Read from index 1 upward by Sub_表示登記原因取得, so element 0 is never used there; at least element
    ''' 1 must be filled before that call, or the OR group in its WHERE clause is left empty.
    ''' </summary>
    Private P_選択物件() As P_Type選択物件

    '----------------------------------------------
    '受渡書の作成 追加処理 / Sta---2021/7/22火---'
    '----------------------------------------------
    Public G_受渡本人確認事由 As String
    ''' <summary>
    ''' The creation flag and every number below are held as String, so callers compare and store
    ''' text, not numbers or Booleans.
    ''' </summary>
    Public G_受渡本人確認作成フラグ As String
    Public G_受渡本人確認事件管理番号 As String
    Public G_受渡本人確認法務局番号 As String
    Public G_受渡本人確認目的番号 As String
    Public G_受渡本人確認当事者番号 As String
    Public G_受渡本人確認限定新規作成 As String
    Public G_受渡添付書類等設定呼出元 As String
    Public G_受渡本人確認表示行 As String

    '各物件ごとの情報
    Public G_受渡本人確認選択物件() As G_Type本人確認情報物件

    ''' <summary>
    ''' Kind and number of one property, plus int表示順 for its position in the displayed order.
    ''' </summary>
    Public Structure G_Type本人確認情報物件
        Dim str種類 As String               '種別
        Dim str番号 As String               '番号
        Dim int表示順 As Integer            '表示の順
    End Structure

    '補助情報
    Public G_受渡本人確認補助() As G_Type本人確認情報補助
    ''' <summary>
    ''' Item/content pair; despite the trailing comments, the two fields carry an item name and its
    ''' content text.
    ''' </summary>
    Public Structure G_Type本人確認情報補助
        Dim str項目 As String               '種別
        Dim str内容 As String               '番号
    End Structure

    Public G_受渡本人確認補助セット As Boolean

    Public G_受渡本人確認非提供理由 As Boolean
    Public G_受渡本人確認面識無資料 As String

    Public G_受渡委任状作成日 As String

    '----------------------------------------------
    '受渡書の作成 追加処理 / End---2021/7/22火---'
    '----------------------------------------------

    Public Structure Type_委任状表示用代理人情報
        ''' <summary>
        ''' 事務所所在 is an array, so an office address can be held as more than one string.
        ''' </summary>
        Dim 種別 As Integer
        Dim 事務所名 As String
        Dim 資格者名 As String
        Dim 事務所所在() As String
        Dim 電話番号 As String
        Dim FAX番号 As String
        Dim 所属 As String
        Dim 会員番号 As String
    End Structure

    ''' <summary>
    ''' Sets up Word's Find on the current Selection for a literal, case-insensitive search and runs
    ''' it once; on a hit Word moves the Selection onto the found text, which later typing then
    ''' replaces or follows. The result is written to FlgHit and also returned, so callers may use
    ''' either.
    ''' </summary>
    Public Function SeekWord(ByRef objWordDoc As Object, ByRef strTarget As String, ByRef FlgHit As Boolean) As Boolean
        With objWordDoc.Application.Selection.Find
            .ClearFormatting()
            .Text = strTarget
            .Replacement.Text = ""
            .Forward = True
            ' Wrap = 0 stops the search at the end of the document instead of wrapping back to the
            ' start, so only text after the cursor can be found.
            .Wrap = 0
            .Format = False
            .MatchCase = False
            .MatchWholeWord = False
            .MatchWildcards = False
            .MatchSoundsLike = False
            .MatchAllWordForms = False
            .MatchByte = False
            ' MatchFuzzy turns on Word's Japanese fuzzy matching; every other Match option is off,
            ' so wildcards in strTarget are taken literally.
            .MatchFuzzy = True

            If .Execute = True Then
                FlgHit = True
            Else
                FlgHit = False
            End If
        End With
        SeekWord = FlgHit
    End Function

    '// 表示登記原因取得
    Public Sub Sub_表示登記原因取得(ByVal str事件管理番号 As String, ByRef WToukiGenin() As String)
        On Error GoTo Err_Sub_表示登記原因取得

        Dim i As Integer
        Dim db_表示登記 As DAO.Recordset
        Dim strSQL As String
        Dim str登記原因 As String
        Dim byte法務局番号 As Byte
        Dim byte目的番号 As Byte

        'SQL文生成
        strSQL = "SELECT * FROM 申請書表示登記原因 WHERE 事件管理番号 = '" & Replace(str事件管理番号, "'", "''") & "' AND ("
        For i = 1 To UBound(P_選択物件)
            If i > 1 Then strSQL = strSQL & "OR "
            byte法務局番号 = P_選択物件(i).法務局番号
            byte目的番号 = P_選択物件(i).目的番号
            ' With pairs (1,2) and (1,3) the group becomes "(法務局番号 = 1 AND 目的番号 = 2)OR (法務局番号 = 1
            ' AND 目的番号 = 3)".
            strSQL = strSQL & "(法務局番号 = " & byte法務局番号 & " AND 目的番号 = " & byte目的番号 & ")"
        Next i
        ' 附属建物番号 >= 0 keeps rows numbered from zero; the ORDER BY fixes the output order by
        ' bureau, purpose, display order, annex and site-right number.
        strSQL = strSQL & ") AND 附属建物番号 >= 0 ORDER BY 法務局番号, 目的番号, 表示順, 附属建物番号, 敷地権番号"

        '処理
        db_表示登記 = G_MyDB.OpenRecordset(strSQL, 4)
        If db_表示登記.EOF = True Then
            db_表示登記.Close()
        Else
            ' Reset to a single slot and grown one element per row, so causes start at index 1.
            ReDim WToukiGenin(0)
            Do Until db_表示登記.EOF = True
                ReDim Preserve WToukiGenin(UBound(WToukiGenin) + 1)
                WToukiGenin(UBound(WToukiGenin)) = Fun_NulltoEmpty(db_表示登記.Fields("登記原因"))
                db_表示登記.MoveNext()
            Loop
            db_表示登記.Close()
            If UBound(WToukiGenin) = 0 Then
                ReDim Preserve WToukiGenin(1)
            End If
        End If

        '終了処理
        Exit Sub
        '----------------------------------------------
        '   エラー処理
        '----------------------------------------------
Err_Sub_表示登記原因取得:
        ' Errors are reported in a message box and the recordset is closed if it was opened; the
        ' caller gets no error signal.
        MsgBox("エラー " & Err.Number & " " & Err.Description)
        If Not db_表示登記 Is Nothing Then db_表示登記.Close()

    End Sub

    Public Sub Sub_持分分割(ByRef str内容 As String, ByRef str持分 As String, _
                            ByVal str事件管理番号 As String, ByVal int法務局番号 As Integer)
        Dim i持分開始 As Integer
        Dim i持分終了 As Integer

        If InStr(str内容, "移転した持分") > 0 Then
            Exit Sub
        End If

        i持分開始 = InStr(str内容, "分の")
        If i持分開始 > 0 Then
            i持分終了 = InStr(i持分開始, str内容, "　")
            If i持分終了 > 0 Then
                str持分 = Trim(Left(str内容, i持分終了 - 1))
                str内容 = Trim(Mid(str内容, Len(str持分) + 1))
            Else
                i持分終了 = InStr(i持分開始, str内容, " ")
                If i持分終了 > 0 Then
                    str持分 = Trim(Left(str内容, i持分終了 - 1))
                    str内容 = Trim(Mid(str内容, Len(str持分) + 1))
                Else
                    ' Reached only when no space follows "分の"; the whole text then becomes the
                    ' share and the content is emptied.
                    i持分開始 = InStr(str内容, "分の")
                    If i持分開始 > 0 Then
                        str持分 = str内容
                        str内容 = ""
                    Else
                        str持分 = ""
                    End If
                End If
            End If
        Else
            If InStr(str内容, "後記のとおり") > 0 Then
                ' "後記のとおり" is six characters, so +5 makes Left end on its last character.
                str持分 = Trim(Left(str内容, InStr(str内容, "後記のとおり") + 5))
                str内容 = Trim(Mid(str内容, Len(str持分) + 1))
            Else
                If InStr(str内容, "後記の通り") > 0 Then
                    ' "後記の通り" is five characters, hence +4.
                    str持分 = Trim(Left(str内容, InStr(str内容, "後記の通り") + 4))
                    str内容 = Trim(Mid(str内容, Len(str持分) + 1))
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the first 当事者台帳 row for the case, bureau and party number into the ByRef outputs, with
    ''' nulls turned into "". It returns True only when a row was found; otherwise the outputs keep
    ''' whatever the caller passed in.
    ''' </summary>
    Private Function Fun_当事者情報取得(ByRef str事件管理番号 As String, ByRef lng法務局番号 As Integer, ByRef lng当事者番号 As Integer, _
                                    ByRef str氏名 As String, _
                                    ByRef str住所1 As String, _
                                    ByRef str住所2 As String, _
                                    ByRef str取扱店 As String, _
                                    ByRef str代表者資格 As String, _
                                    ByRef str代表者氏名 As String) As Boolean
        Dim db_Test As DAO.Recordset
        Dim strSQL As String
        Dim bolChk As Boolean

        bolChk = False

        strSQL = "SELECT * FROM 当事者台帳 WHERE 事件管理番号 = '" & Replace(str事件管理番号, "'", "''") & "' AND 法務局番号 = " & lng法務局番号 _
            & " AND 当事者番号 = " & lng当事者番号
        db_Test = G_MyDB.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenForwardOnly)
        If db_Test.EOF = False Then
            str氏名 = Fun_NulltoEmpty(db_Test.Fields("氏名"))
            str住所1 = Fun_NulltoEmpty(db_Test.Fields("住所1"))
            str住所2 = Fun_NulltoEmpty(db_Test.Fields("住所2"))
            str取扱店 = Fun_NulltoEmpty(db_Test.Fields("取扱店"))
            str代表者資格 = Fun_NulltoEmpty(db_Test.Fields("代表者資格"))
            str代表者氏名 = Fun_NulltoEmpty(db_Test.Fields("代表者氏名"))
            bolChk = True
        End If
        db_Test.Close()

        Fun_当事者情報取得 = bolChk

    End Function

    ''' <summary>
    ''' Returns False only when 種別2 is non-empty and Fun_CInt converts it to 6 or 7; an empty value
    ''' counts as output.
    ''' </summary>
    Private Function Fun_bol当事者出力判定(ByVal prmstr種別2 As String) As Boolean
        Dim bolRet As Boolean

        ' 初期化
        bolRet = True

        If prmstr種別2 <> "" Then
            Select Case Fun_CInt(prmstr種別2)
                Case 6, 7
                    bolRet = False
                Case Else
                    bolRet = True
            End Select
        End If

        Fun_bol当事者出力判定 = bolRet

    End Function

    ''' <summary>
    ''' Places the cursor at the point where property details are to be written by trying template
    ''' markers in a fixed priority order; the first marker found ends the search with True. For
    ''' before/after pairs the "after" marker is sought first and the pair counts only when the
    ''' "before" marker is also found, so a lone "after" marker falls through to the next candidate.
    ''' If nothing matches, the False from the last search is returned.
    ''' </summary>
    Private Function Fun_物件出力位置指定(ByRef objWordDoc As Object) As Boolean
        Dim bolLoopHit As Boolean

        bolLoopHit = False
        bolLoopHit = SeekAndDrop(objWordDoc, "『不動産出力位置』", "", bolLoopHit, False, False)
        If bolLoopHit = True Then
            Fun_物件出力位置指定 = bolLoopHit
            Exit Function
        End If

        bolLoopHit = SeekAndDrop(objWordDoc, "『物件出力位置』", "", bolLoopHit, False, False)
        If bolLoopHit = True Then
            Fun_物件出力位置指定 = bolLoopHit
            Exit Function
        End If

        bolLoopHit = False
        bolLoopHit = SeekAndDrop(objWordDoc, "物件の（未処理）表示", "", bolLoopHit, False, False)
        If bolLoopHit = True Then
            Fun_物件出力位置指定 = bolLoopHit
            Exit Function
        End If

        bolLoopHit = False
        bolLoopHit = SeekAndDrop(objWordDoc, "不動産の（未処理）表示", "", bolLoopHit, False, False)
        If bolLoopHit = True Then
            Fun_物件出力位置指定 = bolLoopHit
            Exit Function
        End If

        bolLoopHit = False
        bolLoopHit = SeekAndDrop(objWordDoc, "更正後の（未処理）建物", "", bolLoopHit, False, False)
        If bolLoopHit = True Then
            bolLoopHit = False
            bolLoopHit = SeekAndDrop(objWordDoc, "更正前の（未処理）建物", "", bolLoopHit, False, False)
            If bolLoopHit = True Then
                Fun_物件出力位置指定 = bolLoopHit
                Exit Function
            End If
        End If

        bolLoopHit = False
        bolLoopHit = SeekAndDrop(objWordDoc, "変更後の（未処理）建物", "", bolLoopHit, False, False)
        If bolLoopHit = True Then
            bolLoopHit = False
            bolLoopHit = SeekAndDrop(objWordDoc, "変更前の（未処理）建物", "", bolLoopHit, False, False)
            If bolLoopHit = True Then
                Fun_物件出力位置指定 = bolLoopHit
                Exit Function
            End If
        End If

        '分筆
        bolLoopHit = False
        bolLoopHit = SeekAndDrop(objWordDoc, "分筆後の（未処理）土地", "", bolLoopHit, False, False)
        If bolLoopHit = True Then
            bolLoopHit = False
            ' "分筆前の（未処理）土地" is contained in this longer marker, so the longer one is tried first
            ' to match it whole.
            bolLoopHit = SeekAndDrop(objWordDoc, "地積更正後・分筆前の（未処理）土地", "", bolLoopHit, False, False)
            If bolLoopHit = True Then
                Fun_物件出力位置指定 = bolLoopHit
                Exit Function
            Else
                bolLoopHit = False
                bolLoopHit = SeekAndDrop(objWordDoc, "分筆前の（未処理）土地", "", bolLoopHit, False, False)
                If bolLoopHit = True Then
                    Fun_物件出力位置指定 = bolLoopHit
                    Exit Function
                End If
            End If
        End If
        bolLoopHit = False
        bolLoopHit = SeekAndDrop(objWordDoc, "合筆後の（未処理）土地", "", bolLoopHit, False, False)
        If bolLoopHit = True Then
            bolLoopHit = False
            bolLoopHit = SeekAndDrop(objWordDoc, "合筆前の（未処理）土地", "", bolLoopHit, False, False)
            If bolLoopHit = True Then
                Fun_物件出力位置指定 = bolLoopHit
                Exit Function
            End If
        End If

        Fun_物件出力位置指定 = bolLoopHit

    End Function

    ''' <summary>
    ''' Strips one padding character from a Japanese date: a full-width space or full-width zero
    ''' after 平成, and a full-width zero after 年 and after 月. Example: "平成０９年０３月０５日" becomes
    ''' "平成９年３月０５日"; the day's zero is kept because no rule looks at it.
    ''' </summary>
    Private Sub sub日付ゼロサプレス(ByRef str日付 As String)
        Dim strテ取得 As String

        strテ取得 = ""

        strテ取得 = str日付

        '平成。
        strテ取得 = Replace(strテ取得, "平成　", "平成")
        strテ取得 = Replace(strテ取得, "平成０", "平成")
        '年        年０
        strテ取得 = Replace(strテ取得, "年０", "年")
        '月        月０
        strテ取得 = Replace(strテ取得, "月０", "月")
        str日付 = strテ取得

    End Sub


    ''' <summary>
    ''' Linear search that returns the index of the first element containing str検索文字列, or -1 when
    ''' none does or str取得 is Nothing. An empty search string matches element 0, since InStr reports
    ''' a hit at position 1.
    ''' </summary>
    Private Sub sub非表示文字列行検索(ByRef str取得() As String, ByVal str検索文字列 As String, ByRef int取得Index As Integer)

        int取得Index = -1 '取得Indexの初期化

        If (IsArray(str取得) = False) Then
            Exit Sub
        End If

        Dim i As Integer

        For i = 0 To UBound(str取得)

            If InStr(1, str取得(i), str検索文字列) > 0 Then
                int取得Index = i '見つかったら、Indexを保持して、即座にExit
                Exit Sub
            End If

        Next

    End Sub

    ''' <summary>
    ''' Removes one element by shifting later elements down and shrinking the array. int取得Index must
    ''' lie between 0 and UBound, so a -1 from the search above must not be passed in. Example:
    ''' {"a","b","c"} with index 0 becomes {"b","c"}; a one-element array becomes Nothing whatever
    ''' the index.
    ''' </summary>
    Private Sub sub配列要素削除(ByRef str取得() As String, ByVal int取得Index As Integer)

        If IsArray(str取得) = False Then Exit Sub
        If UBound(str取得) = 0 Then
            str取得 = Nothing
            Exit Sub
        End If

        Dim i As Integer
        Dim int要素数 As Integer

        '与えられたIndex位置の要素を削除する。（手抜き）
        For i = int取得Index To UBound(str取得) - 1
            str取得(i) = str取得(i + 1)
        Next

        int要素数 = UBound(str取得) - 1
        ReDim Preserve str取得(int要素数)

    End Sub

    ''' <summary>
    ''' Returns the 内容 of the 項目 '原因' row for the case, bureau and purpose, or "" when there is
    ''' none. Bureau and purpose are inserted without quotes, so they must be numeric text.
    ''' </summary>
    Private Function Fun_申請書原因取得(ByVal str事件管理番号 As String, ByVal str法務局番号 As String, _
                                        ByVal str目的番号 As String) As String
        Dim db_ty As DAO.Recordset
        Dim strSQL As String
        Dim strテ取得 As String

        strテ取得 = ""

        strSQL = ""
        strSQL = strSQL & "SELECT"
        strSQL = strSQL & "    内容"
        strSQL = strSQL & " FROM"
        strSQL = strSQL & "    申請書内容"
        strSQL = strSQL & " WHERE"
        strSQL = strSQL & "     事件管理番号 = '" & Replace(str事件管理番号, "'", "''") & "'"
        strSQL = strSQL & " AND 法務局番号   =  " & str法務局番号
        strSQL = strSQL & " AND 目的番号     =  " & str目的番号
        strSQL = strSQL & " AND 項目         = '原因'"

        db_ty = G_MyDB.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenForwardOnly)
        If db_ty.EOF = False Then
            strテ取得 = Fun_NulltoEmpty(db_ty.Fields("内容"))
            Fun_申請書原因取得 = strテ取得
        Else
            Fun_申請書原因取得 = ""
        End If
        db_ty.Close()


    End Function

    ''' <summary>
    ''' Closes the document and drops both references, ignoring errors, so it can follow a failed or
    ''' half-finished run. Quit is not called on the Word application.
    ''' </summary>
    Public Sub subワード作業終了(ByRef objWordApp As Object, ByRef objWordDoc As Object)

        '// エラートラップ
        On Error Resume Next

        '// ワードドキュメントを閉じる
        objWordDoc.Close

        '// 作業終了
        objWordDoc = Nothing
        objWordApp = Nothing

        '// エラートラップ解除
        On Error GoTo 0

    End Sub

    '添付書類設定保存値取得
    Public Function Fun_添付書類設定値取得(ByVal str事件管理番号 As String, ByVal str法務局番号 As String, _
                                        ByVal str目的番号 As String, ByVal str添付書類名 As String, _
                                        ByVal str項目 As String, ByRef str内容 As String) As Boolean
        ' Reads one saved setting keyed by case, bureau, purpose, document name and item from
        ' 添付書類情報台帳. str内容 is cleared first, so it is "" whenever no row exists or an error occurs.
        ' The result is True only when a row was read. Fun_添付書類設定値保存 writes under the same
        ' five-part key.
        On Error GoTo ErrorHandlerContrast

        Fun_添付書類設定値取得 = False
        str内容 = ""

        Dim db_ty As DAO.Recordset
        Dim strSQL As String

        strSQL = ""
        strSQL = strSQL & "SELECT"
        strSQL = strSQL & "    *"
        strSQL = strSQL & " FROM"
        strSQL = strSQL & "    添付書類情報台帳"
        strSQL = strSQL & " WHERE"
        strSQL = strSQL & "     事件管理番号 = '" & Replace(str事件管理番号, "'", "''") & "'"
        strSQL = strSQL & " AND 法務局番号   =  " & str法務局番号 & " "
        strSQL = strSQL & " AND 目的番号     =  " & str目的番号 & " "
        strSQL = strSQL & " AND 添付書類名   = '" & Replace(str添付書類名, "'", "''") & "'"
        strSQL = strSQL & " AND 項目         = '" & Replace(str項目, "'", "''") & "'"
        db_ty = G_MyDB.OpenRecordset(strSQL, 4)
        If db_ty.EOF = False Then
            str内容 = Fun_NulltoEmpty(db_ty.Fields("内容"))
            Fun_添付書類設定値取得 = True
        End If
        db_ty.Close()
        Exit Function

ErrorHandlerContrast:
        Fun_添付書類設定値取得 = False
        If Not db_ty Is Nothing Then db_ty.Close()

    End Function

    '添付書類設定値保存
    Public Function Fun_添付書類設定値保存(ByVal str事件管理番号 As String, ByVal str法務局番号 As String, _
                                        ByVal str目的番号 As String, ByVal str添付書類名 As String, _
                                        ByVal str項目 As String, ByRef var内容 As String) As Boolean
        ' Saves a value under the same key used by Fun_添付書類設定値取得: an existing row has only 内容
        ' rewritten, otherwise a new row is added with all key fields. Any error returns False
        ' after closing the recordset.
        On Error GoTo ErrorHandlerContrast

        Dim db_ty As DAO.Recordset
        Dim strSQL As String

        strSQL = ""
        strSQL = strSQL & "SELECT"
        strSQL = strSQL & "    *"
        strSQL = strSQL & " FROM"
        strSQL = strSQL & "    添付書類情報台帳"
        strSQL = strSQL & " WHERE"
        strSQL = strSQL & "     事件管理番号 = '" & Replace(str事件管理番号, "'", "''") & "'"
        strSQL = strSQL & " AND 法務局番号   =  " & str法務局番号 & " "
        strSQL = strSQL & " AND 目的番号     =  " & str目的番号 & " "
        strSQL = strSQL & " AND 添付書類名   = '" & Replace(str添付書類名, "'", "''") & "'"
        strSQL = strSQL & " AND 項目         = '" & Replace(str項目, "'", "''") & "'"

        ' 2 is DAO's dynaset type, which is needed so the row can be edited or added.
        db_ty = G_MyDB.OpenRecordset(strSQL, 2)
        If db_ty.EOF = False Then
            db_ty.Edit()
            db_ty.Fields("内容").Value = var内容
            db_ty.Update()
            db_ty.Close()
        Else
            db_ty.AddNew()
            db_ty.Fields("事件管理番号").Value = str事件管理番号
            db_ty.Fields("法務局番号").Value = str法務局番号
            db_ty.Fields("目的番号").Value = str目的番号
            db_ty.Fields("添付書類名").Value = str添付書類名
            db_ty.Fields("項目").Value = str項目
            db_ty.Fields("内容").Value = var内容
            db_ty.Update()
            db_ty.Close()
        End If

        Fun_添付書類設定値保存 = True

        Exit Function

ErrorHandlerContrast:
        Fun_添付書類設定値保存 = False
        If Not db_ty Is Nothing Then db_ty.Close()

    End Function

    ''' <summary>
    ''' Types the text at the Selection, then turns kerning off on the Selection, which after typing
    ''' is the insertion point behind the new text.
    ''' </summary>
    Public Sub W_str(ByVal mywordDoc As Object, ByVal bunnsyo As String)
        Dim objSel As Object
        objSel = mywordDoc.Application.Selection
        objSel.TypeText(Text:=bunnsyo)
        objSel.Font.Kerning = 0
        objSel = Nothing
    End Sub

    '// カーソルから下に移動
    Public Sub W_kai(ByVal mywordDoc As Object, ByVal Cont As Integer)
        Dim i As Integer
        Dim objSel As Object
        objSel = mywordDoc.Application.Selection
        For i = 1 To Cont
            objSel.TypeParagraph()
        Next

        objSel = Nothing
    End Sub

    Public Sub W_center(ByVal WordDoc As Object)
        Dim objSel As Object
        objSel = WordDoc.Application.Selection  'カーソル位置取得

        'センター
        objSel.ParagraphFormat.Alignment = 1
        objSel = Nothing
    End Sub

    Public Sub W_left(ByVal WordDoc As Object)
        Dim objSel As Object
        objSel = WordDoc.Application.Selection  'カーソル位置取得
        ' 3 is Word's justified alignment; short lines still sit flush left.
        objSel.ParagraphFormat.Alignment = 3
        objSel = Nothing
    End Sub
    Public Sub W_right(ByVal WordDoc As Object)
        Dim objSel As Object
        objSel = WordDoc.Application.Selection  'カーソル位置取得
        ' 2 is Word's right paragraph alignment.
        objSel.ParagraphFormat.Alignment = 2
        objSel = Nothing

    End Sub
    Public Sub W_size(ByVal mywordDoc As Object, ByVal Size As Double)
        Dim objSel As Object
        'カーソル位置取得
        objSel = mywordDoc.Application.Selection
        objSel.Font.Size = Size
        objSel = Nothing
    End Sub


    Public Sub W_font(ByVal mywordDoc As Object, ByVal fonts As String)
        Dim objSel As Object
        'カーソル位置取得
        objSel = mywordDoc.Application.Selection
        objSel.Font.Name = fonts
        objSel = Nothing
    End Sub


    ''' <summary>
    ''' Writes str over the Selection and, when it has fewer than KinSU characters, stretches it
    ''' with FitTextWidth to the width of KinSU characters at 3.7 mm each. Example: "東京" with KinSU
    ''' 4 is spread over 14.8 mm. The cursor then moves right past the text so the next output
    ''' follows it. Empty text writes nothing.
    ''' </summary>
    Public Sub W_Kintou2(ByVal WordDoc As Object, ByVal str As String, ByVal KinSU As Integer)
        Dim objSel As Object

        If str = "" Then
            Exit Sub
        End If

        objSel = WordDoc.Application.Selection
        objSel.Text = str

        '指定文字数より、文字数が小さい時
        If Len(str) < KinSU Then
            objSel.FitTextWidth(0) = WordDoc.Application.MillimetersToPoints(3.7 * KinSU)
        End If

        '拡張後の元セル書式に戻す
        objSel.MoveRight(, Len(str))
        objSel = Nothing
    End Sub

    ''' <summary>
    ''' Same as W_Kintou2, but the target width is scaled by font size against 10.5 pt, the size the
    ''' 3.7 mm per character matches (10.5 pt ≈ 3.7 mm). Example: font 9 and KinSU 4 give tmpLen ≈
    ''' 3.43, about 12.7 mm; font 12 and KinSU 5 give ≈ 5.71. Whether to stretch is still decided
    ''' against KinSU, not tmpLen.
    ''' </summary>
    Public Sub W_Kintou3(ByVal WordDoc As Object, ByVal str As String, ByVal KinSU As Integer, ByVal tmpFontsize As Single)
        Dim objSel As Object
        Dim tmpLen As Single

        Dim tmpFS As Single

        tmpFS = tmpFontsize

        '金額均等割り付け時のフォントサイズに従い均等割り付け幅を調整する
        If tmpFontsize = 10.5 Then
            tmpLen = KinSU
        ElseIf tmpFontsize < 10.5 Then
            ' Below 10.5 pt the size is first rounded to two decimals through Format.
            tmpLen = KinSU * CDbl(Format(tmpFontsize, "#0.##")) / 10.5
        Else
            tmpLen = KinSU * tmpFontsize / 10.5
        End If

        If str = "" Then
            Exit Sub
        End If

        objSel = WordDoc.Application.Selection
        objSel.Text = str
        '指定文字数より、文字数が小さい時
        If Len(str) < KinSU Then
            objSel.FitTextWidth(0) = WordDoc.Application.MillimetersToPoints(3.7 * tmpLen)
        End If

        '拡張後の元セル書式に戻す
        objSel.MoveRight(, Len(str))
        objSel = Nothing
    End Sub

    '// カーソルから右移動

    Public Sub W_tab(ByVal mywordDoc As Object, ByVal Cont As Integer)
        Dim Kai As Integer
        Dim objSel As Object
        objSel = mywordDoc.Application.Selection
        For Kai = 1 To Cont
            objSel.TypeText(Text:="" & Chr(9) & "")
        Next

        objSel = Nothing
    End Sub


    ''' <summary>
    ''' Adds a left-aligned tab stop with no leader at tab_haba points in the Selection's paragraph
    ''' format; W_Rtab does the same with right alignment.
    ''' </summary>
    Public Sub W_Ltab(ByVal mywordDoc As Object, ByVal tab_haba As Double)
        Dim objSel As Object
        objSel = mywordDoc.Application.Selection.ParagraphFormat
        objSel.TabStops.Add(Position:=tab_haba, Alignment:=0, Leader:=0)
        objSel = Nothing

    End Sub
    Public Sub W_Rtab(ByVal mywordDoc As Object, ByVal tab_haba As Double)
        Dim objSel As Object
        objSel = mywordDoc.Application.Selection.ParagraphFormat
        objSel.TabStops.Add(Position:=tab_haba, Alignment:=2, Leader:=0)
        objSel = Nothing

    End Sub

    ''' <summary>
    ''' Clears the tab stop set at tab_haba, undoing a matching W_Ltab call.
    ''' </summary>
    Public Sub W_LtabX(ByVal mywordDoc As Object, ByVal tab_haba As Double)
        Dim objSel As Object
        objSel = mywordDoc.Application.Selection.ParagraphFormat
        objSel.TabStops(tab_haba).Clear()
        objSel = Nothing

    End Sub


    ''' <summary>
    ''' Hanging indent: the first line starts at the margin and wrapped lines align at ind_haba;
    ''' passing 0 removes it.
    ''' </summary>
    Public Sub W_bind(ByVal mywordDoc As Object, ByVal ind_haba As Double)
        Dim objSel As Object
        objSel = mywordDoc.Application.Selection

        objSel.ParagraphFormat.LeftIndent = ind_haba
        objSel.ParagraphFormat.FirstLineIndent = -ind_haba
        objSel = Nothing
    End Sub

    Public Function Word_KaiPage_Check(ByVal WordDoc As Object, ByVal lngKoumokuST_Gyo As Long) As Boolean

        Dim i As Long, w_Now_lg As Long, r As Long
        Dim objSel As Object


        Dim ret As Boolean
        Word_KaiPage_Check = False
        r = 0

        objSel = WordDoc.Application.Selection
        w_Now_lg = objSel.Information(10) '//整数位置
        w_Now_lg = objSel.Information(10) '//整数位置
        Application.DoEvents()
        w_Now_lg = objSel.Information(10) '//整数位置

        If w_Now_lg > lngKoumokuST_Gyo Then
            GoTo Word_KaiPage_Check2_Ext
        End If

        Do Until lngKoumokuST_Gyo - 1 = objSel.Information(10)
            objSel.MoveUp(Unit:=5, Count:=1)
            r = r + 1
        Loop

        ' Information(9) is the column number; moving left to column 1 makes the inserted marks go
        ' in before the whole line.
        Do Until 1 = objSel.Information(9)
            objSel.MoveLeft(Unit:=1, Count:=1)
        Loop

        For i = 1 To r
            objSel.TypeParagraph()
        Next
        ' Unit 6 is the whole story, so the cursor ends at the end of the document for further
        ' output.
        objSel.EndKey(Unit:=6)
        Word_KaiPage_Check = True
Word_KaiPage_Check2_Ext:
        objSel = Nothing

    End Function

    ''' <summary>
    ''' Like Word_KaiPage_Check, but instead of a fixed count it keeps inserting paragraph marks at
    ''' the start of the line until the re-read line number falls below the starting line or equals
    ''' 1. The repeated reads with DoEvents let Word lay the text out again before each test.
    ''' </summary>
    Public Function Word_KaiPage_Check2(ByVal WordDoc As Object, ByVal lngKoumokuST_Gyo As Long) As Boolean
        Dim i As Long, w_Now_lg As Long, R2 As Long, r As Long
        Dim objSel As Object

        Word_KaiPage_Check2 = False
        r = 0

        objSel = WordDoc.Application.Selection
        w_Now_lg = objSel.Information(10) '//整数位置
        w_Now_lg = objSel.Information(10) '//整数位置
        Application.DoEvents()
        w_Now_lg = objSel.Information(10) '//整数位置

        If w_Now_lg > lngKoumokuST_Gyo Then
            GoTo Word_KaiPage_Check2_Ext
        End If

        Do Until lngKoumokuST_Gyo - 1 = objSel.Information(10)
            objSel.MoveUp(Unit:=5, Count:=1)
            r = r + 1
        Loop

        Do Until 1 = objSel.Information(9)
            objSel.MoveLeft(Unit:=1, Count:=1)
        Loop


        Do
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            If R2 < w_Now_lg Or R2 = 1 Then Exit Do

            objSel.TypeParagraph()

            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)

        Loop
        objSel.EndKey(Unit:=6)
        Word_KaiPage_Check2 = True
Word_KaiPage_Check2_Ext:
        objSel = Nothing

    End Function

    ''' <summary>
    ''' Variant of Word_KaiPage_Check2. The cursor stops on line lngKoumokuST_Gyo or the line above
    ''' it; if it lands on the line above, it steps back down one line. Inserting stops when the
    ''' line number drops below the starting line R3, reaches 1, or is lower than on the previous
    ''' pass (R前回, which starts at 0). ScreenRefresh and many DoEvents-separated reads give Word
    ''' time to repaginate between checks.
    ''' </summary>
    Public Function Word_KaiPage_Check3(ByVal WordDoc As Object, ByVal lngKoumokuST_Gyo As Long) As Boolean
        Dim R前回 As Long, rr As Long
        Dim i As Long, w_Now_lg As Long, R2 As Long, R3 As Long, r As Long

        Dim objSel As Object


        Word_KaiPage_Check3 = False
        r = 0
        R3 = 0

        objSel = WordDoc.Application.Selection
        WordDoc.Application.ScreenRefresh()
        R3 = objSel.Information(10) '//整数位置
        R3 = objSel.Information(10) '//整数位置
        Application.DoEvents()
        R3 = objSel.Information(10) '//整数位置

        If R3 > lngKoumokuST_Gyo Then
            GoTo Word_KaiPage_Check2_Ext
        End If

        Do
            If lngKoumokuST_Gyo = objSel.Information(10) Or lngKoumokuST_Gyo - 1 = objSel.Information(10) Then
                If lngKoumokuST_Gyo - 1 = objSel.Information(10) Then
                    r = r - 1
                    objSel.MoveDown(Unit:=5, Count:=1)
                End If
                Exit Do
            End If
            objSel.MoveUp(Unit:=5, Count:=1)
            r = r + 1

        Loop

        Do Until 1 = objSel.Information(9)
            objSel.MoveLeft(Unit:=1, Count:=1)
        Loop

        Do
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            If R2 < R3 Or R2 = 1 Or R前回 > R2 Then Exit Do

            R前回 = R2

            objSel.TypeParagraph()

            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            Application.DoEvents()
            R2 = objSel.Information(10)
            WordDoc.Application.ScreenRefresh()
        Loop
        objSel.EndKey(Unit:=6)
        Word_KaiPage_Check3 = True
Word_KaiPage_Check2_Ext:
        objSel = Nothing


    End Function

    ''' <summary>
    ''' Returns the Selection's current line number; only the last of three reads separated by
    ''' DoEvents is kept, giving Word time to settle layout.
    ''' </summary>
    Public Function Word_Now_RowPos(ByVal WordDoc As Object) As Long
        Dim Rpos As Long

        Dim objSel As Object
        objSel = WordDoc.Application.Selection
        Rpos = objSel.Information(10) '//整数位置
        Rpos = objSel.Information(10) '//整数位置
        Application.DoEvents()
        Rpos = objSel.Information(10) '//整数位置
        Word_Now_RowPos = Rpos
        objSel = Nothing
    End Function

    '// タブ位置を揃えて出力（セットで使用）
    Public Sub Word_Indent1(ByVal str As String, _
                            ByVal tmpFontsize As Single, _
                            ByVal WordDoc As Object, _
                            ByVal tmpIndent As Long)
        ' Writes one hanging-indented paragraph at fontsize × tmpIndent points (10.5 pt × 2 = 21
        ' pt): a tab stop and hanging indent are set there, the text follows a tab, and a
        ' paragraph mark ends it. The tab stop and indent are reset after the paragraph mark, so
        ' the new empty paragraph starts clean while the written one keeps them.
        Dim tmpIndent01 As Double
        tmpIndent01 = (tmpFontsize * tmpIndent)

        W_Ltab(WordDoc, tmpIndent01)
        W_bind(WordDoc, tmpIndent01)
        W_tab(WordDoc, 1)
        W_str(WordDoc, str)
        W_kai(WordDoc, 1)
        W_LtabX(WordDoc, tmpIndent01)
        W_bind(WordDoc, 0)

    End Sub

    '法律行為識別文字列
    Public Function Fun_法律行為文言パターン確認(ByVal str置換文字 As String) As Integer
        ' Classifies placeholder text by the first keyword that matches, tested in this fixed
        ' order, and returns 0 when none does. Order matters because later keywords are broader.
        ' "受付番号" returns 10 before "番号" could give 5. "損害金" returns 6 before "金". "当事者氏名" returns
        ' 11 before "当事者". "抵当権者の住所" returns 1 because "抵当権" is tested before "住所".
        Fun_法律行為文言パターン確認 = 0

        If InStr(str置換文字, "法務局") > 0 Or InStr(str置換文字, "受付年月日") > 0 Or InStr(str置換文字, "受付番号") > 0 Then
            Fun_法律行為文言パターン確認 = 10

        ElseIf InStr(str置換文字, "権利") > 0 Then
            Fun_法律行為文言パターン確認 = 1
        ElseIf InStr(str置換文字, "買主") > 0 Then
            Fun_法律行為文言パターン確認 = 1
        ElseIf InStr(str置換文字, "受贈") > 0 Then
            Fun_法律行為文言パターン確認 = 1
        ElseIf InStr(str置換文字, "受遺") > 0 Then
            Fun_法律行為文言パターン確認 = 1
        ElseIf InStr(str置換文字, "担保権") > 0 Then
            Fun_法律行為文言パターン確認 = 1
        ElseIf InStr(str置換文字, "抵当権") > 0 Then
            Fun_法律行為文言パターン確認 = 1
        ElseIf InStr(str置換文字, "義務") > 0 Then
            Fun_法律行為文言パターン確認 = 2
        ElseIf InStr(str置換文字, "売主") > 0 Then
            Fun_法律行為文言パターン確認 = 2
        ElseIf InStr(str置換文字, "贈与") > 0 Then
            Fun_法律行為文言パターン確認 = 2
        ElseIf InStr(str置換文字, "遺言執行者") > 0 Then
            Fun_法律行為文言パターン確認 = 2

        ElseIf InStr(str置換文字, "債務者の氏名") > 0 Then
            Fun_法律行為文言パターン確認 = 81
        ElseIf InStr(str置換文字, "債務者の住所・氏名") > 0 Then
            Fun_法律行為文言パターン確認 = 83
        ElseIf InStr(str置換文字, "債務者の住所") > 0 Then
            Fun_法律行為文言パターン確認 = 82
        ElseIf InStr(str置換文字, "第三者") > 0 Then
            Fun_法律行為文言パターン確認 = 84

        ElseIf InStr(str置換文字, "債権の範囲") > 0 Then
            Fun_法律行為文言パターン確認 = 7
        ElseIf InStr(str置換文字, "原因日") > 0 Then
            Fun_法律行為文言パターン確認 = 9
        ElseIf InStr(str置換文字, "住所") > 0 Then
            Fun_法律行為文言パターン確認 = 4
        ElseIf InStr(str置換文字, "場所") > 0 Then
            Fun_法律行為文言パターン確認 = 4
        ElseIf InStr(str置換文字, "利息") > 0 Then
            Fun_法律行為文言パターン確認 = 6
        ElseIf InStr(str置換文字, "損害金") > 0 Then
            Fun_法律行為文言パターン確認 = 6
        ElseIf InStr(str置換文字, "日") > 0 Then
            Fun_法律行為文言パターン確認 = 3
        ElseIf InStr(str置換文字, "期") > 0 Then
            Fun_法律行為文言パターン確認 = 3

        ElseIf InStr(str置換文字, "数") > 0 Then
            Fun_法律行為文言パターン確認 = 5
        ElseIf InStr(str置換文字, "額") > 0 Then
            Fun_法律行為文言パターン確認 = 5
        ElseIf InStr(str置換文字, "金") > 0 Then
            Fun_法律行為文言パターン確認 = 5
        ElseIf InStr(str置換文字, "番号") > 0 Then
            Fun_法律行為文言パターン確認 = 5

        ElseIf InStr(str置換文字, "当事者氏名") > 0 Then
            Fun_法律行為文言パターン確認 = 11
        ElseIf InStr(str置換文字, "当事者") > 0 Then
            Fun_法律行為文言パターン確認 = 12
        ElseIf InStr(str置換文字, "物件") > 0 Then
            Fun_法律行為文言パターン確認 = 13
        End If


    End Function


    '指定文字数ごとに分割する
    Public Sub sub行ごとに文字を分割する(ByRef str行ごと() As String, ByVal str行文字 As String, ByVal int行文字数 As Integer)
        Dim i As Integer
        Dim int行数 As Integer

        ' Len / int行文字数 is a Double converted to Integer with banker's rounding. Example: 10
        ' characters at 4 per line gives 2.5 → 2, so three slots: "abcd", "efgh", "ij". 12
        ' characters gives 3, four slots, and the last Mid past the end is "", so a trailing empty
        ' element can appear. No characters are lost. int行文字数 must be positive.
        int行数 = Len(str行文字) / int行文字数

        ' Erase leaves the array Nothing, which is what an empty str行文字 returns.
        Erase str行ごと

        If str行文字 = "" Then Exit Sub

        ReDim str行ごと(int行数)

        For i = 0 To UBound(str行ごと)
            str行ごと(i) = Mid(str行文字, i * int行文字数 + 1, int行文字数)
        Next i

    End Sub

    Public Sub Word_ToujiOut1(ByVal tmpString1 As String, _
                            ByVal tmpString2 As String, _
                            ByVal tmpFontsize As Single, _
                            ByVal WordDoc As Object, _
                            ByVal tmpIndent As Long, _
                            ByVal tmpKintou As Integer)
        ' One-line label/value row: a tab stop at fontsize × tmpIndent points, a tab, the label,
        ' then the value stretched to tmpKintou characters by W_Kintou3. The tab stop is cleared
        ' after the paragraph mark. Unlike Word_Indent1, no hanging indent is set.
        Dim tmpIndent01 As Double
        tmpIndent01 = (tmpFontsize * tmpIndent)
        W_Ltab(WordDoc, tmpIndent01)
        W_tab(WordDoc, 1)
        W_str(WordDoc, tmpString1)
        W_Kintou3(WordDoc, tmpString2, tmpKintou, tmpFontsize)
        W_kai(WordDoc, 1)
        W_LtabX(WordDoc, tmpIndent01)

    End Sub

    Public Sub Word_Indent1_S(ByVal str As String, _
                              ByVal tmpFontsize As Single, _
                              ByVal WordDoc As Object, _
                              ByVal tmpIndent As Long, ByVal tmpSpecial As String)
        ' Same as Word_Indent1, but tmpSpecial is typed straight after str in the same paragraph.
        Dim tmpIndent01 As Double
        tmpIndent01 = (tmpFontsize * tmpIndent)

        W_Ltab(WordDoc, tmpIndent01)
        W_bind(WordDoc, tmpIndent01)
        W_tab(WordDoc, 1)
        W_str(WordDoc, str)
        W_str(WordDoc, tmpSpecial)
        W_kai(WordDoc, 1)
        W_LtabX(WordDoc, tmpIndent01)
        W_bind(WordDoc, 0)

    End Sub

    ''' <summary>
    ''' Drops a "〇" directly after a half-width space, 年 or 月 and keeps every other character.
    ''' Example: "3年〇5月〇1日" becomes "3年5月1日". The preceding character is taken from the input, so in
    ''' "年〇〇" only the first 〇 is removed. AndAlso keeps Mid from being called with start 0 when 〇
    ''' is the first character.
    ''' </summary>
    Private Function Fun_ZeroCut(ByVal InData As String) As String
        Dim i As Long
        Dim StrKei As Long
        Dim StrTmp As String

        StrTmp = ""
        For i = 1 To Len(InData)
            If Mid(InData, i, 1) = "〇" Then
                If i > 1 AndAlso (Mid(InData, i - 1, 1) = " " Or Mid(InData, i - 1, 1) = "年" Or Mid(InData, i - 1, 1) = "月") Then

                Else
                    '空白・年・月の直後に〇がある場合を除く
                    StrTmp = StrTmp & Mid(InData, i, 1)
                End If
            Else
                StrTmp = StrTmp & Mid(InData, i, 1)    '普通の場合
            End If
        Next
        Fun_ZeroCut = StrTmp
    End Function

    '// 日付をGC.Editorに設定
    Public Sub Sub_日付セット(ByRef imd取得 As GrapeCity.Win.Editors.GcDate, ByVal str日付 As String)

        '西暦は使用しておりません

        Dim idf元号 As New GrapeCity.Win.Editors.Fields.DateEraField
        Dim idfSlash As New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim idf和暦 As New GrapeCity.Win.Editors.Fields.DateEraYearField
        Dim idf年 As New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim idf月 As New GrapeCity.Win.Editors.Fields.DateMonthField
        Dim idf月固定 As New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim idf日 As New GrapeCity.Win.Editors.Fields.DateDayField
        Dim idf日固定 As New GrapeCity.Win.Editors.Fields.DateLiteralField

        Dim idf全角スペース1 As New GrapeCity.Win.Editors.Fields.DateLiteralField '2008/1/28
        Dim idf全角スペース2 As New GrapeCity.Win.Editors.Fields.DateLiteralField '2008/1/28
        Dim idf全角スペース3 As New GrapeCity.Win.Editors.Fields.DateLiteralField '2008/1/28

        Dim str年月日 As String = ""

        idf年.Text = "年"
        idf月固定.Text = "月"
        idf日固定.Text = "日"

        idf全角スペース1.Text = "　"
        idf全角スペース2.Text = "　"
        idf全角スペース3.Text = "　"

        ' Rebuilds the GcDate's field layout from scratch. str日付 only decides how much of the date
        ' is blank: blank parts are shown as full-width space literals instead of editable fields.
        ' The value itself always comes from G_貼付文字列.
        imd取得.Fields.Clear()

        If InStr(1, str日付, "　　年　　月　　日") > 0 Then
            str年月日 = "元号"
        ElseIf InStr(1, str日付, "　　月　　日") > 0 Then
            str年月日 = "年"
        ElseIf InStr(1, str日付, "　　日") > 0 Then
            str年月日 = "年月"
        Else
            str年月日 = "年月日"
        End If

        Select Case str年月日
            Case "年月日"
                imd取得.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {idf元号, idfSlash, idf和暦, idf年, idf月, idf月固定, idf日, idf日固定})
                ' Format gives yyyymmdd, and "000000" adds a zero time, forming the 14-digit
                ' yyyymmddhhmmss number Number expects.
                imd取得.Number = Long.Parse(VB6.Format(G_貼付文字列, "yyyymmdd") & "000000")
            Case "年月"
                imd取得.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {idf元号, idfSlash, idf和暦, idf年, idf月, idf月固定, idf全角スペース3, idf日固定})
                ' Keeps the first eight characters of G_貼付文字列 and appends "1日", so the hidden day
                ' is fixed at 1.
                imd取得.Number = Long.Parse(VB6.Format(Left(G_貼付文字列, 8) & "1日", "yyyymmdd") & "000000")
            Case "年"
                imd取得.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {idf元号, idfSlash, idf和暦, idf年, idf全角スペース2, idf月固定, idf全角スペース3, idf日固定})
                ' Keeps the first five characters and appends "1月1日"; month and day are fixed at
                ' 1.
                imd取得.Number = Long.Parse(VB6.Format(Left(G_貼付文字列, 5) & "1月1日", "yyyymmdd") & "000000")
            Case "元号"
                imd取得.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {idf元号, idfSlash, idf全角スペース1, idf年, idf全角スペース2, idf月固定, idf全角スペース3, idf日固定})
                ' Keeps only the first two characters and appends "10年1月1日" to form a parseable
                ' date.
                imd取得.Number = Long.Parse(VB6.Format(Left(G_貼付文字列, 2) & "10年1月1日", "yyyymmdd") & "000000")
        End Select

    End Sub

    Private Sub Sub_委任状_Word_置換原因日(ByVal str原因() As String, ByVal objWordDoc As Object, ByVal objSel As Object)

        Dim bolLoopHit As Boolean
        Dim i As Integer

        Dim str置換文字 As String
        Dim str日付 As String
        Dim str置換対象 As String

        ' Exits for a Nothing array or for a single element that is Nothing.
        If IsNothing(str原因) = True Then
            Exit Sub
        End If

        If str原因.Length = 1 Then
            If IsNothing(str原因(0)) Then
                Exit Sub
            End If
        End If

        ' Dates from every cause that has one are joined with "、"; causes without a date are
        ' skipped. Example: "平成20年1月1日売買" and "相続" give "平成20年1月1日". Every 『原因日』 is then replaced
        ' with the joined text, looping until SeekAndDrop reports no further hit through
        ' bolLoopHit.
        str置換文字 = ""
        For i = 0 To UBound(str原因)
            '原因内容から「原因の日付」を抽出する。
            str日付 = Fun_Get原因の日付(str原因(i))

            If str日付.Length > 0 Then

                If str置換文字 <> "" Then str置換文字 = str置換文字 & "、"

                str置換文字 = str置換文字 & str日付
            End If
        Next

        If str置換文字.Length > 0 Then
            Do
                str置換対象 = "『原因日』"
                SeekAndDrop(objWordDoc, str置換対象, str置換文字, bolLoopHit, False, True)

            Loop Until bolLoopHit = False

        End If

    End Sub

    Private Sub Sub_委任状_Word_置換原因日複数(ByVal str原因() As String, ByVal objWordDoc As Object, ByVal objSel As Object)

        Dim bolLoopHit As Boolean
        Dim i As Integer
        Dim intWork As Integer
        intWork = 1

        Dim str置換文字 As String
        Dim str日付 As String
        Dim str置換対象 As String

        If IsNothing(str原因) = True Then
            Exit Sub
        End If

        If str原因.Length = 1 Then
            If IsNothing(str原因(0)) Then
                Exit Sub
            End If
        End If

        ' Each cause with a date fills its own numbered placeholder. Numbering counts only dated
        ' causes: for [dated, undated, dated] the dates go to 『原因日１』 and 『原因日２』.
        For i = 0 To UBound(str原因)
            '原因内容から「原因の日付」を抽出する。
            str日付 = Fun_Get原因の日付(str原因(i))

            If str日付.Length > 0 Then

                ' StrConv Wide turns the counter into full-width digits, e.g. 12 becomes "１２", to
                ' match the template's placeholders.
                str置換対象 = "『原因日" & StrConv(CStr(intWork), VbStrConv.Wide, 0) & "』"

                Do
                    SeekAndDrop(objWordDoc, str置換対象, str日付, bolLoopHit, False, True)
                Loop Until bolLoopHit = False

                intWork = intWork + 1
            End If
        Next

        '文字が残っているところは抹消
        For i = 1 To 99
            str置換対象 = "『原因日" & StrConv(CStr(i), VbStrConv.Wide, 0) & "』"
            Do
                str置換文字 = ""
                SeekAndDrop(objWordDoc, str置換対象, str置換文字, bolLoopHit, False, True)
            Loop Until bolLoopHit = False
        Next

    End Sub
    ''' <summary>
    ''' Extracts the era date from a cause text, or returns "". 年, 月 and 日 are the first occurrences
    ''' anywhere in the text, and must appear in that order after the era. Example: "平成20年3月15日売買"
    ''' gives era 0, 年 4, 月 6, 日 9, so Substring(0, 10) = "平成20年3月15日". A 年, 月 or 日 that appears
    ''' before the era makes the check fail.
    ''' </summary>
    Public Function Fun_Get原因の日付(ByVal str原因内容 As String) As String
        Dim int日 As Integer
        Dim int開始 As Integer
        Dim int年 As Integer
        Dim int月 As Integer

        Fun_Get原因の日付 = ""

        If IsNothing(str原因内容) Then
            Exit Function
        End If

        ' Eras are tried in this order, not by position in the text. Only these five are
        ' recognised; anything else gives "".
        int開始 = str原因内容.IndexOf("平成")
        If int開始 < 0 Then int開始 = str原因内容.IndexOf("令和")
        If int開始 < 0 Then int開始 = str原因内容.IndexOf("昭和")
        If int開始 < 0 Then int開始 = str原因内容.IndexOf("大正")
        If int開始 < 0 Then int開始 = str原因内容.IndexOf("明治")

        If int開始 >= 0 Then
            int年 = str原因内容.IndexOf("年")
            int月 = str原因内容.IndexOf("月")
            int日 = str原因内容.IndexOf("日")

            If int日 > int月 And int月 > int年 And int年 > int開始 Then
                Fun_Get原因の日付 = str原因内容.Substring(int開始, int日 - int開始 + 1)
            End If
        End If

    End Function


End Module
