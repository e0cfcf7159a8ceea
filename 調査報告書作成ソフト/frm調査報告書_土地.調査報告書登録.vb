Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports GrapeCity.Win.Editors
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every grid and control on the form, queues one SQL statement per stored value in
    ''' varSQL, and sends the whole list to Fun_ExcuteNonQuery in a single call near the end, so
    ''' nothing is written while the sheets are still being read. Each early Exit Function leaves
    ''' the result at the Boolean default of False. The report number, the selected surveyor ID and
    ''' the grids' row layouts decide which records are replaced.
    ''' </summary>
    Private Function Fun_調査報告書登録() As Boolean

        '*******************************************
        ' 機能      : 調査報告書をMDBに登録する
        '
        ' 返り値    : True  - 正常終了
        '             False - 異常終了
        '*******************************************

        Dim varSQL As New List(Of String)
        Dim cntUpdate As Integer = 0
        ' Holds the result and stays False until every statement has been queued and the batch
        ' call has returned.
        Dim Retu As Boolean = False

        Dim AData As DataTable
        Dim strSQL As String
        Dim newFlg As Boolean
        Dim 法人フラグ As Boolean
        Dim intDanNo As Integer
        Dim strBuf As String

        Dim 所在 As String
        Dim 地番 As String
        Dim shtDanCount As Integer
        Dim intGyoCount As Integer
        Dim shtKakuninGyo As Integer
        Dim shtGaitouCount As Integer
        Dim intMeigininCount As Integer
        Dim intGyoNo As Integer
        Dim howCount As Integer

        '報告書番号のチェック
        If txt報告書番号.Text.Length < 7 Then
            ' Only a length below seven is rejected, so "123456" stops here while "12345678"
            ' passes on. Leaving without setting the result returns False, so the caller can tell
            ' nothing was saved.
            MsgBox("報告書番号は7桁で入力してください", MsgBoxStyle.Information)
            Exit Function
        End If

        '法人フラグの取得
        strBuf = ""
        ' Only the exact text "1" turns corporate mode on. Any other value leaves the flag False,
        ' including an empty strBuf because it was cleared just above. The flag decides how widely
        ' the duplicate check below looks.
        Call Fun_設定値取得("法人", strBuf)
        If strBuf = "1" Then
            法人フラグ = True
        Else
            法人フラグ = False
        End If

        '登録データの重複チェック
        If 法人フラグ = False Then
            ' Outside corporate mode, a report counts as existing only under the currently
            ' selected surveyor ID. Corporate mode (the branch below) matches the number across
            ' every ID. Single quotes are doubled so the typed number stays inside the SQL string
            ' literal.
            strSQL = "SELECT * FROM 調査報告書台帳 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & txt報告書番号.Text.Replace("'", "''") & "'"
        Else
            strSQL = "SELECT * FROM 調査報告書台帳 WHERE 報告書番号 = '" & txt報告書番号.Text.Replace("'", "''") & "'"
        End If
        ' A Nothing result and an empty table are treated the same way: both mean the number is
        ' new and an INSERT is queued later.
        AData = Fun_GetTableDataMDB(strSQL)
        Try
            ' Only the row count is needed, so the table is disposed in Finally right after newFlg
            ' is decided, even if the check throws.
            If Not AData Is Nothing AndAlso AData.Rows.Count > 0 Then
                newFlg = False
            Else
                newFlg = True
            End If
        Finally
            If Not AData Is Nothing Then
                AData.Dispose()
            End If
        End Try

        ' The list starts empty, so a failed earlier run cannot leave statements behind in this
        ' batch.
        varSQL.Clear()

        ' An existing number may be overwritten only when it equals G_報告書番号 and the form is not in
        ' new-entry mode. Typing the number of another stored report, or entering a new report
        ' under an existing number, stops before any statement is built.
        If newFlg = False Then
            '登録時の報告書番号と現在の報告書番号が等しくない場合、エラーとする
            If G_報告書番号 <> txt報告書番号.Text Then
                MsgBox("報告書番号:" & txt報告書番号.Text & "のデータは既に登録されています", MsgBoxStyle.Information)
                Exit Function
            Else
                If P_ShinkiFlg = True Then
                    MsgBox("報告書番号:" & txt報告書番号.Text & "のデータは既に登録されています", MsgBoxStyle.Information)
                    Exit Function
                End If
            End If
        End If

        '***** ヘッダレコード(調査報告書台帳) *****
        ' 所在の取得
        With spr報告書02.Sheets(0)
            所在 = .Cells(0, COL_02_所在).Text
            地番 = .Cells(0, COL_02_地番).Text
        End With

        ' The shared report number is set before any SQL is built, so every WHERE clause and
        ' INSERT below uses it. It also lets the next save of this form pass the equality check
        ' above.
        G_報告書番号 = txt報告書番号.Text

        If newFlg = True Then
            ' The header row always gets the type '土地'. Its location and lot number are copied
            ' from the first row of spr報告書02, so that grid needs at least one row.
            varSQL.Add("INSERT INTO 調査報告書台帳 (ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号) VALUES (" & G_選択土地家屋調査士.ToString & ", '" & G_報告書番号.Replace("'", "''") & "', '" & imd報告年月日.Text.Replace("'", "''") & "', '土地', '" & txtタイトル.Text.Replace("'", "''") & "', '" & 所在.Replace("'", "''") & "', '" & 地番.Replace("'", "''") & "')")
        Else
            ' The header is updated in place, keyed on the surveyor ID and report number. Only the
            ' date, title, location and lot number change; the ID, number and type stay as first
            ' inserted.
            varSQL.Add("UPDATE 調査報告書台帳 SET 報告年月日 = '" & imd報告年月日.Text.Replace("'", "''") & "', タイトル = '" & txtタイトル.Text.Replace("'", "''") & "', 所在 = '" & 所在.Replace("'", "''") & "', 地番家屋番号 = '" & 地番.Replace("'", "''") & "' WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & G_報告書番号.Replace("'", "''") & "'")
        End If

        '***** 詳細レコード(調査報告書詳細) *****
        varSQL.Add("DELETE FROM 調査報告書詳細 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & G_報告書番号.Replace("'", "''") & "'")

        ' Just before this, all detail rows for the report are queued for deletion, so every save
        ' rewrites the full detail set. Because the list runs in the order built, that delete
        ' comes before all the detail inserts below. Each detail value is produced by
        ' Fun_調査報告書詳細登録SQL from a chapter number, an item name, a row number and the text. Row 0
        ' carries per-chapter values such as the entry count.
        With spr報告書01.Sheets(0)
            '件数の取得
            shtDanCount = .RowCount / 2
            ' Each entry of this grid uses two sheet rows, so the sheet's row count is halved: 6
            ' rows give 3 entries. The count is stored under 行数 at row 0 so the stored entries can
            ' be counted again when the report is read back.
            varSQL.Add(Fun_調査報告書詳細登録SQL(1, "行数", 0, shtDanCount.ToString))

            ' Entry n reads its upper row at (n-1)*2 and its lower row at (n-1)*2+1. For example,
            ' entry 2 uses sheet rows 2 and 3.
            For intDanNo = 1 To shtDanCount
                '申請番号
                strBuf = .Cells((intDanNo - 1) * 2, COL_01_申請番号).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "申請番号", intDanNo, strBuf))

                ' A check cell counts as set only when its Value equals True. Unchecked or empty
                ' cells are stored as "0", so every flag is saved as "1" or "0".
                strBuf = IIf(.Cells((intDanNo - 1) * 2, 1).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "表題", intDanNo, strBuf))

                strBuf = IIf(.Cells((intDanNo - 1) * 2, 2).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "分筆", intDanNo, strBuf))

                strBuf = IIf(.Cells((intDanNo - 1) * 2, 3).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "合筆", intDanNo, strBuf))

                strBuf = IIf(.Cells((intDanNo - 1) * 2, 4).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "所在", intDanNo, strBuf))

                strBuf = IIf(.Cells((intDanNo - 1) * 2, 5).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "地目", intDanNo, strBuf))

                strBuf = IIf(.Cells((intDanNo - 1) * 2, 6).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "地積", intDanNo, strBuf))

                strBuf = IIf(.Cells((intDanNo - 1) * 2, 8).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "地図訂正", intDanNo, strBuf))

                ' The lower row of the pair holds three more flags in columns 1, 3 and 5, and a
                ' free-text value in column 7.
                strBuf = IIf(.Cells((intDanNo - 1) * 2 + 1, 1).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "測量図訂正", intDanNo, strBuf))

                strBuf = IIf(.Cells((intDanNo - 1) * 2 + 1, 3).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "所在図訂正", intDanNo, strBuf))

                strBuf = IIf(.Cells((intDanNo - 1) * 2 + 1, 5).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "その他", intDanNo, strBuf))

                strBuf = .Cells((intDanNo - 1) * 2 + 1, 7).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "その他内容", intDanNo, strBuf))

                '変更更正
                strBuf = IIf(.Cells((intDanNo - 1) * 2, COL_01_変更更正).Value = True, "1", "0")
                ' COL_01_変更更正 is read on both rows of the pair: the upper row's check is stored as
                ' 変更 and the lower row's as 更正.
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "変更", intDanNo, strBuf))

                '変更更正(書面添付)
                strBuf = IIf(.Cells((intDanNo - 1) * 2 + 1, COL_01_変更更正).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(1, "更正", intDanNo, strBuf))
            Next
        End With

        '***** 詳細レコード(調査報告書台帳(法人は調査報告書台帳③へ表示)) *****
        With spr報告書02.Sheets(0)
            ' Here each sheet row is one entry, so the row count is stored as-is. The row number
            ' is the sheet row index plus one.
            shtDanCount = .RowCount
            varSQL.Add(Fun_調査報告書詳細登録SQL(2, "行数", 0, shtDanCount.ToString))
            For intDanNo = 1 To shtDanCount
                strBuf = .Cells(intDanNo - 1, COL_02_申請番号).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(2, "申請番号", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_02_所在).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(2, "所在", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_02_地番).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(2, "地番", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_02_地目).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(2, "地目", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_02_地積).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(2, "地積", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_02_第三者).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(2, "第三者", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_02_利用状況).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(2, "利用状況", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_02_測量図).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(2, "測量図", intDanNo, strBuf))
            Next
        End With

        '***** 詳細レコード(調査報告書台帳②) *****
        With spr報告書03.Sheets(0)
            '件数の取得
            shtDanCount = 0
            ' Every row whose column 0 reads "地番" starts one parcel block, so counting those rows
            ' gives the number of parcels saved for chapter 3.
            For idx = 0 To .RowCount - 1
                If .Cells(idx, 0).Text = "地番" Then
                    shtDanCount = shtDanCount + 1
                End If
            Next
            varSQL.Add(Fun_調査報告書詳細登録SQL(3, "行数", 0, shtDanCount.ToString))
            ' Each parcel rescans the sheet for its own marker row. For example, with markers at
            ' rows 0 and 25, parcel 2 stops at the second match and sets shtKakuninGyo to 25.
            For intDanNo = 1 To shtDanCount
                intGyoCount = 0
                '確認行数(地番行10行)に対応する行数を取得
                For idx = 0 To .RowCount - 1
                    If .Cells(idx, 0).Text = "地番" Then
                        intGyoCount = intGyoCount + 1
                        If intGyoCount = intDanNo Then
                            shtKakuninGyo = idx
                            Exit For
                        End If
                    End If
                Next

                '立会の要否
                strBuf = IIf(.Cells(shtKakuninGyo, 3).Value = True, "1", "0")
                ' The witness-needed check sits in column 3 of the marker row itself.
                varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人", intDanNo, strBuf))

                '申請人
                strBuf = .Cells(shtKakuninGyo + 1, 0).Text
                ' The value stored as 地番 is the column 0 text on the row just below the marker.
                varSQL.Add(Fun_調査報告書詳細登録SQL(3, "地番", intDanNo, strBuf))

                '名義人数
                intMeigininCount = 0
                ' Holder blocks are counted from the marker row downward, and the scan stops only
                ' at a row whose column 1 reads "立会人". Each "住所(登記記録と異なる)" row before that adds
                ' one holder.
                For idx = shtKakuninGyo To .RowCount - 1
                    If .Cells(idx, 1).Text = "立会人" Then
                        Exit For
                    ElseIf .Cells(idx, 1).Text = "住所(登記記録と異なる)" Then
                        intMeigininCount = intMeigininCount + 1
                    End If
                Next
                ' The holder count is stored per parcel. The per-holder items below get the
                ' holder's ordinal appended to their item name (住所1, 住所2, …) so their keys stay
                ' distinct within the parcel row.
                varSQL.Add(Fun_調査報告書詳細登録SQL(3, "名義人数", intDanNo, intMeigininCount.ToString))

                ' For holder idx, the idx-th "住所(登記記録と異なる)" row after the marker is located. Its
                ' block is read at fixed offsets: +0 address, +1 name, +2 identity checks and
                ' other text, +3 sole/shared ownership and share, +4 contact.
                For idx = 1 To intMeigininCount
                    'ループを開始する「住所(登記記録と異なる)」行を検出する
                    intGyoCount = 0
                    ' The search starts one row below the marker and counts matches, so holder 2
                    ' lands on the second such row, not the first.
                    For idx2 = shtKakuninGyo + 1 To .RowCount - 1
                        If .Cells(idx2, 1).Text = "住所(登記記録と異なる)" Then
                            intGyoCount = intGyoCount + 1
                            If intGyoCount = idx Then
                                shtGaitouCount = idx2
                                Exit For
                            End If
                        End If
                    Next

                    '住所
                    strBuf = .Cells(shtGaitouCount, 2).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "住所" & idx.ToString, intDanNo, strBuf))

                    '氏名
                    strBuf = .Cells(shtGaitouCount + 1, 2).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "氏名" & idx.ToString, intDanNo, strBuf))

                    '運転免許証
                    strBuf = IIf(.Cells(shtGaitouCount + 2, 2).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "運転免許証" & idx.ToString, intDanNo, strBuf))

                    '個人番号カード
                    strBuf = IIf(.Cells(shtGaitouCount + 2, 4).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "個人番号カード" & idx.ToString, intDanNo, strBuf))

                    '面識あり
                    strBuf = IIf(.Cells(shtGaitouCount + 2, 7).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "面識あり" & idx.ToString, intDanNo, strBuf))

                    'その他
                    strBuf = IIf(.Cells(shtGaitouCount + 2, 10).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "その他" & idx.ToString, intDanNo, strBuf))

                    'その他内容
                    strBuf = .Cells(shtGaitouCount + 2, 12).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "その他内容" & idx.ToString, intDanNo, strBuf))

                    '単有
                    strBuf = IIf(.Cells(shtGaitouCount + 3, 2).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "単有" & idx.ToString, intDanNo, strBuf))

                    '共有
                    strBuf = IIf(.Cells(shtGaitouCount + 3, 3).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "共有" & idx.ToString, intDanNo, strBuf))

                    '共有持分
                    strBuf = .Cells(shtGaitouCount + 3, 5).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "共有持分" & idx.ToString, intDanNo, strBuf))

                    '連絡先
                    strBuf = .Cells(shtGaitouCount + 4, 2).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "連絡先" & idx.ToString, intDanNo, strBuf))
                Next

                ' After the holder loop, shtGaitouCount still points at the last holder's first
                ' row. Adding 6 starts the witness search six rows below it, past that holder's
                ' five-row block.
                intMeigininCount = 0
                shtGaitouCount = shtGaitouCount + 6
                ' Witnesses are counted as "住所" rows in column 1. The scan stops at the first
                ' "所有権登記名義人" row, so rows from a later block are not counted.
                For idx = shtGaitouCount To .RowCount - 1
                    If .Cells(idx, 1).Text = "所有権登記名義人" Then
                        Exit For
                    ElseIf .Cells(idx, 1).Text = "住所" Then
                        intMeigininCount = intMeigininCount + 1
                    End If
                Next
                varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人数", intDanNo, intMeigininCount.ToString))

                ' Each witness block is read at fixed offsets from its "住所" row: +0 address, +1
                ' name, +2 identity checks, +3 relationship checks with their texts, +4 contact,
                ' +5 witness and confirmation dates with the same-day check, +6 confirmation
                ' method.
                For idx = 1 To intMeigininCount
                    'ループを開始する「住所」行を検出する
                    intGyoCount = 0
                    ' The search for the idx-th "住所" row begins at the same row as the count
                    ' above, so the ordinals here match the count.
                    For idx2 = shtGaitouCount To .RowCount - 1
                        If .Cells(idx2, 1).Text = "住所" Then
                            intGyoCount = intGyoCount + 1
                            If intGyoCount = idx Then
                                intGyoNo = idx2
                                Exit For
                            End If
                        End If
                    Next

                    '立会人住所
                    strBuf = .Cells(intGyoNo, 2).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人住所" & idx.ToString, intDanNo, strBuf))

                    '立会人氏名
                    strBuf = .Cells(intGyoNo + 1, 2).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人氏名" & idx.ToString, intDanNo, strBuf))

                    '立会人運転免許証
                    strBuf = IIf(.Cells(intGyoNo + 2, 2).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人運転免許証" & idx.ToString, intDanNo, strBuf))

                    '立会人個人番号カード
                    strBuf = IIf(.Cells(intGyoNo + 2, 4).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人個人番号カード" & idx.ToString, intDanNo, strBuf))

                    '立会人面識あり
                    strBuf = IIf(.Cells(intGyoNo + 2, 7).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人面識あり" & idx.ToString, intDanNo, strBuf))

                    '立会人その他
                    strBuf = IIf(.Cells(intGyoNo + 2, 10).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人その他" & idx.ToString, intDanNo, strBuf))

                    '立会人その他内容
                    strBuf = .Cells(intGyoNo + 2, 12).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人その他内容" & idx.ToString, intDanNo, strBuf))

                    '親族
                    strBuf = IIf(.Cells(intGyoNo + 3, 2).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "親族" & idx.ToString, intDanNo, strBuf))

                    '親族内容
                    strBuf = .Cells(intGyoNo + 3, 3).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "親族内容" & idx.ToString, intDanNo, strBuf))

                    '管理者
                    strBuf = IIf(.Cells(intGyoNo + 3, 5).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "管理者" & idx.ToString, intDanNo, strBuf))

                    '管理者内容
                    strBuf = .Cells(intGyoNo + 3, 6).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "管理者内容" & idx.ToString, intDanNo, strBuf))

                    '代表者
                    strBuf = IIf(.Cells(intGyoNo + 3, 9).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "代表者" & idx.ToString, intDanNo, strBuf))

                    '関係その他
                    strBuf = IIf(.Cells(intGyoNo + 3, 10).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "関係その他" & idx.ToString, intDanNo, strBuf))

                    '関係その他内容
                    strBuf = .Cells(intGyoNo + 3, 12).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "関係その他内容" & idx.ToString, intDanNo, strBuf))

                    '連絡先
                    strBuf = .Cells(intGyoNo + 4, 2).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会人連絡先" & idx.ToString, intDanNo, strBuf))

                    '立会日
                    strBuf = .Cells(intGyoNo + 5, 3).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会日" & idx.ToString, intDanNo, strBuf))

                    '確認日
                    strBuf = .Cells(intGyoNo + 5, 7).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "確認日" & idx.ToString, intDanNo, strBuf))

                    '立会日と同一
                    strBuf = IIf(.Cells(intGyoNo + 5, 11).Value = True, "1", "0")
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会日と同一" & idx.ToString, intDanNo, strBuf))

                    '立会確認方法
                    strBuf = .Cells(intGyoNo + 6, 2).Text
                    varSQL.Add(Fun_調査報告書詳細登録SQL(3, "立会確認方法" & idx.ToString, intDanNo, strBuf))

                Next
            Next
        End With


        '***** 詳細レコード(調査報告書台帳③) *****
        With spr報告書04.Sheets(0)
            ' Chapter 4 uses one sheet row per entry, with the row count stored under 行数.
            shtDanCount = .RowCount
            varSQL.Add(Fun_調査報告書詳細登録SQL(4, "行数", 0, shtDanCount.ToString))
            For intDanNo = 1 To shtDanCount
                strBuf = .Cells(intDanNo - 1, COL_04_申請番号).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(4, "申請番号", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_04_地番).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(4, "地番", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_04_原因日付).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(4, "原因日付", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_04_原因).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(4, "原因", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_04_登記原因).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(4, "登記原因", intDanNo, strBuf))
            Next
        End With

        '***** 詳細レコード(調査報告書台帳④) *****
        With spr報告書05.Sheets(0)
            ' This grid is read for a fixed 38 rows (0–37) regardless of its actual row count, so
            ' no 行数 item is written for chapter 5.
            For intDanNo = 1 To 38
                strBuf = .Cells(intDanNo - 1, COL_05_資料等番号).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(5, "資料等番号", intDanNo, strBuf))

                strBuf = IIf(.Cells(intDanNo - 1, COL_05_資料等選択).Value = True, "1", "0")
                varSQL.Add(Fun_調査報告書詳細登録SQL(5, "資料選択", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_05_資料等名).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(5, "資料等名", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_05_補足事項).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(5, "補足事項", intDanNo, strBuf))
            Next
            ' Row 38, just below the fixed list, holds the original-check result in column 1. It
            ' is stored at row 0 as a chapter-wide value, so the sheet needs at least 39 rows.
            strBuf = .Cells(38, 1).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(5, "原本確認結果", 0, strBuf))
        End With

        '***** 詳細レコード(調査報告書台帳⑤) *****
        With spr報告書06.Sheets(0)
            '件数の取得
            shtDanCount = .RowCount
            ' Chapter 6 follows the same one-row-per-entry pattern, with seven text items per row.
            varSQL.Add(Fun_調査報告書詳細登録SQL(6, "行数", 0, shtDanCount.ToString))
            For intDanNo = 1 To shtDanCount
                strBuf = .Cells(intDanNo - 1, COL_06_資料等番号).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(6, "資料等番号", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_06_地番).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(6, "地番", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_06_分析手法).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(6, "分析手法", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_06_作成年月日).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(6, "作成年月日", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_06_求積方法).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(6, "求積方法", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_06_証言者).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(6, "証言者", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_06_補足).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(6, "補足", intDanNo, strBuf))
            Next
        End With

        '***** 詳細レコード(発見字図面) *****
        strBuf = IIf(chk別紙のとおり07.Checked = True, "1", "0")
        ' The attachment check is chapter-wide and stored at row 0 before the grid's own row
        ' count.
        varSQL.Add(Fun_調査報告書詳細登録SQL(7, "別紙", 0, strBuf))
        With spr報告書07.Sheets(0)
            '件数の取得
            shtDanCount = .RowCount
            varSQL.Add(Fun_調査報告書詳細登録SQL(7, "行数", 0, shtDanCount.ToString))
            For intDanNo = 1 To shtDanCount
                strBuf = .Cells(intDanNo - 1, COL_07_点名).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(7, "点名", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_07_境界標).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(7, "境界標", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_07_境界標区分).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(7, "境界標区分", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_07_確認状況).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(7, "確認状況", intDanNo, strBuf))

                ' COL_07_変更前行番号 holds each row's position at the last save (written after the
                ' batch below), so it shows where the row's image records were filed. A row with
                ' an old number has its images moved to the negative of its new 1-based position:
                ' a row saved at 3 but now first moves image row 3 to -1. Rows with an empty old
                ' number have no images moved. Using negatives keeps moved images from colliding
                ' with images not yet moved, such as when rows 1 and 2 swap.
                If .Cells(intDanNo - 1, COL_07_変更前行番号).Text <> "" Then
                    howCount = Val(.Cells(intDanNo - 1, COL_07_変更前行番号).Text)
                    varSQL.Add("UPDATE 調査報告書画像情報 SET 行番号 = " & (intDanNo * -1).ToString & " WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & G_報告書番号.Replace("'", "''") & "' AND 章 = 7 AND 行番号 = " & howCount.ToString)
                End If

            Next

            ' After the moves, any chapter 7 image still at a positive row number had no current
            ' row pointing to it, so those images are deleted.
            varSQL.Add("DELETE * FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & G_報告書番号.Replace("'", "''") & "' AND 章 = 7 AND 行番号 > 0")
            ' Flipping the sign turns the parked negatives into their new positions, so image -1
            ' from the example becomes row 1. These three steps depend on running in this order.
            varSQL.Add("UPDATE 調査報告書画像情報 SET 行番号 = 行番号 * -1 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & G_報告書番号.Replace("'", "''") & "' AND 章 = 7 AND 行番号 < 0")

            '画像出力サイズ
            strBuf = cmb画像出力サイズ07.SelectedIndex.ToString
            ' The combo's SelectedIndex is stored as a number, so an empty selection is saved as
            ' "-1".
            varSQL.Add(Fun_調査報告書詳細登録SQL(7, "画像出力サイズ", 0, strBuf))

            'その他事項
            strBuf = txtその他事項.Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(7, "その他事項", 0, strBuf))
        End With

        ' Chapter 8 is a fixed two-row sheet. Row 0 holds three area checks in columns 0, 2 and 4,
        ' and row 1 holds the 甲/乙 grades and なし in columns 0–6, each stored at row 0.
        With spr報告書08.Sheets(0)
            strBuf = IIf(.Cells(0, 0).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "市街地地域", 0, strBuf))

            strBuf = IIf(.Cells(0, 2).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "村落農地地域", 0, strBuf))

            strBuf = IIf(.Cells(0, 4).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "山林原野地域", 0, strBuf))

            strBuf = IIf(.Cells(1, 0).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "甲１", 0, strBuf))

            strBuf = IIf(.Cells(1, 1).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "甲２", 0, strBuf))

            strBuf = IIf(.Cells(1, 2).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "甲３", 0, strBuf))

            strBuf = IIf(.Cells(1, 3).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "乙１", 0, strBuf))

            strBuf = IIf(.Cells(1, 4).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "乙２", 0, strBuf))

            strBuf = IIf(.Cells(1, 5).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "乙３", 0, strBuf))

            strBuf = IIf(.Cells(1, 6).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(8, "なし", 0, strBuf))
        End With

        '***** 詳細レコード(土地境界確認書) *****
        With spr報告書09_1.Sheets(0)
            ' Chapter 9's first sheet is a fixed form. Each cell is mapped by its row and column
            ' to a named item, with checks saved as "1"/"0" and free text saved as typed.
            strBuf = IIf(.Cells(0, 0).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "世界測地系", 0, strBuf))

            strBuf = IIf(.Cells(0, 2).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "変換パラメータ", 0, strBuf))

            strBuf = .Cells(0, 4).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "変換パラメータ内容", 0, strBuf))

            strBuf = IIf(.Cells(0, 7).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "任意座標", 0, strBuf))

            strBuf = .Cells(0, 8).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "任意座標内容", 0, strBuf))

            strBuf = IIf(.Cells(1, 0).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "TS", 0, strBuf))

            strBuf = IIf(.Cells(1, 1).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "GNSS", 0, strBuf))

            strBuf = IIf(.Cells(1, 2).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "使用機器その他", 0, strBuf))

            strBuf = .Cells(1, 3).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "使用機器その他内容", 0, strBuf))

            strBuf = IIf(.Cells(2, 0).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "放射", 0, strBuf))

            strBuf = IIf(.Cells(2, 1).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "結合", 0, strBuf))

            strBuf = IIf(.Cells(2, 2).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "閉合", 0, strBuf))

            strBuf = IIf(.Cells(2, 3).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "交会", 0, strBuf))

            strBuf = IIf(.Cells(2, 4).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "単回", 0, strBuf))

            strBuf = IIf(.Cells(2, 5).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "対回", 0, strBuf))

            strBuf = IIf(.Cells(2, 6).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "平均", 0, strBuf))

            strBuf = IIf(.Cells(2, 7).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "観測方法1その他", 0, strBuf))

            strBuf = .Cells(2, 8).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "観測方法1その他内容", 0, strBuf))

            strBuf = IIf(.Cells(3, 0).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "スタティック", 0, strBuf))

            strBuf = IIf(.Cells(3, 2).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "短縮スタティック", 0, strBuf))

            strBuf = IIf(.Cells(3, 4).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "RTK", 0, strBuf))

            strBuf = IIf(.Cells(3, 5).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "ネットワーク型RTK", 0, strBuf))

            strBuf = IIf(.Cells(3, 7).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "観測方法2その他", 0, strBuf))

            strBuf = .Cells(3, 8).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "観測方法2その他内容", 0, strBuf))

            strBuf = .Cells(4, 0).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "観測日1", 0, strBuf))

            strBuf = .Cells(4, 4).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "観測日2", 0, strBuf))
        End With

        '***** 詳細レコード(土地境界確認書:北東) *****
        With spr報告書09_2.Sheets(0)
            '件数の取得
            shtDanCount = .RowCount
            ' The three point grids share chapter 9 and the same column constants. Suffixes 1, 2
            ' and 3 on 行数 and on each item name keep their rows apart.
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "行数1", 0, shtDanCount.ToString))
            For intDanNo = 1 To shtDanCount
                strBuf = .Cells(intDanNo - 1, COL_09_点名).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "点名1", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_09_種別).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "種別1", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_09_標識).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "標識1", intDanNo, strBuf))
            Next
        End With

        '***** 詳細レコード(土地境界確認書:北西) *****
        With spr報告書09_3.Sheets(0)
            '件数の取得
            shtDanCount = .RowCount
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "行数2", 0, shtDanCount.ToString))
            For intDanNo = 1 To shtDanCount
                strBuf = .Cells(intDanNo - 1, COL_09_点名).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "点名2", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_09_種別).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "種別2", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_09_標識).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "標識2", intDanNo, strBuf))
            Next
        End With

        '***** 詳細レコード(土地境界確認書:南西) *****
        With spr報告書09_4.Sheets(0)
            '件数の取得
            shtDanCount = .RowCount
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "行数3", 0, shtDanCount.ToString))
            For intDanNo = 1 To shtDanCount
                strBuf = .Cells(intDanNo - 1, COL_09_点名).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "点名3", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_09_種別).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "種別3", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, COL_09_標識).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "標識3", intDanNo, strBuf))
            Next
        End With

        '***** 詳細レコード(土地境界確認書図面) *****
        strBuf = cmb画像出力サイズ09.SelectedIndex.ToString
        varSQL.Add(Fun_調査報告書詳細登録SQL(9, "画像出力サイズ", 0, strBuf))

        strBuf = txt測量不能理由.Text
        varSQL.Add(Fun_調査報告書詳細登録SQL(9, "測量不能理由", 0, strBuf))

        With spr報告書09_5.Sheets(0)
            '授受の状況
            strBuf = IIf(.Cells(0, 0).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "一筆地TS", 0, strBuf))

            strBuf = IIf(.Cells(0, 1).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "一筆地GNSS", 0, strBuf))

            strBuf = IIf(.Cells(0, 2).Value = True, "1", "0")
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "一筆地その他", 0, strBuf))

            strBuf = .Cells(0, 4).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "一筆地その他内容", 0, strBuf))

            'その他
            strBuf = .Cells(1, 0).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "一筆地観測日1", 0, strBuf))

            strBuf = .Cells(1, 4).Text
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "一筆地観測日2", 0, strBuf))
        End With

        With spr報告書09_6.Sheets(0)
            '件数の取得
            shtDanCount = .RowCount
            varSQL.Add(Fun_調査報告書詳細登録SQL(9, "行数4", 0, shtDanCount.ToString))
            ' The fourth grid's items carry no suffix. Its row count goes under 行数4, and its cells
            ' are read by fixed column indexes 0–5.
            For intDanNo = 1 To shtDanCount
                strBuf = .Cells(intDanNo - 1, 0).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "地番", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, 1).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "登記地積", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, 2).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "実測面積", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, 3).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "較差", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, 4).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "公差", intDanNo, strBuf))

                strBuf = .Cells(intDanNo - 1, 5).Text
                varSQL.Add(Fun_調査報告書詳細登録SQL(9, "地積更正", intDanNo, strBuf))
            Next
        End With

        '***** 詳細レコード(土地境界確認書:補足特記事項) *****
        strBuf = txt補足特記事項.Text
        ' The supplementary notes are saved as the only item of chapter 10.
        varSQL.Add(Fun_調査報告書詳細登録SQL(10, "補足特記事項", 0, strBuf))

        '***** 詳細レコード(発見字図面:境界紛争なし) *****
        strBuf = IIf(chk別紙のとおり11.Checked = True, "1", "0")
        ' Chapter 11 stores just the attachment check and the image size index, both at row 0.
        varSQL.Add(Fun_調査報告書詳細登録SQL(11, "別紙", 0, strBuf))

        strBuf = cmb画像出力サイズ11.SelectedIndex.ToString
        varSQL.Add(Fun_調査報告書詳細登録SQL(11, "画像出力サイズ", 0, strBuf))

        '***** 詳細レコード(処理困難な土地：処理困難である旨の報告) *****
        strBuf = IIf(chk別紙のとおり12.Checked = True, "1", "0")
        ' Chapter 12 stores only its attachment check.
        varSQL.Add(Fun_調査報告書詳細登録SQL(12, "別紙", 0, strBuf))

        ' All queued statements are handed over together, in the order they were added. The header
        ' write, the detail delete before the re-inserts, and the three-step image renumbering all
        ' rely on that order.
        cntUpdate = Fun_ExcuteNonQuery(varSQL)

        With spr報告書07.Sheets(0)
            ' Each chapter 7 row's old-number cell is reset to its current 1-based position, so
            ' the next save's renumbering compares against the numbers just stored. The integer is
            ' converted to text on assignment.
            For idx As Integer = 1 To .RowCount
                .Cells(idx - 1, COL_07_変更前行番号).Text = idx
            Next

        End With

        ' Clearing the new-entry flag lets a later save of the same number pass the duplicate
        ' check as an update instead of being rejected.
        P_UpdateFlg = False
        P_ShinkiFlg = False

        Retu = True
        ' The function's result is set only here, at the end of the path.
        Fun_調査報告書登録 = Retu

    End Function

End Class
