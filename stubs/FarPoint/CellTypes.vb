' Stand-in for FarPoint Spread for Windows Forms: the cell types (how a value shows as text and how typed text becomes a value) and the text editor.
Imports System.Drawing
Imports System.Windows.Forms

Namespace FarPoint.Win.Spread.CellType

    ''' <summary>
    ''' ICellRenderer declares no members in this stub, unlike Spread, where it declares PaintCell,
    ''' the method that draws a cell.
    ''' </summary>
    Public Interface ICellRenderer
    End Interface
    Public Interface ICellType
    End Interface

    Public Enum CharacterSet
        Ascii
        Numeric
    End Enum
    Public Enum EditorValue
        [String]
        Index
    End Enum

    Public MustInherit Class BaseCellType
        Implements ICellType, ICellRenderer

        Public Overridable Function Clone() As Object
            Return MemberwiseClone()
        End Function

        ' Text shown for a value.
        Friend Overridable Function Format(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Boolean Then Return If(CBool(v), "True", "False")
            Return Convert.ToString(v)
        End Function
        ' Value stored for typed text.
        Friend Overridable Function Parse(s As String) As Object
            If String.IsNullOrEmpty(s) Then Return Nothing
            Return s
        End Function
    End Class

    Public MustInherit Class EditBaseCellType
        Inherits BaseCellType
        Public Property MaxLength As Integer = 255
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property CharacterSet As CharacterSet = CharacterSet.Ascii
        Public Property TextOrientation As FarPoint.Win.TextOrientation
    End Class

    Public Class TextCellType
        Inherits EditBaseCellType
    End Class

    Public Class GeneralCellType
        Inherits EditBaseCellType
    End Class

    Public Class PercentCellType
        Inherits EditBaseCellType
    End Class

    Public Class NumberCellType
        Inherits EditBaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property MaximumValue As Double = 9999999999999.0
        Public Property MinimumValue As Double = -9999999999999.0
        Public Property ShowSeparator As Boolean
        Friend Overrides Function Format(v As Object) As String
            If v Is Nothing OrElse Not IsNumeric(v) Then Return MyBase.Format(v)
            Return CDbl(v).ToString(If(ShowSeparator, "#,##0", "0") & If(DecimalPlaces > 0, "." & New String("0"c, DecimalPlaces), ""))
        End Function
        Friend Overrides Function Parse(s As String) As Object
            If String.IsNullOrEmpty(s) OrElse Not IsNumeric(s) Then Return Nothing
            Return Math.Min(MaximumValue, Math.Max(MinimumValue, CDbl(s)))
        End Function
    End Class

    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Property Caption As String = ""
        Friend Overrides Function Parse(s As String) As Object
            If String.IsNullOrEmpty(s) Then Return Nothing
            Return s = "1" OrElse String.Equals(s, "True", StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = New String() {}
        Public Property Editable As Boolean
        Public Property MaxDrop As Integer = 8
        Public Property MaxLength As Integer
        Public Property ButtonAlign As FarPoint.Win.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Public Property EditorValue As EditorValue
        Public Property AutoSearch As FarPoint.Win.AutoSearch
        Public Property CharacterSet As FarPoint.Win.ComboCharacterSet

        Public Sub Clear()
            Items = New String() {}
        End Sub
        Public Overrides Function Clone() As Object
            Dim c As ComboBoxCellType = CType(MemberwiseClone(), ComboBoxCellType)
            c.Items = CType(Items.Clone(), String())
            Return c
        End Function
        ' With EditorValue.Index the value is the item's index and the text is the item.
        Friend Overrides Function Format(v As Object) As String
            If EditorValue = EditorValue.Index AndAlso TypeOf v Is Integer AndAlso CInt(v) >= 0 AndAlso CInt(v) < Items.Length Then Return Items(CInt(v))
            Return MyBase.Format(v)
        End Function
        Friend Overrides Function Parse(s As String) As Object
            If EditorValue = EditorValue.Index AndAlso s IsNot Nothing Then
                Dim i As Integer = Array.IndexOf(Items, s)
                If i >= 0 Then Return i
            End If
            Return MyBase.Parse(s)
        End Function
    End Class

    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String = ""
        Public Property ButtonColor As Color = SystemColors.Control
        Public Property ButtonColor2 As Color
        Public Property DarkColor As Color
        Public Property TextColor As Color = SystemColors.ControlText
        Public Property UseVisualStyleBackColor As Boolean
    End Class

    ''' <summary>Row-header renderer; only its settings are kept.</summary>
    Public Class EnhancedRowHeaderRenderer
        Implements ICellRenderer
        Public Property TextOrientation As FarPoint.Win.TextOrientation
        Public Property WordWrap As Boolean
    End Class

    ''' <summary>The editor of text, general and number cells: a TextBox that hands the moving keys to its grid.</summary>
    Public Class GeneralEditor
        Inherits FarPoint.Win.SuperEditBase
        Friend Owner As FpSpread
        Friend NumericOnly As Boolean

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Tab, Keys.Enter, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Escape : Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Owner Is Nothing Then Return
            Select Case e.KeyCode
                Case Keys.Enter
                    If e.Alt AndAlso Multiline AndAlso AcceptsReturn Then Return
                Case Keys.Left
                    If SelectionStart > 0 OrElse SelectionLength > 0 Then Return
                Case Keys.Right
                    If SelectionStart < TextLength OrElse SelectionLength > 0 Then Return
                Case Keys.Up, Keys.Down
                    If Multiline AndAlso Lines.Length > 1 Then Return
            End Select
            If Owner.EditorKey(e.KeyData) Then e.Handled = True : e.SuppressKeyPress = True
        End Sub

        ' Mono's TextBox brings its own ContextMenu, which would win over the ContextMenuStrip the program gives.
        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            ContextMenu = Nothing
            MyBase.OnContextMenuStripChanged(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If NumericOnly AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso "-.,".IndexOf(e.KeyChar) < 0 Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class
End Namespace
