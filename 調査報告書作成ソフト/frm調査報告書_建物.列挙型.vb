Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win


Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    '旧項目名前    COL_07＿現地の状況のこと     2013/08/08 作成
    Private Enum COL_07現地の状況
        データ区分 = 0
        データ内項目Code = 1
        データ番号 = 2
        変更前データ番号 = 3
        詳細番号 = 4
        項目名 = 5
        床面積_その他_詳細 = 8
        床面積_特殊階_その他_詳細 = 9
        種類_構造ボタン = 10
        調査結果Text = 11
        画像登録ボタン = 11
        調査結果割合 = 12
        報告事項Text = 13
        調査結果_有 = 11
        調査結果_無 = 12
        調査期間_開始 = 11
        調査期間_終了 = 16
        床面積_不算入単独 = 15
        床面積_算入 = 15
        床面積_不算入 = 16
        床面位置_同一面 = 15
        床面位置_非同一面 = 16
        床面積_高さ_1_5_以上 = 19
        床面積_高さ_1_5_未満 = 20
        外気分断性_有 = 19
        外気分断性_無 = 20
        '2014/02/04
        床面積_出窓_報告事項 = 14
        床面積_階段室_報告事項 = 20
        床面積_特殊階_報告事項 = 20
        '2014/02/05
        床面積_その他_報告事項 = 14

    End Enum
    '2014/02/03 追加
    Private Enum E_07区分
        敷地内の状況 = 1
        滅失建物の特定 = 2
        建物の状況 = 3
    End Enum
    ''' <summary>
    ''' Row offsets inside one purpose item. 上段 and 下段 are the two rows of an item, so 項目単位の行数 is 2.
    ''' Item n (counted from 0) starts at n*2, so the third item uses rows 4 and 5, and the 3
    ''' initial items fill 6 rows. Changing the rows per item moves every later item.
    ''' </summary>
    Private Enum ROW_01登記の目的
        上段 = 0
        下段 = 1
        項目単位の行数 = 2
        初期データ表示数 = 3
    End Enum
    ''' <summary>
    ''' Each building takes one row, so the 5 initial items fill 5 rows. 初期行高さ is a row height, not
    ''' a row position, and is twice the 21 used in ROW_04 and ROW_06. It must stay out of any
    ''' offset sum even though it shares the enum with counts. VB enums accept any Integer, so such
    ''' a mix-up compiles without warning.
    ''' </summary>
    Private Enum ROW_02調査した建物
        項目単位の行数 = 1
        初期行高さ = 42
        初期データ表示数 = 5
    End Enum
    '''<summary>
    ''' 旧項目名前    COL_03名義人等_雛形開始行    2013/08/08 作成
    ''' 名義人等の行位置関連定数
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_03名義人等
        雛形開始行 = 0
        項目タイトル行 = 0                      '２行目に項目タイトルがあっても1行毎で項目コントロール振り分けを行っているため、定数は１行単位で定義します。
        申請番号 = 1
        住所 = 1
        氏名 = 2
        本人確認方法 = 3
        持分 = 4
        連絡先 = 5
        項目単位の行数 = 6
        初期データ表示数 = 3
    End Enum
    '行位置定数（項目単位の開始行オフセット位置）
    ''' <summary>
    ''' 旧項目名前   ROW_04登記原因及び  2013/08/08 作成
    ''' 定数項目 ROW_04登記原因及び 建物という文言がついていないのは、不動産として統一された定数項目を使用するため
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_04登記原因及び
        項目単位の行数 = 1
        初期データ表示数 = 3
        初期行高さ = 21
    End Enum
    ''' <summary>
    ''' 旧項目名前   ROW_05資料等_その他   2013/08/08 作成
    ''' 定数項目 　ROW_05資料等_その他 建物という文言がついていないのは、不動産として統一された定数項目を使用するため
    ''' </summary>
    ''' <remarks>
    ''' 2013/07/25--------------------------------
    ''' 資料等関連の追加に伴い行位置定数の設定追加
    ''' -------------------------------------------
    ''' </remarks>
    Private Enum ROW_05資料等_その他
        工事完了引渡証明書等 = 21
        建築請負契約書 = 22
        領収書 = 23
        敷地所有者の証明書 = 24
        売買契約書贈与契約書 = 25
        相続証明書 = 26
        持分確認書 = 27
        下請工事 = 28
        付帯工事 = 29
        取壊証明書 = 30
        その他1 = 31
        その他2 = 32
        その他3 = 33
    End Enum

    ''' <summary>
    ''' 旧項目名前    ROW_05資料等_官公署    2013/08/08 作成
    ''' 定数項目 　ROW_05資料等_官公署 建物という文言がついていないのは、不動産として統一された定数項目を使用するため
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_05資料等_官公署
        建築確認済証 = 13
        建築計画概要書 = 14
        検査済証 = 15
        固定資産課税台帳登録事項証明書 = 16
        固定資産税納付証明書 = 17
        家屋滅失証明書 = 18
        その他1 = 19
        その他2 = 20
    End Enum
    ''' <summary>
    ''' 旧項目名前    ROW_05資料等_登記所    2013/08/08 作成
    ''' 定数項目 　ROW_05資料等_登記所 建物という文言がついていないのは、不動産として統一された定数項目を使用するため
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_05資料等_登記所     '定数項目名変更 資料等_対象 → 資料等_登記所                                                                                                      2012/07/31 不具合132
        土地登記記録 = 0
        土地閉鎖登記記録_閉鎖登記簿 = 1
        建物登記記録 = 2
        建物閉鎖登記記録_閉鎖登記簿 = 3
        地図 = 4
        地図に準ずる図面 = 5
        閉鎖地図及び閉鎖地図に準ずる図面 = 6
        地積測量図_土地所在図 = 7
        建物図面_各階平面図 = 8
        旧土地台帳 = 9
        旧土地台帳附属地図 = 10
        その他1 = 11
        その他2 = 12
    End Enum
    ''' <summary>
    ''' 旧項目名前   ROW_06分析   2013/08/08 作成
    ''' 定数項目 　ROW_06分析  建物という文言がついていないのは、不動産として統一された定数項目を使用するため
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_06分析
        初期件数 = 3                                       '追加 2012/01/19 不具合No38
        項目単位の行数 = 1
        初期行高さ = 21
    End Enum
    ''' <summary>
    ''' 旧項目名前    ROW_07_建物の状況    2013/08/08 作成
    ''' 定数項目 ROW_07_建物の状況 
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_07_建物の状況
        雛形開始行 = 15
        タイトル = 0
        調査期間 = 1
        申請番号 = 2
        申請建物の状況_概要 = 3
        主附の別及び符号 = 4
        附属建物_利用状況 = 5
        附属建物_位置 = 6
        附属建物_意志確認 = 7
        建物の認定_定着性 = 8
        建物の認定_外気分断性 = 9
        建物の認定_用途性_人貨滞留性 = 10
        建物の認定_取引性 = 11
        建物の認定_建物の完成度 = 12                 '追加 2011/12/26 不具合 2-29
        建物の認定_注意点_問題点等 = 13
        申請建物の状況_詳細 = 14
        種類 = 15
        構造_構成材料 = 16
        構造_屋根の種類 = 17
        構造_階数 = 18
        床面積_吹抜 = 19
        床面積_出窓_上段 = 20
        床面積_出窓_中段 = 21
        床面積_出窓_下段 = 22
        床面積_階段室 = 23
        床面積_ピロティ = 24
        床面積_ベランダ等 = 25
        床面積_特殊階_ロフト = 26
        床面積_特殊階_小屋裏 = 27
        床面積_特殊階_床下収納 = 28
        床面積_特殊階_その他 = 29
        床面積_その他_上段 = 30
        床面積_その他_下段 = 31
        画像登録 = 32
        項目単位の行数 = 33
    End Enum

    ''' <summary>
    ''' 旧項目名前    ROW_07_敷地内の状況    2013/08/08 作成
    ''' 定数項目 　ROW_07_敷地内の状況
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_07_敷地内の状況
        雛形開始行 = 0
        タイトル = 0
        申請番号 = 1
        敷地内の状況 = 2
        未登記建物 = 3
        既登記建物 = 4
        種類_構造_所有者等 = 5
        注意点_問題点等 = 6
        項目単位の行数 = 7
    End Enum

    ''' <summary>
    ''' 旧項目名前    ROW_07_滅失建物の特定  2013/08/08 作成
    ''' 定数項目 　ROW_07_滅失建物の特定 
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_07_滅失建物の特定
        雛形開始行 = 7
        タイトル = 0
        申請番号 = 1
        滅失建物の特定 = 2
        所在地番変更 = 3
        増築_一部取壊 = 4
        曳行移転 = 5
        種類_構造変更 = 6
        注意点_問題点等 = 7
        項目単位の行数 = 8
    End Enum

    ''' <summary>
    ''' Values equal the chapter numbers and start at 1, not 0. A zero-based position is the value
    ''' minus 1. 章10 is the sentence library's chapter of the supplementary notes (8).
    ''' </summary>
    Private Enum enm章
        章1 = 1
        章2 = 2
        章3 = 3
        章4 = 4
        章5 = 5
        章6 = 6
        章7 = 7
        章8 = 8
        章9 = 9
        章10 = 10
    End Enum

End Class
