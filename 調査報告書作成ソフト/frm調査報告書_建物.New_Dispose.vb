' Part of the building survey report form: it releases the designer's components on disposal,
' holds the form's shared state fields and layout constants, finds one of seven grids by the name
' stored in P_処理対象SPR, and attaches the form to the mdiMain window when it is constructed.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports FarPoint.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose runs in Finally, so the form itself is still released even if
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend G_報告書番号 As String = ""
    Private P_処理対象SPR As String = ""
    ' Input columns of the grids 04 to 06, in column order.
    Private Const Def_Inp_Column01 As Integer = 0
    Private Const Def_Inp_Column02 As Integer = 1
    Private Const Def_Inp_Column03 As Integer = 2
    Private Const Def_Inp_Column04 As Integer = 3

    ''' <summary>
    ''' The grid named by P_処理対象SPR; Nothing when it names none.
    ''' </summary>
    Private Function Fun_Spread選択() As FarPoint.Win.Spread.FpSpread
        ' Each grid's Name is compared with P_処理対象SPR in this fixed order, and the first match is
        ' returned.
        For Each spr As FarPoint.Win.Spread.FpSpread In New FarPoint.Win.Spread.FpSpread() {spr報告書01_登記の目的, spr報告書02_調査した建物, spr報告書03_登記名義人等, spr報告書04_登記原因, spr報告書05_資料, spr報告書06_資料分析, spr報告書07_現地の状況}
            If spr.Name = P_処理対象SPR Then Return spr
        Next
        Return Nothing
    End Function
    Private P_ShinkiFlg As Boolean
    Private P_UpdateFlg As Boolean = False
    Private Const FLG_ON As String = "1"
    Private Const FLG_OFF As String = "0"
    Private P_ClipStr As String = ""
    Private P_追加行数 As Integer = 0
    Private P_画像保存先パス As String = ""
    Private P_住所入力 As Boolean

    Dim cms As New ContextMenuStrip

    Private P_07削除() As String

    'Definition of Constants 
    Private Const INT_登記の目的_初期件数 As Integer = 3
    ''' <summary>
    ''' Each entry takes two rows, so the three initial entries fill 3 × 2 = 6 rows.
    ''' </summary>
    Private Const INT_登記の目的_1件あたり行数 As Integer = 2
    Private Const INT_調査した建物_初期件数 As Integer = 5
    Private Const INT_調査した建物_1件の行数 As Integer = 1
    Private Const INT_基本行高さ As Integer = 21

    Private Const ROW_05資料等_原本確認結果 As Integer = 34
    Private Const ROW_05資料等_原本確認結果_高さ As Integer = 58
    Private Const ROW_05資料等_初期行高さ As Integer = 21

    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.MdiParent = mdiMain
        ' MdiParent is set before mdiMain is shown, so mdiMain appears whenever this form is
        ' created.
        mdiMain.Show()
    End Sub
End Class
