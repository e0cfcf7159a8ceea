' Holds the land survey report form's designer-managed fields, its per-sheet spreadsheet column
' indexes and its editing state, plus the constructor and Dispose. Construction runs
' InitializeComponent first, then makes the form an MDI child of mdiMain and shows that parent.
' Dispose releases the designer component container before handing off to the base Form.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The numeric suffixes on these checkboxes and combo boxes pair them with sheet numbers; they
    ''' are not sequential.
    ''' </summary>
    Friend WithEvents chk別紙のとおり07 As System.Windows.Forms.CheckBox
    Friend WithEvents chk別紙のとおり12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk別紙のとおり11 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb画像出力サイズ07 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb画像出力サイズ11 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb画像出力サイズ09 As System.Windows.Forms.ComboBox

    Public G_報告書番号 As String

    Private cms As New ContextMenuStrip  '右クリックメニュー

    Private P_ShinkiFlg As Boolean          '新規の時はTrue、修正の時はFalse

    Private P_ClipStr As String             'コピーを記憶

    'シート11行コピー時に使用(Enter時)
    Private P_住所入力 As Boolean           '地番入力or住所入力

    Private P_前回日付 As String

    Private P_画像保存先パス As String      '画像を保存するパス(txt基準年,txt処理名を使用し作成する)

    '''2014.03.19 追加
    '選択項目追加用コンボボックス
    Private WithEvents _Combo As New FarPoint.Win.FpCombo

    'Enter処理(txtイベントで動作)があるときは"False"
    Private P_EnterKeyFlg As Boolean

    'スプレッド_雛型3・4
    'シート3
    Dim COL_01_申請番号 As Integer = 0
    ''' <summary>
    ''' Sheet 3 declares only its first column (0) and column 10.
    ''' </summary>
    Dim COL_01_変更更正 As Integer = 10
    'シート4
    Dim COL_02_申請番号 As Integer = 0
    ''' <summary>
    ''' Sheet 4 columns run contiguously from 0 to 8.
    ''' </summary>
    Dim COL_02_所在 As Integer = 1
    Dim COL_02_同上 As Integer = 2
    Dim COL_02_地番 As Integer = 3
    Dim COL_02_地目 As Integer = 4
    Dim COL_02_地積 As Integer = 5
    Dim COL_02_第三者 As Integer = 6
    Dim COL_02_利用状況 As Integer = 7
    Dim COL_02_測量図 As Integer = 8
    'シート5
    Dim COL_04_申請番号 As Integer = 0
    Dim COL_04_地番 As Integer = 1
    Dim COL_04_原因日付 As Integer = 2
    Dim COL_04_原因 As Integer = 3
    Dim COL_04_登記原因 As Integer = 4
    '''''2015.11.04 追加
    'シート6・7
    Dim COL_05_資料等番号 As Integer = 1
    ''' <summary>
    ''' Sheet 6 and 7 indexes start at 1, so column 0 is unnamed here.
    ''' </summary>
    Dim COL_05_資料等選択 As Integer = 2
    Dim COL_05_資料等名 As Integer = 3
    Dim COL_05_補足事項 As Integer = 4
    'シート8
    Dim COL_06_資料等番号 As Integer = 0
    Dim COL_06_地番 As Integer = 1
    Dim COL_06_分析手法 As Integer = 2
    Dim COL_06_作成年月日 As Integer = 3
    Dim COL_06_求積方法 As Integer = 4
    Dim COL_06_証言者 As Integer = 5
    Dim COL_06_補足 As Integer = 6
    'シート9
    Dim COL_07_点名 As Integer = 0
    Dim COL_07_境界標 As Integer = 1
    Dim COL_07_境界標区分 As Integer = 2
    Dim COL_07_確認状況 As Integer = 3
    Dim COL_07_画像登録 As Integer = 4
    '''2016.04.18 追加
    Dim COL_07_変更前行番号 As Integer = 5
    'シート11
    Dim COL_09_点名 As Integer = 0
    Dim COL_09_種別 As Integer = 1
    Dim COL_09_標識 As Integer = 2

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Assigning MdiParent requires mdiMain to be an MDI container; the form cannot be an MDI
        ' child before its controls exist, so this follows InitializeComponent.
        MdiParent = My.Forms.mdiMain
        My.Forms.mdiMain.Show()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False (finalizer path), managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base Form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
