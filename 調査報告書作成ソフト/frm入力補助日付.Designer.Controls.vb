Partial Class frm入力補助日付
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

    ''' <summary>
    ''' Holds the date dialog's controls: a format radio-button array, a date editor, and return,
    ''' confirm and clear buttons, all wired through WithEvents.
    ''' </summary>
    Public WithEvents opt日付形式 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Set through Number as yyyymmdd plus six zeros. Its Text is then read back for the era, year,
    ''' month and day.
    ''' </summary>
    Public WithEvents txt日付 As GrapeCity.Win.Editors.GcDate
    Public WithEvents cmd戻る As System.Windows.Forms.Button
    Public WithEvents cmd決定 As System.Windows.Forms.Button
    Public WithEvents cmdクリア As System.Windows.Forms.Button

#End Region
End Class
