' Declares the designer half of a partial Windows Forms class that holds a date-entry dialog's
' controls and a few state fields. The constructor runs the base Form setup and then
' InitializeComponent. Dispose releases the designer's component container before handing off to
' the base Form. Controls are public WithEvents fields, so handlers can attach to them and other
' code can reach them directly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frm入力補助日付2
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (True); on the finalizer
        ' path (False) only the base cleanup below runs.
        If Disposing Then
            ' The container can be Nothing, so it is checked before disposing.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs in both cases so the window handle is always released.
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmd閉じる As System.Windows.Forms.Button
    Public WithEvents cmd貼付 As System.Windows.Forms.Button
    Public WithEvents cmd本日 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_3 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_2 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_1 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_0 As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents fra月 As System.Windows.Forms.Panel
    Public WithEvents txt日 As System.Windows.Forms.TextBox
    Public WithEvents txt月 As System.Windows.Forms.TextBox
    Public WithEvents txt和暦年 As System.Windows.Forms.TextBox
    Public WithEvents fra年 As System.Windows.Forms.Panel
    Public WithEvents txt西暦年 As System.Windows.Forms.TextBox
    Public WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents lbl日 As System.Windows.Forms.Label
    Public WithEvents lbl月 As System.Windows.Forms.Label
    Public WithEvents lbl年 As System.Windows.Forms.Label
    Public WithEvents lbl元号 As System.Windows.Forms.Label
    Public WithEvents cmd年月移動 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer

#End Region

    ''' <summary>
    ''' Unlike the private fields below, this string is public, so code outside the form can set or
    ''' read it directly.
    ''' </summary>
    Public G_処理日 As String
    Private P_処理フラグ As Boolean
    Private P_処理日 As String
    Private G_BolLoad済みFLG As Boolean

End Class
