' Resets the land survey report form to a blank state: the header text boxes, the check boxes, the
' image-size combo boxes and every spread sheet. Each sheet that holds repeating records is cut to
' a fixed number of rows. Its first record is cleared and its combo box lists are rebuilt, and
' then that record is copied down with its formatting so that every row starts out the same.
' Fixed-layout sheets are cleared cell by cell instead. Combo box lists come from Fun_項目リスト取得 by
' category key, and the reference-material names come from Fun_設定値取得.
Option Explicit On
Imports FarPoint.Win.Spread
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    'スプレッドの列番号
    '[01 申請情報]シート
    '[02 土地の表示 ①土地の表示]シート
    '[04 土地の表示 ②地図に関する沿革]シート
    '『参考資料』シート
    '[06 土地の表示 ③地積測量図及び地積に関する沿革]シート
    '[07 境界標]シート
    '[09 基本図根、TS点、検知標、その他の標識等]シート


    Private Sub Sub_調査報告書クリア()

        '[01 申請情報]シート
        txt報告書番号.Text = ""
        ' Passes today's date as text to the VB6 Format function; in the "gggee" pattern, gg is
        ' the Japanese era name and ee is the year within that era, so the report date defaults to
        ' today in era notation.
        imd報告年月日.Text = VB6.Format(Today.ToString, "gggee年mm月dd日")
        txtタイトル.Text = ""

        Dim i As Integer
        Dim Col As Integer
        Dim Row As Integer
        ' Reused scratch buffer that receives each combo box list, and on the reference sheet the
        ' stored material name, before it is applied to a cell.
        Dim LAN_text As String
        ' Template for the image-registration button on the boundary-marker sheet; it is created,
        ' cloned into the cell and then released.
        Dim btn As FarPoint.Win.Spread.CellType.ButtonCellType

        '[01 申請情報]シート
        With spr報告書01.Sheets(0)
            ' Row counts records here, not sheet rows: each application record on this sheet spans
            ' two sheet rows, so 3 records need 6 rows.
            Row = 3
            ' Setting RowCount discards any records beyond the third, and the copy loop below
            ' overwrites rows 2 to 5 with blanks.
            .RowCount = Row * 2
            .Cells(0, COL_01_申請番号).Text = ""
            '【(1) 登記の目的】
            'チェックボックスクリア
            .Cells(0, 1).Value = False
            .Cells(0, 2).Value = False
            .Cells(0, 3).Value = False
            .Cells(0, 4).Value = False
            .Cells(0, 5).Value = False
            .Cells(0, 6).Value = False
            .Cells(0, 8).Value = False
            .Cells(1, 1).Value = False
            .Cells(1, 3).Value = False
            .Cells(1, 5).Value = False
            .Cells(1, 7).Text = ""
            '【(9) 変更、更正の登記】
            .Cells(0, COL_01_変更更正).Value = False
            .Cells(1, COL_01_変更更正).Value = False
            '登記の目的コンボボックス設定
            LAN_text = Fun_項目リスト取得("【土地】登記の目的")
            ' The list is attached to row 1, column 7 of the first record before the copy loop, so
            ' each copied record gets the same combo box.
            Call Sub_TypeComboBoxList(spr報告書01, 1, 7, LAN_text)

            For i = 2 To Row
                ' The copy uses dataOnly False, so cell types and formatting travel along with the
                ' cleared values. For i=2 this copies rows 0 to 1 onto rows 2 to 3, and for i=3
                ' onto rows 4 to 5.
                .CopyRange(0, 0, (i - 1) * 2, 0, 2, .ColumnCount, False)
                ' Numbers only the first row of each two-row record in the row header. With Row=3,
                ' row 2 gets label 2 and row 4 gets label 3.
                .Rows((i - 1) * 2).Label = i
            Next
        End With

        '[02 土地の表示 ①土地の表示]シート
        With spr報告書02.Sheets(0)
            ' This sheet has one sheet row per parcel, so 5 parcels mean RowCount 5, and rows 1 to
            ' 4 are copies of row 0.
            Row = 5
            .RowCount = Row
            .Cells(0, COL_02_申請番号).Text = ""
            .Cells(0, COL_02_所在).Text = ""
            .Cells(0, COL_02_地番).Text = ""
            .Cells(0, COL_02_地目).Text = ""
            .Cells(0, COL_02_地積).Text = ""
            .Cells(0, COL_02_第三者).Text = ""
            .Cells(0, COL_02_利用状況).Text = ""
            .Cells(0, COL_02_測量図).Text = ""
            'コンボボックスの設定
            LAN_text = Fun_地目リスト取得()
            Call Sub_TypeComboBoxList(spr報告書02, 0, COL_02_地目, LAN_text)

            ' The copy runs after the land-category list is set on row 0, so every parcel row
            ' carries that combo box.
            For i = 2 To Row
                .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
            Next
        End With

        '[03 所有者等に関する事項]シート
        With spr報告書03.Sheets(0)
            Row = 5
            ' Each owner record is a 14-row block covering items (1) to (9), so 5 owners need 70
            ' rows. The cells cleared below are all offsets within the first block.
            .RowCount = Row * 14
            '【(1) 所有者】
            .Cells(0, 3).Value = False
            '【(1) 名義人の登記住所・登記情報】
            .Cells(1, 0).Text = ""
            '【(1) 名義人の氏名等】
            .Cells(1, 2).Text = ""
            '【(1) 住民票番号】
            .Cells(2, 2).Text = ""
            '【(2) 名義人の特定】
            .Cells(3, 2).Value = False
            .Cells(3, 4).Value = False
            .Cells(3, 7).Value = False
            .Cells(3, 10).Value = False
            .Cells(3, 12).Text = ""
            '【(2) 名義人に対する連絡】
            .Cells(4, 2).Value = False
            .Cells(4, 3).Value = False
            .Cells(4, 5).Value = ""
            '【(3) 権利の登記名義人との相続関係の特定】
            .Cells(5, 2).Text = ""
            '【(4) 権利の登記名義人の生死に関する事項】
            .Cells(7, 2).Text = ""
            .Cells(8, 2).Text = ""
            '【(5) 事業承継確認】
            .Cells(9, 2).Value = False
            .Cells(9, 4).Value = False
            .Cells(9, 7).Value = False
            .Cells(9, 10).Value = False
            .Cells(9, 12).Text = ""
            '【(6) 占有の事実】
            .Cells(10, 2).Value = False
            .Cells(10, 3).Text = ""
            .Cells(10, 5).Value = False
            .Cells(10, 6).Text = ""
            .Cells(10, 9).Value = False
            .Cells(10, 10).Value = False
            .Cells(10, 12).Text = ""
            '【(7) 管理の事実】
            .Cells(11, 2).Text = ""
            '【(8) 所有者・管理者等への照会】
            .Cells(12, 3).Text = ""
            .Cells(12, 7).Text = ""
            .Cells(12, 11).Value = False
            ' 【(9) 土地届出制度の届出】
            .Cells(13, 2).Text = ""
            'コンボボックスの設定
            LAN_text = Fun_項目リスト取得("本人確認方法")
            ' Both the owner-identification row (3) and the business-succession row (9) use the
            ' identity-check list in column 12. Rows 10, columns 3, 6 and 12 get the relative,
            ' manager and other relationship lists.
            Call Sub_TypeComboBoxList(spr報告書03, 3, 12, LAN_text)
            LAN_text = Fun_項目リスト取得("本人確認方法")
            Call Sub_TypeComboBoxList(spr報告書03, 9, 12, LAN_text)
            LAN_text = Fun_項目リスト取得("名義人との関係：親族")
            Call Sub_TypeComboBoxList(spr報告書03, 10, 3, LAN_text)
            LAN_text = Fun_項目リスト取得("名義人との関係：管理者")
            Call Sub_TypeComboBoxList(spr報告書03, 10, 6, LAN_text)
            LAN_text = Fun_項目リスト取得("名義人との関係：その他")
            Call Sub_TypeComboBoxList(spr報告書03, 10, 12, LAN_text)

            ' Copies the whole first block to rows 14, 28, 42 and 56 with its formatting and
            ' lists; the destination row is (i-1)*14.
            For i = 2 To Row
                .CopyRange(0, 0, (i - 1) * 14, 0, 14, .ColumnCount, False)
            Next
        End With

        '[03 所有者等に関する事項]テンプレートシート
        With spr報告書03雛型.Sheets(0)
            ' The template sheet holds exactly one 14-row owner block. It is cleared and given the
            ' same lists as the live sheet but is not copied, so it stays a single-block pattern
            ' that matches block 0 of the live sheet.
            .RowCount = 14
            '【(1) 所有者】
            .Cells(0, 3).Value = False
            '【(1) 名義人の登記住所・登記情報】
            .Cells(1, 0).Text = ""
            '【(1) 名義人の氏名等】
            .Cells(1, 2).Text = ""
            '【(1) 住民票番号】
            .Cells(2, 2).Text = ""
            '【(2) 名義人の特定】
            .Cells(3, 2).Value = False
            .Cells(3, 4).Value = False
            .Cells(3, 7).Value = False
            .Cells(3, 10).Value = False
            .Cells(3, 12).Text = ""
            '【(2) 名義人に対する連絡】
            .Cells(4, 2).Value = False
            .Cells(4, 3).Value = False
            .Cells(4, 5).Value = ""
            '【(3) 権利の登記名義人との相続関係の特定】
            .Cells(5, 2).Text = ""
            '【(4) 権利の登記名義人の生死に関する事項】
            .Cells(7, 2).Text = ""
            .Cells(8, 2).Text = ""
            '【(5) 事業承継確認】
            .Cells(9, 2).Value = False
            .Cells(9, 4).Value = False
            .Cells(9, 7).Value = False
            .Cells(9, 10).Value = False
            .Cells(9, 12).Text = ""
            '【(6) 占有の事実】
            .Cells(10, 2).Value = False
            .Cells(10, 3).Text = ""
            .Cells(10, 5).Value = False
            .Cells(10, 6).Text = ""
            .Cells(10, 9).Value = False
            .Cells(10, 10).Value = False
            .Cells(10, 12).Text = ""
            '【(7) 管理の事実】
            .Cells(11, 2).Text = ""
            '【(8) 所有者・管理者等への照会】
            .Cells(12, 3).Text = ""
            .Cells(12, 7).Text = ""
            .Cells(12, 11).Value = False
            ' 【(9) 土地届出制度の届出】
            .Cells(13, 2).Text = ""
            'コンボボックスの設定
            LAN_text = Fun_項目リスト取得("本人確認方法")
            ' These calls must stay in step with the ones on the live owner sheet, or blocks built
            ' from the template will differ from the live blocks.
            Call Sub_TypeComboBoxList(spr報告書03雛型, 3, 12, LAN_text)
            LAN_text = Fun_項目リスト取得("本人確認方法")
            Call Sub_TypeComboBoxList(spr報告書03雛型, 9, 12, LAN_text)
            LAN_text = Fun_項目リスト取得("名義人との関係：親族")
            Call Sub_TypeComboBoxList(spr報告書03雛型, 10, 3, LAN_text)
            LAN_text = Fun_項目リスト取得("名義人との関係：管理者")
            Call Sub_TypeComboBoxList(spr報告書03雛型, 10, 6, LAN_text)
            LAN_text = Fun_項目リスト取得("名義人との関係：その他")
            Call Sub_TypeComboBoxList(spr報告書03雛型, 10, 12, LAN_text)
        End With

        '[04 土地の表示 ②地図に関する沿革]シート
        With spr報告書04.Sheets(0)
            ' Three history rows; the registration-cause list is set on row 0 before the copy so
            ' that all three rows offer it.
            Row = 3
            .RowCount = Row
            .Cells(0, COL_04_申請番号).Text = ""
            .Cells(0, COL_04_地番).Text = ""
            .Cells(0, COL_04_原因日付).Text = ""
            .Cells(0, COL_04_原因).Text = ""
            .Cells(0, COL_04_登記原因).Text = ""
            'コンボボックスの設定
            LAN_text = Fun_項目リスト取得("【土地】登記原因")
            Call Sub_TypeComboBoxList(spr報告書04, 0, COL_04_原因, LAN_text)

            For i = 2 To Row
                .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
            Next
        End With

        '『参考資料』シート
        With spr報告書05.Sheets(0)
            ' Col is used as a 1-based record number: sheet row Col-1 is cleared, and Col becomes
            ' the suffix of the setting key, so rows 0 to 37 map to keys 資料等名_土地1 to 資料等名_土地38.
            ' The row count of this sheet is left as it is.
            For Col = 1 To 38
                .Cells(Col - 1, COL_05_資料等番号).Text = ""
                .Cells(Col - 1, COL_05_資料等選択).Value = False
                .Cells(Col - 1, COL_05_資料等名).Text = ""
                ' Resetting the buffer before each lookup stops the previous row's material name
                ' from carrying over when no setting exists for this key.
                LAN_text = ""
                Call Fun_設定値取得("資料等名_土地" & Col.ToString, LAN_text)
                ' An empty result leaves the name cell blank, as cleared just above; a non-empty
                ' one pre-fills the default material name.
                If LAN_text <> "" Then
                    .Cells(Col - 1, COL_05_資料等名).Text = LAN_text
                End If
                .Cells(Col - 1, COL_05_補足事項).Text = ""
                ' Sizes the row to fit its content after the name is filled in, with a floor of
                ' 20: a preferred height of 35 is used as is, while 12 is raised to 20.
                If .GetPreferredRowHeight(Col - 1, True, False) > 20 Then
                    .Rows(Col - 1).Height = .GetPreferredRowHeight(Col - 1, True, True)
                Else
                    .Rows(Col - 1).Height = 20
                End If
            Next
            ' Clears column 1 of row 38, the row just after the 38 material rows, which the loop
            ' does not touch.
            .Cells(38, 1).Text = ""
        End With

        '[06 土地の表示 ③地積測量図及び地積に関する沿革]シート
        With spr報告書06.Sheets(0)
            Row = 3
            .RowCount = Row
            .Cells(0, COL_06_資料等番号).Text = ""
            .Cells(0, COL_06_地番).Text = ""
            .Cells(0, COL_06_分析手法).Text = ""
            .Cells(0, COL_06_作成年月日).Text = ""
            .Cells(0, COL_06_求積方法).Text = ""
            .Cells(0, COL_06_証言者).Text = ""
            .Cells(0, COL_06_補足).Text = ""

            For i = 2 To Row
                .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
            Next
        End With

        ' [07 境界標]シート
        chk別紙のとおり07.Checked = False

        With spr報告書07.Sheets(0)
            Row = 3
            .RowCount = Row
            .Cells(0, COL_07_点名).Text = ""
            .Cells(0, COL_07_境界標).Text = ""
            .Cells(0, COL_07_境界標区分).Text = ""
            .Cells(0, COL_07_確認状況).Text = ""
            ' A fresh button type resets the image cell's caption and drops any image state kept
            ' on the old cell type. Turning off visual-style back color lets the button's back
            ' color be set.
            btn = New FarPoint.Win.Spread.CellType.ButtonCellType
            btn.Text = "ファイルなし"
            btn.UseVisualStyleBackColor = False
            ' A clone is assigned so that the cell does not hold the local instance that is
            ' released two lines below.
            .Cells(0, COL_07_画像登録).CellType = btn.Clone
            .Cells(0, COL_07_画像登録).HorizontalAlignment = CellHorizontalAlignment.Center
            btn = Nothing
            .Cells(0, COL_07_変更前行番号).Text = ""
            'コンボボックスの設定
            LAN_text = Fun_項目リスト取得("点名")
            Call Sub_TypeComboBoxList(spr報告書07, 0, COL_07_点名, LAN_text)
            LAN_text = Fun_項目リスト取得("境界標の種類")
            Call Sub_TypeComboBoxList(spr報告書07, 0, COL_07_境界標, LAN_text)

            ' The copies pick up the button cell type, the centred alignment and both combo box
            ' lists from row 0, so every marker row starts as "no file".
            For i = 2 To Row
                .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
            Next
        End With

        '画像出力サイズ
        cmb画像出力サイズ07.SelectedIndex = 0

        ' [08 その他]シート
        txtその他事項.Text = ""
        '[09 基本図根、TS点、検知標、その他の標識等]シート
        With spr報告書08.Sheets(0)
            '(1) 使用した基本図根の種別と点名、観測方法
            .Cells(0, 0).Value = False
            ' This sheet has a fixed layout: only the check boxes are cleared and its row count is
            ' not changed.
            .Cells(0, 2).Value = False
            .Cells(0, 4).Value = False
            '(2) 使用機器・観測方法
            .Cells(1, 0).Value = False
            .Cells(1, 1).Value = False
            .Cells(1, 2).Value = False
            .Cells(1, 3).Value = False
            .Cells(1, 4).Value = False
            .Cells(1, 5).Value = False
            .Cells(1, 6).Value = False
        End With

        'シート「09_1(1)使用した基本図根の種別と点名、観測方法」をクリア
        With spr報告書09_1.Sheets(0)

            ' Fixed five-row layout: check boxes reset to False and text cells emptied in place,
            ' with no row copying.
            .Cells(0, 0).Value = False
            .Cells(0, 2).Value = False
            .Cells(0, 4).Text = ""
            .Cells(0, 7).Value = False
            .Cells(0, 8).Text = ""
            .Cells(1, 0).Value = False
            .Cells(1, 1).Value = False
            .Cells(1, 2).Value = False
            .Cells(1, 3).Text = ""
            .Cells(2, 0).Value = False
            .Cells(2, 1).Value = False
            .Cells(2, 2).Value = False
            .Cells(2, 3).Value = False
            .Cells(2, 4).Value = False
            .Cells(2, 5).Value = False
            .Cells(2, 6).Value = False
            .Cells(2, 7).Value = False
            .Cells(2, 8).Text = ""
            .Cells(3, 0).Value = False
            .Cells(3, 2).Value = False
            .Cells(3, 4).Value = False
            .Cells(3, 5).Value = False
            .Cells(3, 7).Value = False
            .Cells(3, 8).Text = ""
            .Cells(4, 0).Text = ""
            .Cells(4, 4).Text = ""
            'コンボボックスの設定
            LAN_text = Fun_項目リスト取得("変換パラメータ")
            ' Rows 2 and 3 both get the observation-method list in column 8, and row 1 gets the
            ' equipment list in column 3.
            Call Sub_TypeComboBoxList(spr報告書09_1, 0, 4, LAN_text)
            LAN_text = Fun_項目リスト取得("任意座標")
            Call Sub_TypeComboBoxList(spr報告書09_1, 0, 8, LAN_text)
            LAN_text = Fun_項目リスト取得("使用機器")
            Call Sub_TypeComboBoxList(spr報告書09_1, 1, 3, LAN_text)
            LAN_text = Fun_項目リスト取得("観測方法")
            Call Sub_TypeComboBoxList(spr報告書09_1, 2, 8, LAN_text)
            LAN_text = Fun_項目リスト取得("観測方法")
            Call Sub_TypeComboBoxList(spr報告書09_1, 3, 8, LAN_text)

        End With

        '[09 基本図根、TS点、検知標、その他の標識等]シート
        'シート「09_2(2)検知標」をクリア
        With spr報告書09_2.Sheets(0)
            ' The mark sheet keeps two rows, which share the point-name, grade/type and mark lists
            ' through the copy below.
            Row = 2
            .RowCount = Row
            .Cells(0, COL_09_点名).Text = ""
            .Cells(0, COL_09_種別).Text = ""
            .Cells(0, COL_09_標識).Text = ""

            'コンボボックスの設定
            LAN_text = Fun_項目リスト取得("点名")
            Call Sub_TypeComboBoxList(spr報告書09_2, 0, COL_09_点名, LAN_text)
            LAN_text = Fun_項目リスト取得("等級・種別")
            Call Sub_TypeComboBoxList(spr報告書09_2, 0, COL_09_種別, LAN_text)
            LAN_text = Fun_項目リスト取得("標識")
            Call Sub_TypeComboBoxList(spr報告書09_2, 0, COL_09_標識, LAN_text)

            For i = 2 To Row
                .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
            Next
        End With

        'シート「09_3(3)TS点」をクリア()
        With spr報告書09_3.Sheets(0)
            Row = 2
            .RowCount = Row
            ' Here the lists are set before the text is cleared, unlike the sibling sheets. Both
            ' steps still come before the copy, so rows 0 and 1 end up the same.
            LAN_text = Fun_項目リスト取得("点名")
            Call Sub_TypeComboBoxList(spr報告書09_3, 0, COL_09_点名, LAN_text)
            LAN_text = Fun_項目リスト取得("名称・種別")
            Call Sub_TypeComboBoxList(spr報告書09_3, 0, COL_09_種別, LAN_text)
            LAN_text = Fun_項目リスト取得("標識")
            Call Sub_TypeComboBoxList(spr報告書09_3, 0, COL_09_標識, LAN_text)

            ' The cell text is cleared after the combo box types are attached to these cells.
            .Cells(0, COL_09_点名).Text = ""
            .Cells(0, COL_09_種別).Text = ""
            .Cells(0, COL_09_標識).Text = ""
            For i = 2 To Row
                .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
            Next
        End With

        'シート「09_4(4)地物」をクリア
        With spr報告書09_4.Sheets(0)
            ' Same two-row pattern as the TS-point sheet, but column COL_09_標識 takes the
            ' feature-name list instead of the mark list.
            Row = 2
            .RowCount = Row
            .Cells(0, COL_09_点名).Text = ""
            .Cells(0, COL_09_種別).Text = ""
            .Cells(0, COL_09_標識).Text = ""

            LAN_text = Fun_項目リスト取得("点名")
            Call Sub_TypeComboBoxList(spr報告書09_4, 0, COL_09_点名, LAN_text)
            LAN_text = Fun_項目リスト取得("名称・種別")
            Call Sub_TypeComboBoxList(spr報告書09_4, 0, COL_09_種別, LAN_text)
            LAN_text = Fun_項目リスト取得("地物の名称")
            Call Sub_TypeComboBoxList(spr報告書09_4, 0, COL_09_標識, LAN_text)

            For i = 2 To Row
                .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
            Next
        End With

        '[09 基本図根、TS点、検知標、その他の標識等]シート
        txt測量不能理由.Text = ""
        '画像出力サイズ
        cmb画像出力サイズ09.SelectedIndex = 0

        '[11 地積測量図]シート
        With spr報告書09_5.Sheets(0)
            ' Clears three check boxes and the text cells at (0,4), (1,0) and (1,4). The equipment
            ' list is then attached to (0,4).
            .Cells(0, 0).Value = False
            .Cells(0, 1).Value = False
            .Cells(0, 2).Value = False

            'コンボボックスの設定
            .Cells(0, 4).Text = ""
            .Cells(1, 0).Text = ""
            .Cells(1, 4).Text = ""
            LAN_text = Fun_項目リスト取得("使用機器")
            Call Sub_TypeComboBoxList(spr報告書09_5, 0, 4, LAN_text)
        End With

        'シート「09_6(6)地積測量図等に使用した主な基礎測量の成果等」をクリア
        With spr報告書09_6.Sheets(0)
            ' Two rows of six plain text columns (0 to 5) with no combo box lists; row 1 is
            ' rebuilt as a formatted copy of row 0.
            Row = 2
            .RowCount = Row
            .Cells(0, 0).Text = ""
            .Cells(0, 1).Text = ""
            .Cells(0, 2).Text = ""
            .Cells(0, 3).Text = ""
            .Cells(0, 4).Text = ""
            .Cells(0, 5).Text = ""
            For i = 2 To Row
                .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
            Next
        End With


        ' [11 地積測量図]シート
        txt補足特記事項.Text = ""
        '別紙のとおりチェックボックス
        chk別紙のとおり11.Checked = False
        '画像出力サイズ
        cmb画像出力サイズ11.SelectedIndex = 0

        '[12 地積測量図]シート
        '別紙のとおりチェックボックス
        chk別紙のとおり12.Checked = False

    End Sub

End Class
