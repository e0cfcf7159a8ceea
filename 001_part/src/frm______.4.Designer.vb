Partial Class frm入力補助日付
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

    Public WithEvents opt日付形式 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray

#End Region
End Class
