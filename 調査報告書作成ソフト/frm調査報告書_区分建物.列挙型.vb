' Names the column and row positions for the spreadsheet grids of a report form for
' condominium-unit buildings, all declared as private enums in one part of the form class. Column
' enums (COL_) give cell indices within a row. Row enums (ROW_) give offsets within template
' blocks, plus block heights, initial display counts and initial row heights in pixels. Many
' members carry an explicit value that equals another member's, so that differently shaped rows
' can reuse one column or offset. Members with no value take the previous value plus one. In
' several row enums, 雛形開始行 is followed by an item reset to 0, so items count from the template's
' start. 項目単位の行数 then comes right after the last item and so equals the block's row count.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "列挙型"
    ''' <summary>
    ''' 表の列情報
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum COL_02建物敷地
        データ番号 = 0
        項目Code
        詳細番号
        タイトル1
        追加ボタン
        タイトル2
        タイトル3
        内容
        ''' <summary>
        ''' The implicit numbering puts 内容 at 7 (データ番号 0 through タイトル3 6). [有] is set back to 7, so
        ''' it shares that column, and [無] becomes 8. The same reset gives 単有 7 and 共有 8. 規約敷地 is
        ''' also 7 and 法定敷地 is 9. Which member applies depends on the kind of row being filled, not
        ''' on position within the enum.
        ''' </summary>
        [有] = 7
        [無]
        単有 = 7
        共有
        規約敷地 = 7
        法定敷地 = 9
        持分 = 10
        原因日 = 9
        原因 = 14
    End Enum

    ''' <summary>
    ''' 登記記録に関する事項用 表の列情報
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum COL_03名義人等
        項目Code = 0
        申請人符号
        タイトル
        本人確認_運転免許証
        本人確認_個人番号カード = 5
        本人確認_面識有り = 7
        本人確認_その他 = 9
        本人確認_その他内容
        単有 = 3
        共有
        持分 = 6
        内容 = 3
    End Enum

    ''' <summary>
    ''' 登記原因及び原因日付用 表の列情報
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum COL_04原因
        原因日付 = 0
        原因
        判断理由
    End Enum

    ''' <summary>
    ''' 資料等の定型文用 表の列情報
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum COL_05資料等
        資料等区分 = 0
        資料等番号
        資料等名CheckBox
        資料等名
        補足事項 = 4
    End Enum

    ''' <summary>
    ''' 資料・証言・事実等の分析と考察用 表の列情報
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum COL_06資料_証言_事実等の分析
        資料等番号 = 1
        調査項目
        調査結果及び報告事項 = 3
    End Enum


    ''' <summary>
    ''' 現地の状況用 表の列情報
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum COL_07現地の状況
        データ区分 = 0
        データ内項目Code
        データ番号
        変更前データ番号
        詳細番号
        項目名
        床面積_その他_詳細 = 8
        床面積_特殊階_その他_詳細 = 9
        種類_構造ボタン = 10

        調査期間_開始 = 11
        調査期間_終了 = 16

        調査結果Text = 11
        画像登録ボタン = 11
        調査結果割合 = 12
        報告事項Text = 13
        調査結果_有 = 11
        調査結果_無
        床面積_不算入単独 = 15     '不算入の場合は算入と不算入の間は結合していない
        床面積_算入 = 15        '単独でデータを追加します
        床面積_不算入
        床面位置_同一面 = 15
        床面位置_非同一面
        床面積_高さ_1_5_未満DropDown = 18
        高さ_1_5_以上 = 19
        高さ_1_5_未満
        床面積_出窓_報告事項 = 14
        外気分断性_有 = 19
        外気分断性_無
        床面積_その他_内容 = 14
        床面積_階段室_報告事項 = 17
        床面積_特殊階_報告事項 = 19
        床面積_その他_報告事項 = 14
    End Enum

    ''' <summary>
    ''' Runs from 1 to 4 in the same order as the four ROW_07 template blocks below. The blocks'
    ''' 雛形開始行 values chain together: each one is the previous block's start plus its 項目単位の行数. 敷地内の状況
    ''' starts at 0 and has 6 rows, so 滅失建物の特定 starts at 6. That block has 7 rows, so 建物の状況_一棟
    ''' starts at 13, and its 26 rows place 建物の状況_専有 at 39. Adding or removing an item in one block
    ''' therefore shifts every later block's start row.
    ''' </summary>
    Private Enum E_07区分
        敷地内の状況 = 1
        滅失建物の特定
        建物の状況_一棟
        建物の状況_専有
    End Enum
#End Region

#Region "列挙型２（行数）"
    ''' <summary>
    ''' 登記の目的用雛形Row
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_01登記の目的
        タイトル行 = 0
        行1
        行2
        行3
        行4
    End Enum


    ''' <summary>
    ''' 一棟の建物の形態(区分)用雛形Row
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_02一棟の建物の形態
        項目タイトル = 0
        区分形態
        所在
        建物の名称
        構造_構成材料
        構造_屋根の種類
        床面積_タイトル行
        床面積
        登記原因及びその日付

        初期データ表示数
        登記原因及びその日付_初期高さ = 20

    End Enum

    ''' <summary>
    ''' 一棟の建物の表題に係る部分(専有部分)用雛形Row
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_02専有部分
        雛形開始行 = 1
        家屋番号 = 0
        主附の別及び符号
        建物名称
        種類
        構造
        床面積
        登記原因及びその日付
        土地の符号
        敷地権の種類
        敷地権割合
        敷地権_原因及びその日付
        申請人符号
        第三者の権利の有無
        項目単位の行数
        初期データ表示数 = 3
        原因及びその日付_初期行高さ = 20
    End Enum

    ''' <summary>
    ''' 敷地の表示(区分建物)用雛形Row
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_02建物敷地
        雛形開始行 = 1
        符号 = 0
        所在地番
        地目
        地積
        敷地権の有無
        規約敷地_法定敷地の別
        登記原因及びその日付
        敷地所有者_住所
        敷地所有者_氏名
        敷地所有者_持分
        敷地の利用権原
        分離処分可能規約の有無
        項目単位の行数
        初期データ表示数 = 3
        敷地所有者_項目種類数 = 3
        所在_初期高さ = 20
        敷地の利用権原_初期高さ = 42
    End Enum

    ''' <summary>
    ''' 申請人等用雛形Row
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_03名義人等
        雛形開始行 = 0
        タイトル行 = 0
        申請人符号 = 1
        住所 = 1
        氏名 = 2
        本人確認方法 = 3
        持分 = 4
        連絡先 = 5
        項目単位の行数 = 6
        初期データ表示数 = 3
    End Enum

    ''' <summary>
    ''' 登記原因及び原因日付
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_04登記原因
        データ開始行 = 1
        初期データ表示数 = 4
        初期行高さ = 20
        項目単位の行数 = 1
    End Enum

    ''' <summary>
    ''' 資料等の定型文r(その他)用雛形Row
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_05資料等_その他
        工事完了引渡証明書等 = 21
        建築請負契約書
        領収書
        敷地所有者の証明書
        売買契約書贈与契約書
        相続証明書
        持分確認書
        下請工事
        付帯工事
        取壊証明書
        その他1
        その他2
        その他3
    End Enum

    ''' <summary>
    ''' 資料等の定型文e(官公署)用雛形Row
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_05資料等_官公署
        建築確認済証 = 13
        建築計画概要書
        検査済証
        固定資産課税台帳登録事項証明書
        固定資産税納付証明書
        家屋滅失証明書
        公正証書
        その他1
    End Enum

    ''' <summary>
    ''' 資料等の定型文o(登記所)用雛形Row
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_05資料等_登記所
        土地登記記録 = 0
        土地閉鎖登記記録_閉鎖登記簿
        建物登記記録
        建物閉鎖登記記録_閉鎖登記簿
        地図
        地図に準ずる図面
        閉鎖地図及び閉鎖地図に準ずる図面
        地積測量図_土地所在図
        建物図面_各階平面図
        旧土地台帳
        旧土地台帳附属地図
        その他1
        その他2
    End Enum



    ''' <summary>
    ''' 資料・証言・事実等の分析と考察用Row
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_06分析
        初期データ表示数 = 5    '例)　資料　→　5項目
        項目単位の行数 = 1      '例)　調査結果等　→　1行
        初期行高さ = 20         '1行の高さ
    End Enum


    ''' <summary>
    ''' 現地の状況_共通設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_07_共通設定
        初期行高さ = 20
    End Enum

    ''' <summary>
    ''' 現地の状況_建物の状況_一棟
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_07_建物の状況_一棟
        雛形開始行 = 13
        タイトル = 0
        調査期間 = 1
        申請建物の状況 = 2
        建物の認定_定着性
        建物の認定_外気分断性
        建物の認定_用途性_人貨滞留性
        建物の認定_取引性
        建物の認定_建物の完成度
        建物の認定_注意点_問題点等
        構造_構成材料
        構造_屋根の種類
        構造_階数
        床面積_吹抜
        床面積_出窓_上段
        床面積_出窓_中段
        床面積_出窓_下段
        床面積_階段室
        床面積_ピロティ
        床面積_ベランダ等
        床面積_特殊階_ロフト
        床面積_特殊階_小屋裏
        床面積_特殊階_床下収納
        床面積_特殊階_その他
        床面積_その他_上段
        床面積_その他_下段
        画像登録
        項目単位の行数
    End Enum

    ''' <summary>
    ''' 現地の状況_建物の状況_専有
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_07_建物の状況_専有
        雛形開始行 = 39
        タイトル = 0
        調査期間 = 1
        申請建物の状況 = 2
        家屋番号

        主附の別及び符号
        附属建物_利用状況
        附属建物_位置
        附属建物_意志確認
        建物の完成度
        注意点_問題点等

        タイトル詳細
        種類
        構造_構成材料
        構造_屋根の種類
        構造_階数
        床面積_吹抜
        床面積_出窓_上段
        床面積_出窓_中段
        床面積_出窓_下段
        床面積_階段室
        床面積_ピロティ
        床面積_ベランダ等
        床面積_特殊階_ロフト
        床面積_特殊階_小屋裏
        床面積_特殊階_床下収納
        床面積_特殊階_その他
        床面積_その他_上段
        床面積_その他_下段
        画像登録
        項目単位の行数
    End Enum


    ''' <summary>
    ''' 現地の状況_敷地内の状況
    ''' </summary>
    ''' <remarks>
    ''' 敷地内の状況_不適合
    ''' </remarks>
    Private Enum ROW_07_敷地内の状況
        雛形開始行 = 0
        タイトル = 0
        敷地内の状況
        未登記建物          '基本 
        既登記建物          '不適合
        種類_構造_所有者等
        注意点_問題点等
        項目単位の行数

    End Enum

    ''' <summary>
    ''' 現地の状況_滅失建物の特定
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ROW_07_滅失建物の特定
        雛形開始行 = 6
        タイトル = 0
        滅失建物の特定
        所在地番変更        '基本　
        増築_一部取壊       '不適合
        曳行移転            '不適合
        種類_構造変更       '不適合
        注意点_問題点等
        項目単位の行数
    End Enum


    ''' <summary>
    ''' Only the first member is given a value, so 章1 through 章9 take the values 1 to 9. Each value
    ''' matches the number in its name.
    ''' </summary>
    Private Enum enm章
        章1 = 1
        章2
        章3
        章4
        章5
        章6
        章7
        章8
        章9
    End Enum


#End Region

End Class
