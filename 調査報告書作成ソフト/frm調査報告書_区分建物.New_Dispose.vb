' Holds the form's state: the report number, flags, copy text, counters, a context menu, and fixed
' row, column and count constants. The constructor builds the designer controls, then places the
' form inside mdiMain. Dispose frees the designer components before the base form releases its own
' resources.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend G_報告書番号 As String = ""

    Private P_処理対象SPR As String = "" '入力項目をコピーする際に処理比較対象SPRとする
    Private P_ShinkiFlg As Boolean
    Private P_UpdateFlg As Boolean = False
    Private P_ClipStr As String = "" '入力の為に項目をコピーする文字列を記録する

    Private P_追加行数 As Integer = 0

    Private P_章省略 As Boolean '項目の先頭に章番号を付けない場合True（第一目録用）
    Private P_画像保存先パス As String = ""

    Private P_住所入力 As Boolean
    Private cms As New ContextMenuStrip
    Private P_02建物敷地数 As Integer = 0

    Private Const FLG_ON As Integer = 1
    Private Const FLG_OFF As Integer = 0

    Private P_07削除() As String

    Private Const ImeOff As Integer = 0
    Private Const Ime全角 As Integer = 1

    Private Const XCOL_開始 As Integer = 2
    Private Const XCOL_終了 As Integer = 38

    Private Const INT_調査した建物_初期件数 As Integer = 5
    Private Const INT_調査した建物_1件の行数 As Integer = 1


    Private Const ROW_02専有部分_タイトル行 As Integer = 0
    Private Const COL_02専有部分_別紙のとおり As Integer = 8


    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        '親フォームを設定
        Me.MdiParent = mdiMain
        mdiMain.Show()

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not when disposing is
            ' False, and a Nothing container is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
