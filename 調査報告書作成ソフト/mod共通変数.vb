' Holds the program-wide state and fixed values that the rest of the program reads and writes
' through plain module members. These include the DAO database objects and their connection paths,
' login and office selections, window sizes, paste buffers, and arrays of parcel, holiday and
' control records. There are also integer copies of Word, Excel, Office and VB enumeration values,
' and the fixed texts and codes used when building documents. Nothing here runs on its own: fields
' start at their language defaults or the initial values shown, and other code is expected to fill
' them before use.
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
''' <summary>
''' Members of a Module are shared and can be used anywhere in the project without qualification.
''' Every form and routine therefore sees the same single copy of each field, and a value set in one
''' place is visible everywhere else.
''' </summary>
Module mod共通変数

    ''' <summary>
    ''' A single DBEngine instance is created when the module is first touched. The DAO Database and
    ''' Workspace fields below start as Nothing, because this module never opens them.
    ''' </summary>
    Public DAODBEngine_definst As New DAO.DBEngine
    ''' <summary>
    ''' Being Const, each password is compiled into every place that uses it, so changing one means
    ''' rebuilding the program.
    ''' </summary>
    Public Const DB_PSW As String = "<DB_PASSWORD>" & ""
    Public Const DB_PSW_設定 As String = ""       '（2020/02/07現在　初期は空白）

    Public G_CltSv As Short
    ''' <summary>
    ''' G_MyDB and G_MyDB_設定 are two separate DAO Database handles. Code must use the one that
    ''' matches the table it needs, and must check that it is not Nothing before use.
    ''' </summary>
    Public G_MyDB As DAO.Database
    Public G_MyDB_設定 As DAO.Database

    'DBパス(DB検索時に使用)
    Public G_DBPath As String
    Public G_SVPath As String               '「追加」　2011/07/23　（ソースデータバックアップ用にグローバル変数で宣言、修正）
    Public G_SQLSVType As String            '「追加」　2011/10/14　（どこのSQLサーバーを見に行っているか）
    ''' <summary>
    ''' These SQL Server strings are Nothing until assigned, so code building a connection string
    ''' from them must run after they are set.
    ''' </summary>
    Public G_SQLSVPath As String            '「追加」　2011/10/21　（SQLサーバー）
    '■12/11/07 ADD START
    Public G_UID As String                  '「追加」　2012/11/09　（SQLサーバーログイインIDパス）
    Public G_PWD As String                  '「追加」　2012/11/09　（SQLサーバーログイインパスワード）
    '■12/11/07 ADD END

    Public G_DBバックアップパス As String   '「追加」　2011/07/23　（ソースデータバックアップ用）
    Public G_画像選択パス As String         '「追加」　2011/10/18　（画像選択パスセット）

    ''' <summary>
    ''' This starts as False, so until something sets it the program behaves as if it were not the
    ''' newest version.
    ''' </summary>
    Public G_NewVersion As Boolean         '「追加」　2011/07/25　（最新ソフトかどうかの判定）

    ''' <summary>
    ''' The value has a backslash on both sides, so it fits between a base folder and a file name
    ''' with no extra separator. For example, base &amp; G_調査報告書原紙Path &amp; name gives
    ''' base\原紙\name.
    ''' </summary>
    Public Const G_調査報告書原紙Path As String = "\原紙\"

    ''' <summary>
    ''' These are Byte fields, so they can only hold 0 to 255, and assigning anything outside that
    ''' range raises an overflow.
    ''' </summary>
    Public G_選択土地家屋調査士 As Byte
    Public G_選択土地家屋調査士名 As String
    Public G_選択種類 As String
    Public G_法人司 As Byte
    Public G_法人調 As Byte

    Public G_事務所名 As String

    '各テーブル変数 T_文章履歴用
    Public P_文章履歴(5) As String '--->2008/07/07 追加

    ''' <summary>
    ''' There are ten entries at indexes 0 to 9, each wrapped in full-width brackets. For example,
    ''' index 2 gives "（丙）".
    ''' </summary>
    Public G_str十干() As String = {"（甲）", "（乙）", "（丙）", "（丁）", "（戊）", "（己）", "（庚）", "（辛）", "（壬）", "（癸）"}
    ''' <summary>
    ''' The entries are in the same order as G_str十干, so the same index gives the bare character.
    ''' For example, index 2 gives "丙". Index 10 or higher raises an out-of-range error in either
    ''' array.
    ''' </summary>
    Public G_str十干括弧なし() As String = {"甲", "乙", "丙", "丁", "戊", "己", "庚", "辛", "壬", "癸"}

    Public G_入力支援Top As Integer
    Public G_入力支援Left As Integer

    Public G_貼付文字列 As String
    Public G_貼付文字列2 As String
    ''' <summary>
    ''' These arrays are Nothing until they are given a size, so reading UBound or an element before
    ''' that raises an error.
    ''' </summary>
    Public G_貼付文字列3() As String
    ''' <summary>
    ''' Each element carries sixteen string slots, 内容1 to 内容16, and all of them are Nothing until
    ''' set.
    ''' </summary>
    Public G_貼付文字列4() As G_Type貼付文字列

    Public G_符号切替 As Boolean
    Public G_日付形式 As String

    Public G_日付拡張 As Boolean

    Public G_西暦表示 As Boolean

    Public G_受託事務所 As String
    Public G_受託担当者 As String

    ''' <summary>
    ''' This is the only Boolean in the module that starts as True. All the others start as False.
    ''' </summary>
    Public G_画面位置保持 As Boolean = True

    Public flgfrmAllUnload As Boolean

    Public strキーワード() As String
    Public str内容() As String


    ''' <summary>
    ''' These four arrays share the G_Type隣接申請 record (登記情報番号 and 立会) and are sized separately. Each
    ''' one is Nothing until given a size.
    ''' </summary>
    Public G_申請地() As G_Type隣接申請
    Public G_隣接地() As G_Type隣接申請
    Public G_対隣地() As G_Type隣接申請
    Public G_関係地() As G_Type隣接申請

    Public G_FlgCancel As Boolean

    ''' <summary>
    ''' This holds a list of strings with no size at first, so callers must allocate it before
    ''' indexing.
    ''' </summary>
    Public G_外字ファイル名() As String

    ''' <summary>
    ''' These window height and width fields start at 0 until they are set.
    ''' </summary>
    Public G_メインH As Integer
    Public G_メインW As Integer
    Public G_受託事件一覧H As Integer
    Public G_受託事件一覧W As Integer
    Public G_事件管理台帳H As Integer
    Public G_事件管理台帳W As Integer
    ''' <summary>
    ''' These are Short constants, so they are limited to 32767. A larger size here would need a
    ''' wider type.
    ''' </summary>
    Public Const CC_M_HEIGHT As Short = 10125
    Public Const CC_NM_HEIGHT As Short = 10440
    Public Const CC_WIDTH As Short = 14860
    Public G_受託事件一覧_選択タブ番号 As Integer '2009/08/03

    ''' <summary>
    ''' These fields hold references to a form and one of its controls. While they are set, the
    ''' referenced objects stay reachable through them.
    ''' </summary>
    Public CalenOwner As System.Windows.Forms.Form
    Public CalenCtrl As System.Windows.Forms.Control
    Public CalenFrame As Short
    Public CalenFmtChg As Byte
    ''' <summary>
    ''' This is a DAO Workspace handle, and it stays Nothing until it is assigned.
    ''' </summary>
    Public MyWorkS As DAO.Workspace
    ''' <summary>
    ''' This is a two-dimensional string array with no bounds. Both bounds have to be set before any
    ''' element can be read.
    ''' </summary>
    Public strRecordData(,) As String

    Public insKuhaku As Byte     '事件管理台帳の読み込みが終わっていないと生年月日の補正をしない

    Public G_bo附属建物起動 As Boolean
    Public G_FName As String
    ''' <summary>
    ''' These two Short fields start at 0, so a check for zero cannot tell "not yet set" apart from
    ''' a stored zero.
    ''' </summary>
    Public G_ret As Short
    Public G_retRet As Short


    ''' <summary>
    ''' Each holiday record keeps its date in 年月日 as a String, so comparing it with a Date needs a
    ''' conversion first.
    ''' </summary>
    Public G_祝日() As G_Type祝日
    ''' <summary>
    ''' From here the C_W_ constants repeat the integer values of the Word enumeration members named
    ''' in each identifier. Calls can then pass a plain Integer wherever that Word value is
    ''' expected.
    ''' </summary>
    Public Const C_W_WdAlignmentTabAlignment_wdLeft As Integer = 0
    Public Const C_W_WdAlignmentTabAlignment_wdRight As Integer = 2

    Public Const C_W_WdBreakType_wdSectionBreakNextPage As Integer = 2


    Public Const C_W_WdCollapseDirection_wdCollapseEnd As Integer = 0

    Public Const C_W_WdCollapseDirection_wdCollapseStart As Integer = 1

    ''' <summary>
    ''' The value -16777216 is &amp;HFF000000 as a 32-bit signed integer.
    ''' </summary>
    Public Const C_W_WdColor_wdColorAutomatic As Integer = -16777216

    ''' <summary>
    ''' The value 10066329 is &amp;H999999, so all three colour bytes are equal.
    ''' </summary>
    Public Const C_W_WdColor_wdColorGray40 As Integer = 10066329

    ''' <summary>
    ''' In these values the wait cursor is 0 and the normal cursor is 2, so the numbers do not
    ''' follow the order of the lines.
    ''' </summary>
    Public Const C_W_WdCursorType_wdCursorNormal As Integer = 2
    Public Const C_W_WdCursorType_wdCursorWait As Integer = 0

    ''' <summary>
    ''' The three find-wrap values are 0, 1 and 2, one for each member named.
    ''' </summary>
    Public Const C_W_WdFindWrap_wdFindAsk As Integer = 2
    Public Const C_W_WdFindWrap_wdFindContinue As Integer = 1
    Public Const C_W_WdFindWrap_wdFindStop As Integer = 0

    Public Const C_W_WdGoToDirection_wdGoToNext As Integer = 2

    Public Const C_W_WdGoToItem_wdGoToPage As Integer = 1

    Public Const C_W_WdInformation_wdFirstCharacterLineNumber As Integer = 10
    Public Const C_W_WdInformation_wdVerticalPositionRelativeToPage As Integer = 6

    Public Const C_W_WdMovementType_wdExtend As Integer = 1
    Public Const C_W_WdMovementType_wdMove As Integer = 0

    Public Const C_W_WdParagraphAlignment_wdAlignParagraphCenter As Integer = 1
    Public Const C_W_WdParagraphAlignment_wdAlignParagraphJustify As Integer = 3
    Public Const C_W_WdParagraphAlignment_wdAlignParagraphRight As Integer = 2

    ''' <summary>
    ''' Replace-all is 2 and replace-one is 1. Swapping them would change how many matches a single
    ''' replace call touches.
    ''' </summary>
    Public Const C_W_WdReplace_wdReplaceAll As Integer = 2
    Public Const C_W_WdReplace_wdReplaceOne As Integer = 1

    Public Const C_W_WdTabLeader_wdTabLeaderSpaces As Integer = 0


    Public Const C_W_WdUnderline_wdUnderlineDash As Integer = 7
    Public Const C_W_WdUnderline_wdUnderlineNone As Integer = 0
    Public Const C_W_WdUnderline_wdUnderlineSingle As Integer = 1
    Public Const C_W_WdUnderline_wdUnderlineDotted As Integer = 4  '2011/12/13「追加」　日付下線用

    ''' <summary>
    ''' These are unit values for cursor movement and selection: 1 for character, 5 for line, 6 for
    ''' story and 10 for row.
    ''' </summary>
    Public Const C_W_WdUnits_wdCharacter As Integer = 1
    Public Const C_W_WdUnits_wdLine As Integer = 5
    Public Const C_W_WdUnits_wdStory As Integer = 6

    Public Const C_W_WdUnits_wdRow As Integer = 10

    Public Const C_W_WdWindowState_wdWindowStateMinimize As Integer = 2

    Public Const C_W_WdInformation_wdFirstCharacterColumnNumber As Integer = 9
    Public Const C_W_WdLineStyle_wdLineStyleSingle As Integer = 1
    ''' <summary>
    ''' wdPageBreak is 7 while wdSectionBreakNextPage is 2, so the two kinds of break cannot be
    ''' swapped by value.
    ''' </summary>
    Public Const C_W_WdBreakType_wdPageBreak As Integer = 7
    Public Const C_W_wdNumberOfPagesInDocument As Integer = 4
    Public Const C_W_wdActiveEndPageNumber As Integer = 3
    Public Const C_W_wdSeekCurrentPageHeader As Integer = 9
    Public Const C_W_wdSeekCurrentPageFooter As Integer = 10
    Public Const C_W_wdFieldPage As Integer = 33
    Public Const C_W_wdSeekMainDocument As Integer = 0
    Public Const C_W_wdFormatOriginalFormatting As Integer = 16

    ''' <summary>
    ''' From here the C_E_ constants hold Excel enumeration values. This one is Friend, so unlike
    ''' its neighbours it is visible only inside this assembly.
    ''' </summary>
    Friend Const C_E_XLPasteAll As Integer = -4104

    ''' <summary>
    ''' The border index values run from 7 to 12, one per named edge or inside line.
    ''' </summary>
    Public Const C_E_XlBordersIndex_xlEdgeBottom As Integer = 9
    Public Const C_E_XlBordersIndex_xlEdgeLeft As Integer = 7
    Public Const C_E_XlBordersIndex_xlEdgeRight As Integer = 10
    Public Const C_E_XlBordersIndex_xlEdgeTop As Integer = 8
    Public Const C_E_XlBordersIndex_xlInsideVertical As Integer = 11
    Public Const C_E_XlBordersIndex_xlInsideHorizontal As Integer = 12

    ''' <summary>
    ''' All four direction values are negative, as in Excel.
    ''' </summary>
    Public Const C_E_XlDirection_xlDown As Integer = -4121
    Public Const C_E_XlDirection_xlUp As Integer = -4162
    Public Const C_E_XlDirection_xlRight As Integer = -4161
    Public Const C_E_XlDirection_xlLeft As Integer = -4159

    Public Const C_E_XlFindLookIn_xlFormulas As Integer = -4123

    Public Const C_E_XlLineStyle_xlContinuous As Integer = 1
    ''' <summary>
    ''' The same -4142 appears again at C_E_XlPastet_xlNone and C_C_XlConstants_xlNone, so all three
    ''' constants can be used in place of each other.
    ''' </summary>
    Public Const C_E_XlLineStyle_xlLineStyleNone As Integer = -4142
    Public Const C_E_XlLineStyle_xlDouble As Integer = -4119


    Public Const C_E_XlLookAt_xlPart As Integer = 2
    Public Const C_E_XlLookAt_xlWhole As Integer = 1

    Public Const C_E_XlSearchDirection_xlNext As Integer = 1

    Public Const C_E_XlSearchOrder_xlByRows As Integer = 1

    Public Const C_E_XlWindowState_xlMinimized As Integer = -4140
    Public Const C_E_XlWindowState_xlNormal As Integer = -4143

    '2003エクセル追加　2009/06/27
    Public Const C_E_XlBordersIndex_xlDiagonalDown As Integer = 5
    Public Const C_E_XlBordersIndex_xlDiagonalUp As Integer = 6
    Public Const C_E_xlCenter As Integer = -4108
    ''' <summary>
    ''' These are the workbook file-format numbers for the two formats named, 56 and 43, for use
    ''' where a save format is given as an Integer.
    ''' </summary>
    Public Const C_E_xlExcel8 As Integer = 56
    Public Const C_E_xlExcel9795 As Integer = 43

    Public Const C_E_xlFormatFromLeftOrAbove As Integer = 0
    Public Const C_E_XlPastet_xlPasteFormats As Integer = -4122
    Public Const C_E_XlPastet_xlNone As Integer = -4142

    ''' <summary>
    ''' Value 11 is the last-cell type for a special-cells lookup.
    ''' </summary>
    Public Const C_E_XlCellType_xlCellTypeLastCell As Integer = 11

    Public Const C_E_xlRight As Integer = -4152

    'オートシェイプ（msoShapeType)用定数 追加　2016/01/22
    Public Const C_C_MsoShapeType_msoAutoShape As Integer = 1
    ''' <summary>
    ''' Value 1 is an AutoShape and 17 is a text box.
    ''' </summary>
    Public Const C_C_MsoShapeType_msoTextBox As Integer = 17

    '線の形（msoShapeType)用定数 追加　2016/01/22
    Public Const C_C_MsoAutoShapeType_msoShapeOval As Integer = 9

    'ダッシュの種類　追加　2020/03/18
    Public Const C_C_MsoLineDashStyle_msoLineDash As Integer = 4

    '枠の太さ・間隔　値 追加　2016/01/22
    Public Const C_C_XlBorderWeight_xlHairline As Integer = 1
    ''' <summary>
    ''' Medium is -4138 while hairline, thin and thick are 1, 2 and 4. The values do not rise with
    ''' line weight, so they must not be compared as numbers.
    ''' </summary>
    Public Const C_C_XlBorderWeight_xlThin As Integer = 2
    Public Const C_C_XlBorderWeight_xlMedium As Integer = -4138
    Public Const C_C_XlBorderWeight_xlThick As Integer = 4

    'マージン Const 追加　2016/01/22
    Public Const C_C_XlConstants_xlAutomatic As Integer = -4105
    Public Const C_C_XlConstants_xlNone As Integer = -4142

    '●調査報告書作成（写真台帳）　2019/01/31
    Public Const C_Microsoft_VisualBasic_DateInterval_Year As Integer = 0
    ''' <summary>
    ''' These equal the Microsoft.VisualBasic DateInterval members Year (0), Month (2) and Day (4).
    ''' Casting one of them to DateInterval gives the member of the same name.
    ''' </summary>
    Public Const C_Microsoft_VisualBasic_DateInterval_Month As Integer = 2
    Public Const C_Microsoft_VisualBasic_DateInterval_Day As Integer = 4


    ''//--->2012/02/06 追加　MDバージョン用
    Public Const G_strTitle贈与証書 = "贈　与　証　書"     '2015/12/06 新元号　自動生成
    Public Const G_strTitle売渡証書 = "売　渡　証　書"     '2015/12/09 新元号　自動生成
    Public Const G_str買受人 = "買　受　人"                '2015/12/09 新元号　自動生成
    Public Const G_str売渡人 = "売　渡　人"                 '2015/12/09 新元号　自動生成
    Public Const G_str売主 = "売　　　主"                '駐車場　2019/03/15
    Public Const G_str買主 = "買　　　主"                '駐車場　2019/03/15
    '<---
    Public G_FormInfo() As typ画面情報
    ''' <summary>
    ''' Each typコントロール情報 element stores the name of its screen, so this one flat array can hold
    ''' controls from many screens next to G_FormInfo.
    ''' </summary>
    Public G_ControlInfo() As typコントロール情報     '2009/12/10　「追加」

    'ログイン中の司法書士
    Public strログイン担当者 As String          '2014/12/15　「追加」   登録担当者用変数
    Public strログイン事務所 As String          '2014/12/15　「追加」   登録担当者事務所用変数

    ''' <summary>
    ''' These are Byte settings limited to 0 to 255, and they read 0 until they are assigned.
    ''' </summary>
    Public bytログイン画面戻値 As Byte          '2015/02/20              ログイン画面の戻値
    Public bytログイン機能 As Byte              '2017/07/07              ログイン機能 ○全機能を行う ー複数管理者操作を行う場合に使用

    Public byt担当者毎印刷設定 As Byte      '2015/02/20

    Public int起動時ログFno As Integer         '2017/07/04

    ''' <summary>
    ''' This starts as an empty string rather than Nothing.
    ''' </summary>
    Public G_マンション表示申請書印刷共用部分出力パス As String = ""   '2017/08/17

    Public G_取下書自由作成フラグ As Boolean   '2017/09/08 追加
    Public G_取下書自由作成情報 As G_Type取下書自由作成
    ''' <summary>
    ''' This is a list of applicant records with no size. It is kept apart from the single
    ''' G_取下書自由作成情報 record, which is a value-type field ready for use without allocation.
    ''' </summary>
    Public G_取下書自由作成申請嘱託人情報() As G_Type取下書自由作成申請嘱託人情報

    ''' <summary>
    ''' The separator is the full-width low line "＿", not the ASCII underscore, so a search for "_"
    ''' will not find it.
    ''' </summary>
    Public Const G_所在入力区切り文字 As String = "＿"                 '2019/01/22　所在全文付加　便宜的に入力する文字を定数化

    ''' <summary>
    ''' The value is an Integer of 30.
    ''' </summary>
    Public Const G_申請書最大文字数設定 As Integer = 30

    '租税特別措置法定数
    Public Const G_臨時特例法第３９条 As String = "東日本大震災臨時特例法第３９条第１項"
    ''' <summary>
    ''' Each short statute name has a matching _全文 constant with the full law title and the same
    ''' article and paragraph.
    ''' </summary>
    Public Const G_臨時特例法第４０条 As String = "東日本大震災臨時特例法第４０条第１項"
    Public Const G_臨時特例法第３９条第２項 As String = "東日本大震災臨時特例法第３９条第２項"
    Public Const G_臨時特例法第４０条第２項 As String = "東日本大震災臨時特例法第４０条第２項"
    '2019/01/18・05/16　変更
    Public Const G_臨時特例法第３９条_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第３９条第１項"
    Public Const G_臨時特例法第４０条_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第４０条第１項"
    Public Const G_臨時特例法第３９条第２項_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第３９条第２項"
    Public Const G_臨時特例法第４０条第２項_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第４０条第２項"
    '2019/02/01
    Public Const G_臨時特例法第３９条４０条 As String = "東日本大震災臨時特例法第３９条１項及び４０条１項"
    ''' <summary>
    ''' Unlike the other full-title constants, the two combined 39/40 full titles end with "により非課税".
    ''' </summary>
    Public Const G_臨時特例法第３９条４０条_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第３９条第１項及び第４０条第１項により非課税"
    Public Const G_臨時特例法第３９条４０条第２項 As String = "東日本大震災臨時特例法第３９条２項及び４０条２項"
    Public Const G_臨時特例法第３９条４０条第２項_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第３９条第２項及び第４０条第２項により非課税"
    Public Const G_臨時特例法第４０条の２第１項 As String = "東日本大震災臨時特例法第４０条の２第１項"
    Public Const G_臨時特例法第４０条の２第２項 As String = "東日本大震災臨時特例法第４０条の２第２項"
    Public Const G_臨時特例法第４０条の３ As String = "東日本大震災臨時特例法第４０条の３"
    Public Const G_臨時特例法第４０条の４ As String = "東日本大震災臨時特例法第４０条の４"
    Public Const G_臨時特例法第４１条の４ As String = "東日本大震災臨時特例法第４１条の４"
    Public Const G_臨時特例法第４０条の２第１項_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第４０条の２第１項"
    Public Const G_臨時特例法第４０条の２第２項_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第４０条の２第２項"
    Public Const G_臨時特例法第４０条の３_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第４０条の３"
    Public Const G_臨時特例法第４０条の４_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第４０条の４"
    Public Const G_臨時特例法第４１条の４_全文 As String = "東日本大震災の被災者等に係る国税関係法律の臨時特例に関する法律第４１条の４"

    '代理人複数記載　2020/01/14
    Public Const G_複数代理人判別文字１ As String = "《"
    ''' <summary>
    ''' These are the full-width double angle brackets 《 and 》, held as characters 1 and 2 of a
    ''' pair.
    ''' </summary>
    Public Const G_複数代理人判別文字２ As String = "》"


    ''' <summary>
    ''' Both offsets are 80.
    ''' </summary>
    Public Const G_cstintMinetiaPaperOffsetX = 80
    Public Const G_cstintMinetiaPaperOffsetY = 80

    '登記原因コード2018/09/20
    Public Const G_区分建物滅失_登記原因 As Integer = -9
    ''' <summary>
    ''' The values run in sequence from -11 to -20, one per item named, with the 滅失 code set apart
    ''' at -9. All of them are negative.
    ''' </summary>
    Public Const G_区分建物変更更正_登記原因_一棟所在 As Integer = -11
    Public Const G_区分建物変更更正_登記原因_一棟名称 As Integer = -12
    Public Const G_区分建物変更更正_登記原因_一棟構造床面積 As Integer = -13
    Public Const G_区分建物変更更正_登記原因_一棟敷地権 As Integer = -14
    Public Const G_区分建物変更更正_登記原因_専有所在他 As Integer = -15
    Public Const G_区分建物変更更正_登記原因_専有名称 As Integer = -16
    Public Const G_区分建物変更更正_登記原因_専有主 As Integer = -17
    Public Const G_区分建物変更更正_登記原因_専有敷地権 As Integer = -18
    Public Const G_区分建物変更更正_登記原因_附属 As Integer = -19
    Public Const G_区分建物変更更正_登記原因_附属敷地権 As Integer = -20

    ''' <summary>
    ''' This starts as a one-element array (index 0), so UBound returns 0 rather than failing. That
    ''' first slot has 項目 and 内容 set to Nothing.
    ''' </summary>
    Public G_端末別設定() As G_Type端末別設定 = New G_Type端末別設定(0) {} '2019/01/22　取下書自由作成　登記年月日セット
    ''' <summary>
    ''' This array has no size, so it must be sized before elements are written.
    ''' </summary>
    Public G_代理人情報法人資格設定() As String     '2019/08/22 項目数が不定のため

    ''' <summary>
    ''' This is a value-type record, so assigning it elsewhere copies every field instead of sharing
    ''' one object.
    ''' </summary>
    Public G_代理人出力情報 As G_Type代理人出力情報  '2019/09/18
    Public G_データ取込請求連携機能 As Byte            '2019/10/12

    ''' <summary>
    ''' This fixed text is kept as a constant so every user compares against the same spelling.
    ''' </summary>
    Public Const G_マンション請求伝票登録中 As String = "マンション請求伝票登録中"

    Public G_司法書士名表示変換 As String '2020/05/19

    ''' <summary>
    ''' This starts as an empty string rather than Nothing.
    ''' </summary>
    Public G_サーチログタイプ As String = ""

    Public G_調査報告書種類 As Byte


    ''' <summary>
    ''' This item pairs display text with an integer key. When added to a list control it shows
    ''' Text, because ToString returns Text, while Data carries the value that code reads back.
    ''' </summary>
    Public Structure ComboItem
        Public Text As String
        Public Data As Integer
        Public Overrides Function ToString() As String
            Return Text
        End Function
        ''' <summary>
        ''' This sets both fields. The default parameterless constructor still exists for a
        ''' structure, and it leaves Text as Nothing and Data as 0.
        ''' </summary>
        Sub New(ByVal st As String, ByVal it As Integer)
            Text = st
            Data = it
        End Sub
    End Structure

    ''' <summary>
    ''' This is the same pattern as ComboItem, but the key in Data is a String.
    ''' </summary>
    Public Structure ComboItemString
        Public Text As String
        Public Data As String
        Public Overrides Function ToString() As String
            Return Text
        End Function
        Sub New(ByVal st As String, ByVal it As String)
            Text = st
            Data = it
        End Sub
    End Structure

    ''' <summary>
    ''' This structure gathers the sale-deed layout settings into one value. Every setting is a
    ''' String, including sizes, positions, bold flags and print switches, so any number must be
    ''' converted where it is used.
    ''' </summary>
    Public Structure G_Type_売渡証書設定   '項目毎の変数をまとめる　2018/10/25
        Public UriwatasiX1 As String

        Public UriwatasiX2 As String

        Public UriwatasiX3 As String

        Public UriwatasiX4 As String

        Public UriwatasiY1 As String

        Public UriwatasiY2 As String

        Public UkeireOutPutSel As String


        Public UriwatasiPrint As String
        Public UriwatasiHyoudaiA4 As String
        Public UriwatasiHyoudaiSizeA4 As String
        Public UriwatasiHyoudaiFontA4 As String
        Public UriwatasiHyoudaiItiA4 As String
        Public UriwatasiHyoudaiBoldA4 As String
        Public UriwatasiBunDaiA4 As String
        Public UriwatasiSizeA4 As String
        Public UriwatasiFontA4 As String
        Public UriwatasiFont1A4 As String
        Public UriwatasiFont2A4 As String
        Public UriwatasiFont3A4 As String
        Public UriwatasiFont4A4 As String
        Public UriwatasiFont5A4 As String
        Public UriwatasiItiA4 As String
        Public UriwatasiBoldA4 As String
        Public UriwatasiKenriA4 As String
        Public UriwatasiKenriSizeA4 As String
        Public UriwatasiKenriItiA4 As String
        Public UriwatasiKenriBoldA4 As String
        Public UriwatasiKenriFontA4 As String
        ''' <summary>
        ''' These array fields are references. Copying the structure copies the references, so both
        ''' copies share and change the same arrays.
        ''' </summary>
        Public UriwatasiBunA4() As String
        Public UriwatasiBunSizeA4() As String
        Public UriwatasiBunItiA4() As String
        Public UriwatasiBunBoldA4() As String
        Public UriwatasiBunFontA4() As String
        Public UriwatasiKeiyakuTikanA4 As String
        Public UriwatasiSakuseiSizeA4 As String
        Public UriwatasiSakuseiItiA4 As String
        Public UriwatasiSakuseiBoldA4 As String
        Public UriwatasiSakuseiFontA4 As String
        ''' <summary>
        ''' This member keeps its G_ prefix even though it is a field of the structure and not a
        ''' module global.
        ''' </summary>
        Public G_売渡証書本文行間 As String
        Public UriwatasiUrininA4 As String
        Public UriwatasiUriSizeA4 As String
        Public UriwatasiUriItiA4 As String
        Public UriwatasiUriBoldA4 As String
        Public UriwatasiUrininFontA4 As String
        Public UriwatasiUriAddSizeA4 As String
        Public UriwatasiUriAddItiA4 As String
        Public UriwatasiUriAddBoldA4 As String
        Public UriwatasiUriAddKintouA4 As String
        Public UriwatasiUriAddFontA4 As String
        Public UriwatasiUriMotiSizeA4 As String
        Public UriwatasiUriMotiItiA4 As String
        Public UriwatasiUriMotiBoldA4 As String
        Public UriwatasiUriMotiFontA4 As String
        Public UriwatasiUriComSizeA4 As String
        Public UriwatasiUriComItiA4 As String
        Public UriwatasiUriComBoldA4 As String
        Public UriwatasiUriComKintouA4 As String
        Public UriwatasiUriComFontA4 As String
        Public UriwatasiUriDaiPrintA4 As String
        Public UriwatasiUriDaiSizeA4 As String
        Public UriwatasiUriDaiItiA4 As String
        Public UriwatasiUriDaiBoldA4 As String
        Public UriwatasiUriDaiFontA4 As String
        Public UriwatasiUriManSizeA4 As String
        Public UriwatasiUriManItiA4 As String
        Public UriwatasiUriManBoldA4 As String
        Public UriwatasiUriManKintouA4 As String
        Public UriwatasiUriManFontA4 As String
        Public UriwatasiDairiPrintA4 As String
        Public UriwatasiDairininA4 As String
        Public UriwatasiDairiPrtItiA4 As String
        Public UriwatasiDairininSizeA4 As String
        Public UriwatasiDairininItiA4 As String
        Public UriwatasiDairininBoldA4 As String
        Public UriwatasiDairininFontA4 As String
        Public UriwatasiDairiAddSizeA4 As String
        Public UriwatasiDairiAddItiA4 As String
        Public UriwatasiDairiAddBoldA4 As String
        Public UriwatasiDairiAddFontA4 As String
        Public UriwatasiDairiSikakuA4 As String
        Public UriwatasiDairiSikakuSizeA4 As String
        Public UriwatasiDairiSikakuItiA4 As String
        Public UriwatasiDairiSikakuBoldA4 As String
        Public UriwatasiDairiSikakuFontA4 As String
        Public UriwatasiDairiJimuPrintA4 As String
        Public UriwatasiDairiJimuSizeA4 As String
        Public UriwatasiDairiJimuItiA4 As String
        Public UriwatasiDairiJimuBoldA4 As String
        Public UriwatasiDairiJimuKintouA4 As String
        Public UriwatasiDairiJimuFontA4 As String
        Public UriwatasiDairiManSizeA4 As String
        Public UriwatasiDairiManItiA4 As String
        Public UriwatasiDairiManBoldA4 As String
        Public UriwatasiDairiManKintouA4 As String
        Public UriwatasiDairiManFontA4 As String
        Public UriwatasiKaiukeninA4 As String
        Public UriwatasiKaiukeninSizeA4 As String
        Public UriwatasiKaiukeninItiA4 As String
        Public UriwatasiKaiukeninBoldA4 As String
        Public UriwatasiKaiukeninFontA4 As String
        Public UriwatasiKaiukeAddSizeA4 As String
        Public UriwatasiKaiukeAddItiA4 As String
        Public UriwatasiKaiukeAddBoldA4 As String
        Public UriwatasiKaiukeAddKintouA4 As String
        Public UriwatasiKaiukeAddFontA4 As String
        Public UriwatasiKaiukeMotiPosA4 As String
        Public UriwatasiKaiukeMotiSizeA4 As String
        Public UriwatasiKaiukeMotiItiA4 As String
        Public UriwatasiKaiukeMotiBoldA4 As String
        Public UriwatasiKaiukeMotiFontA4 As String
        Public UriwatasiKaiukeComSizeA4 As String
        Public UriwatasiKaiukeComItiA4 As String
        Public UriwatasiKaiukeComBoldA4 As String
        Public UriwatasiKaiukeComKintouA4 As String
        Public UriwatasiKaiukeComFontA4 As String
        Public UriwatasiKaiukeManSizeA4 As String
        Public UriwatasiKaiukeManItiA4 As String
        Public UriwatasiKaiukeManBoldA4 As String
        Public UriwatasiKaiukeManKintouA4 As String
        Public UriwatasiKaiukeManFontA4 As String
        Public UriwatasiKaiukeDaiPrintA4 As String
        Public UriwatasiKaiukeDaiSizeA4 As String
        Public UriwatasiKaiukeDaiItiA4 As String
        Public UriwatasiKaiukeDaiBoldA4 As String
        Public UriwatasiKaiukeDaiFontA4 As String
        Public UriwatasiBukkenRyaku As String

        Public UriwatasiFudouTitleSizeA4 As String
        Public UriwatasiFudouTitleFontA4 As String
        Public UriwatasiFudouTitleItiA4 As String
        Public UriwatasiFudouTitleBoldA4 As String
        Public UriwatasiFudouSTitleSizeA4 As String
        Public UriwatasiFudouSTitleFontA4 As String
        Public UriwatasiFudouSTitleItiA4 As String
        Public UriwatasiFudouSTitleBoldA4 As String

        Public UriwatasiBukkenDaiSizeA4 As String
        Public UriwatasiBukkenDaiItiA4 As String
        Public UriwatasiBukkenDaiBoldA4 As String
        Public UriwatasiBukkenDaiKintouA4 As String
        Public UriwatasiBukkenDaiFontA4 As String

        Public UriwatasiBukkenSizeA4 As String
        Public UriwatasiBukkenItiA4 As String
        Public UriwatasiBukkenBoldA4 As String
        Public UriwatasiBukkenFontA4 As String
        Public UriwatasiFudouKakakuA4 As String
        Public UriwatasiFudouKakakuSizeA4 As String
        Public UriwatasiFudouKakakuItiA4 As String
        Public UriwatasiFudouKakakuBoldA4 As String
        Public UriwatasiFudouKakakuFontA4 As String
        Public UriWatasiTonoMaeSpaceA4 As String
        Public UriwatasiUriKaiOnaPageA4 As String
        Public UriwatasiUriOutTypeA4 As String
        Public UriwatasiKuhakuChkA4 As String
        Public UriwatasiTonoPosA4 As String
        Public G_売渡証書買受人上出力 As String
        Public strUriwatasiKainusiKeisyou As String
    End Structure

    ''' <summary>
    ''' This is the gift-deed version of the sale-deed settings, again all Strings. Only ZouyoBunA4
    ''' is an array here, while the body size, font, position and bold settings are single values,
    ''' unlike the per-line arrays in the sale-deed structure.
    ''' </summary>
    Public Structure G_Type_贈与証書設定       '項目毎の変数をまとめる　2018/10/25

        Public ZouyoOutPutSel As String
        Public ZouyoX1 As String
        Public ZouyoX2 As String
        Public ZouyoX3 As String
        Public ZouyoX4 As String
        Public ZouyoY1 As String
        Public ZouyoY2 As String
        Public ZouyoPrint As String
        Public ZouyoHyoudaiA4 As String
        Public ZouyoHyoudaiSizeA4 As String
        Public ZouyoHyoudaiFontA4 As String
        Public ZouyoHyoudaiItiA4 As String
        Public ZouyoHyoudaiBoldA4 As String
        Public ZouyoBunDaiA4 As String
        Public ZouyoSizeA4 As String
        Public ZouyoFontA4 As String
        Public ZouyoFont1A4 As String
        Public ZouyoFont2A4 As String
        Public ZouyoFont3A4 As String
        Public ZouyoFont4A4 As String
        Public ZouyoItiA4 As String
        Public ZouyoBoldA4 As String
        Public ZouyoKenriA4 As String
        Public ZouyoKenriSizeA4 As String
        Public ZouyoKenriFontA4 As String
        Public ZouyoKenriItiA4 As String
        Public ZouyoKenriBoldA4 As String
        Public ZouyoBunA4() As String
        Public ZouyobunSizeA4 As String
        Public ZouyobunFontA4 As String
        Public ZouyobunItiA4 As String
        Public ZouyobunBoldA4 As String
        Public ZouyoKeiyakuTikanA4 As String
        Public ZouyoSakuseiSizeA4 As String
        Public ZouyoSakuseiFontA4 As String
        Public ZouyoSakuseiItiA4 As String
        Public ZouyoSakuseiBoldA4 As String
        Public G_贈与証書本文行間 As String
        Public ZouyoZouSizeA4 As String
        Public ZouyoZouFontA4 As String
        Public ZouyoZouItiA4 As String
        Public ZouyoZouBoldA4 As String
        Public ZouyoZouAddSizeA4 As String
        Public ZouyoZouAddFontA4 As String
        Public ZouyoZouAddItiA4 As String
        Public ZouyoZouAddBoldA4 As String
        Public ZouyoZouAddKintouA4 As String
        Public ZouyoZouMotiSizeA4 As String
        Public ZouyoZouMotiFontA4 As String
        Public ZouyoZouMotiItiA4 As String
        Public ZouyoZouMotiBoldA4 As String
        Public ZouyoZouComSizeA4 As String
        Public ZouyoZouComFontA4 As String
        Public ZouyoZouComItiA4 As String
        Public ZouyoZouComBoldA4 As String
        Public ZouyoZouComKintouA4 As String
        Public ZouyoZouDaiPrintA4 As String
        Public ZouyoZouDaiSizeA4 As String
        Public ZouyoZouDaiFontA4 As String
        Public ZouyoZouDaiItiA4 As String
        Public ZouyoZouDaiBoldA4 As String
        Public ZouyoZouManSizeA4 As String
        Public ZouyoZouManFontA4 As String
        Public ZouyoZouManItiA4 As String
        Public ZouyoZouManBoldA4 As String
        Public ZouyoZouManKintouA4 As String
        Public ZouyoDairiPrintA4 As String
        Public ZouyoDairininA4 As String
        Public ZouyoDairiPrtItiA4 As String
        Public ZouyoDairininSizeA4 As String
        Public ZouyoDairininFontA4 As String
        Public ZouyoDairininItiA4 As String
        Public ZouyoDairininBoldA4 As String
        Public ZouyoDairiAddSizeA4 As String
        Public ZouyoDairiAddFontA4 As String
        Public ZouyoDairiAddItiA4 As String
        Public ZouyoDairiAddBoldA4 As String
        Public ZouyoDairiSikakuA4 As String
        Public ZouyoDairiSikakuSizeA4 As String
        Public ZouyoDairiSikakuFontA4 As String
        Public ZouyoDairiSikakuItiA4 As String
        Public ZouyoDairiSikakuBoldA4 As String
        Public ZouyoDairiManSizeA4 As String
        Public ZouyoDairiManFontA4 As String
        Public ZouyoDairiManItiA4 As String
        Public ZouyoDairiManBoldA4 As String
        Public ZouyoDairiJimuPrintA4 As String
        Public ZouyoDairiJimuSizeA4 As String
        Public ZouyoDairiJimuFontA4 As String
        Public ZouyoDairiJimuItiA4 As String
        Public ZouyoDairiJimuBoldA4 As String
        Public ZouyoKaiukeninSizeA4 As String
        Public ZouyoKaiukeninFontA4 As String
        Public ZouyoKaiukeninItiA4 As String
        Public ZouyoKaiukeninBoldA4 As String
        Public ZouyoKaiukeAddSizeA4 As String
        Public ZouyoKaiukeAddFontA4 As String
        Public ZouyoKaiukeAddItiA4 As String
        Public ZouyoKaiukeAddBoldA4 As String
        Public ZouyoKaiukeAddKintouA4 As String
        Public ZouyoKaiukeMotiPosA4 As String
        Public ZouyoKaiukeMotiSizeA4 As String
        Public ZouyoKaiukeMotiFontA4 As String
        Public ZouyoKaiukeMotiItiA4 As String
        Public ZouyoKaiukeMotiBoldA4 As String

        Public ZouyoKaiukeDaiPrintA4 As String
        Public ZouyoKaiukeComSizeA4 As String
        Public ZouyoKaiukeComFontA4 As String
        Public ZouyoKaiukeComItiA4 As String
        Public ZouyoKaiukeComBoldA4 As String
        Public ZouyoKaiukeComKintouA4 As String
        Public ZouyoKaiukeDaiSizeA4 As String
        Public ZouyoKaiukeDaiFontA4 As String
        Public ZouyoKaiukeDaiItiA4 As String
        Public ZouyoKaiukeDaiBoldA4 As String
        Public ZouyoKaiukeManSizeA4 As String
        Public ZouyoKaiukeManFontA4 As String
        Public ZouyoKaiukeManItiA4 As String
        Public ZouyoKaiukeManBoldA4 As String
        Public ZouyoKaiukeManKintouA4 As String
        Public ZouyoFudouTitleSizeA4 As String       '不動産表記始
        Public ZouyoFudouTitleFontA4 As String
        Public ZouyoFudouTitleItiA4 As String
        Public ZouyoFudouTitleBoldA4 As String
        Public ZouyoFudouSTitleSizeA4 As String
        Public ZouyoFudouSTitleFontA4 As String
        Public ZouyoFudouSTitleItiA4 As String
        Public ZouyoFudouSTitleBoldA4 As String
        Public ZouyoBukkenDaiSizeA4 As String
        Public ZouyoBukkenDaiFontA4 As String
        Public ZouyoBukkenDaiItiA4 As String
        Public ZouyoBukkenDaiBoldA4 As String
        Public ZouyoBukkenDaiKintouA4 As String
        Public ZouyoBukkenSizeA4 As String
        Public ZouyoBukkenFontA4 As String
        Public ZouyoBukkenItiA4 As String
        Public ZouyoBukkenBoldA4 As String
        Public ZouyoFudouKakakuA4 As String
        Public ZouyoFudouKakakuSizeA4 As String
        Public ZouyoFudouKakakuFontA4 As String
        Public ZouyoFudouKakakuItiA4 As String
        Public ZouyoFudouKakakuBoldA4 As String         '不動産表記ここまで
        Public ZouyoUriKaiuOnaPageA4 As String
        Public ZouyoTonoPosA4 As String
        Public G_贈与証書受贈者上出力 As String
    End Structure

    ''' <summary>
    ''' This holds the agent's output details as strings. The numbered variants such as 代理人資格氏名2 to
    ''' 4 sit beside the base fields as separate slots.
    ''' </summary>
    Public Structure G_Type代理人出力情報
        Public 住所1 As String
        Public 住所2 As String
        Public 主従住所表示 As String
        Public 従住所1 As String
        Public 従住所2 As String
        Public 事務所 As String
        Public 代理人資格 As String
        Public 代理人氏名 As String
        Public 代理人氏名2 As String
        Public 代理人資格氏名 As String
        Public 事務所2 As String
        Public 代理人資格氏名2 As String    '　代理人情報反映に入っていない
        Public 電話番号 As String
        Public 電話番号文言付 As String
        Public FAX番号 As String
        Public フリガナ As String
        Public 法人区分 As String
        Public 代理人資格氏名3 As String   '　代理人情報反映に入っていない
        Public 代理人資格氏名4 As String   '　代理人情報反映に入っていない
        Public 所属会 As String
        Public 登録番号 As String
        Public 郵便番号 As String
        Public 資格 As String
        Public 法人資格 As String
    End Structure

    ''' <summary>
    ''' This holds the fields of one freely created withdrawal document. A fresh value has every
    ''' field set to Nothing.
    ''' </summary>
    Public Structure G_Type取下書自由作成
        Public 受付番号1 As String
        Public 受付番号2 As String
        Public 申請番号 As String
        Public 管理番号 As String
        Public 作成番号 As String
        Public 出力書類種類 As String
        Public 登記種別 As String
        Public 登記所コード As String
        Public 登記所名 As String
        Public 本局 As String
        Public 支局 As String
        Public 代理人住所 As String
        Public 代理人資格 As String
        Public 代理人氏名 As String
        Public 代理人代表者 As String '2011/09/21  
        Public その他事項 As String
        Public 代理人事務所 As String
        Public 代理人法人資格 As String
    End Structure

    ''' <summary>
    ''' This is one applicant or commissioner row: a label, address, name and representative.
    ''' </summary>
    Public Structure G_Type取下書自由作成申請嘱託人情報
        Public 項目 As String
        Public 住所 As String
        Public 氏名 As String
        Public 代表者 As String
    End Structure

    ''' <summary>
    ''' This holds the date and name of one holiday. The date is a String, as noted at G_祝日.
    ''' </summary>
    Public Structure G_Type祝日
        Public 年月日 As String
        Public 名称 As String
    End Structure

    ''' <summary>
    ''' This is a key and value pair of setting name and content, used for the G_端末別設定 array.
    ''' </summary>
    Public Structure G_Type端末別設定
        Public 項目 As String
        Public 内容 As String
    End Structure

    ''' <summary>
    ''' This provides sixteen fixed string slots per element of G_貼付文字列4. A seventeenth value has no
    ''' place here without adding a field.
    ''' </summary>
    Public Structure G_Type貼付文字列
        Public 内容1 As String
        Public 内容2 As String
        Public 内容3 As String
        Public 内容4 As String
        Public 内容5 As String
        Public 内容6 As String
        Public 内容7 As String
        Public 内容8 As String
        Public 内容9 As String
        Public 内容10 As String
        Public 内容11 As String
        Public 内容12 As String
        Public 内容13 As String
        Public 内容14 As String
        Public 内容15 As String
        Public 内容16 As String
    End Structure

    ''' <summary>
    ''' This is the shared record for the applied, adjoining, facing and related parcel arrays: a
    ''' registration information number and an attendance string.
    ''' </summary>
    Public Structure G_Type隣接申請
        Public 登記情報番号 As String
        Public 立会 As String
    End Structure

    ''' <summary>
    ''' The property kinds are numbered 0, 1 and 2. The enum is Friend, so only this assembly can
    ''' name it.
    ''' </summary>
    Friend Enum G_enm不動産区分
        土地 = 0
        建物 = 1
        区分建物 = 2
    End Enum

    ''' <summary>
    ''' This holds the position and size of one control as Integers, tagged with both its screen's
    ''' name and its own name.
    ''' </summary>
    Public Structure typコントロール情報 '2009/12/10　「追加」
        Public str画面名称 As String
        Public str名称 As String
        Public intTop As Integer
        Public intLeft As Integer
        Public intHeight As Integer
        Public intWidth As Integer
    End Structure

    ''' <summary>
    ''' This holds the name, height and width of one screen, for the G_FormInfo array.
    ''' </summary>
    Public Structure typ画面情報     '2009/12/10　「追加」
        Public str名称 As String
        Public intHeight As Integer
        Public intWidth As Integer
    End Structure

End Module
