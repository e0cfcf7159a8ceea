' Declares the controls of a date-entry helper form, with its display-mode setting, its
' selected-date return value and the constructor and Dispose pair. Controls include a date text
' box, format check box and radio buttons, Japanese-era, input, month-move, switch, backspace and
' today buttons, and a spreadsheet calendar. Callers set Disp_Type (0 hidden, 1 modal, 2 calendar
' on the form) and read the chosen date from G_選択日. The constructor calls InitializeComponent
' before any control field is used, and Dispose releases the components container before the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frm入力補助日付
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。

    Public WithEvents txt日付2 As System.Windows.Forms.TextBox
    Public WithEvents chk日付形式 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The underscore-and-number names follow the VB6 control-array pattern matched by the
    ''' ButtonArray fields cmd元号, cmd入力 and cmd年月移動 declared below.
    ''' </summary>
    Public WithEvents _opt日付形式_4 As System.Windows.Forms.RadioButton
    Public WithEvents cmd切替2 As System.Windows.Forms.Button
    Public WithEvents _cmd元号_3 As System.Windows.Forms.Button
    Public WithEvents _cmd元号_0 As System.Windows.Forms.Button
    Public WithEvents _cmd元号_2 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_10 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_12 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_11 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_0 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_3 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_2 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_1 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_6 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_5 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_4 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_9 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_8 As System.Windows.Forms.Button
    Public WithEvents _cmd入力_7 As System.Windows.Forms.Button
    Public WithEvents _cmd元号_1 As System.Windows.Forms.Button
    Public WithEvents cmdBS As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.Panel
    Public WithEvents cmd切替1 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_6 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_4 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_2 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_0 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_1 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_3 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_5 As System.Windows.Forms.Button
    Public WithEvents _cmd年月移動_7 As System.Windows.Forms.Button
    Public WithEvents lbl年月 As System.Windows.Forms.Label
    Public WithEvents lbl年月2 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents cmd本日 As System.Windows.Forms.Button
    Public WithEvents _opt日付形式_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt日付形式_2 As System.Windows.Forms.RadioButton
    Public WithEvents _opt日付形式_0 As System.Windows.Forms.RadioButton
    Public WithEvents _opt日付形式_3 As System.Windows.Forms.RadioButton
    Public WithEvents lbl出力形式 As System.Windows.Forms.Label
    ''' <summary>
    ''' A VB6-compatibility ButtonArray raises one shared event for all of its buttons and passes an
    ''' index to tell them apart.
    ''' </summary>
    Public WithEvents cmd元号 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents cmd入力 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents cmd年月移動 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    ''' <summary>
    ''' A spreadsheet control and its sheet view, used here for the calendar grid.
    ''' </summary>
    Friend WithEvents sprカレンダー As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SheetView1 As FarPoint.Win.Spread.SheetView

    '変数
    Public Disp_Type As Integer = 1 'フォームの表示の仕方
    '   0：非表示
    '   1:モーダルで表示
    '   2:フォーム上にカレンダーを表示
    Dim Frame_BackColor As System.Drawing.Color = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
    Dim strSelect As String
    '戻り値
    Public G_選択日 As String
    '
    Dim P_年月日Forcus As String
    Dim P_ボタン押下 As Boolean

    ''' <summary>
    ''' Calls the base Form constructor first, then InitializeComponent, so the WithEvents fields
    ''' hold controls only after this runs. DebuggerNonUserCode makes the debugger step over this
    ''' code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, so managed components are released
        ' only then and not from the finalizer.
        If Disposing Then
            ' Checks for Nothing because the components container may never have been created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs for both values of Disposing.
        MyBase.Dispose(Disposing)
    End Sub
End Class
