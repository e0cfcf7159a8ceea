' Stand-in for FarPoint Spread for Windows Forms: borders, enums, small value classes and the combo/text editor bases.
Imports System.Drawing
Imports System.Windows.Forms

Namespace FarPoint.Win

    Public Enum ComplexBorderSideStyle As Short
        None = 0
        ThinLine = 6
        DoubleLine = 13
        Solid = 20
        Empty3pt = 21
    End Enum

    Public Class ComplexBorderSide
        Public Property Style As ComplexBorderSideStyle
        Public Property Color As Color = Color.Black
        Public Sub New(style As ComplexBorderSideStyle)
            Me.Style = style
        End Sub
        Public Sub New(style As ComplexBorderSideStyle, color As Color)
            Me.Style = style : Me.Color = color
        End Sub
        Public Sub New(color As Color)
            Me.Style = ComplexBorderSideStyle.ThinLine : Me.Color = color
        End Sub
        ' Pen width in pixels; 0 = nothing drawn.
        Friend ReadOnly Property Width As Integer
            Get
                Select Case Style
                    Case ComplexBorderSideStyle.None, ComplexBorderSideStyle.Empty3pt : Return 0
                    Case ComplexBorderSideStyle.DoubleLine : Return 2
                    Case Else : Return 1
                End Select
            End Get
        End Property
    End Class

    Public MustInherit Class Border
    End Class

    Public Class ComplexBorder
        Inherits Border
        Friend Sides() As ComplexBorderSide   ' left, top, right, bottom
        Public Sub New(all As ComplexBorderSide)
            Sides = {all, all, all, all}
        End Sub
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Sides = {left, top, right, bottom}
        End Sub
    End Class

    Public Enum VisualStyles
        Auto
        [On]
        Off
        Inherit
    End Enum
    Public Enum ButtonAlign
        Left
        Right
    End Enum
    Public Enum TextOrientation
        TextHorizontal
        TextTopDown
        TextTopDownRTL
        VerticalFarEast
    End Enum
    Public Enum AutoSearch
        None
        SingleCharacter
    End Enum
    Public Enum ComboCharacterSet
        Hiragana
    End Enum

    Public Class DropDownEventArgs
        Inherits EventArgs
        Public Property Cancel As Boolean
    End Class

    ''' <summary>Text editor base: a real TextBox.</summary>
    Public Class SuperEditBase
        Inherits TextBox
    End Class

    ''' <summary>The combo-box cell's editor: a real ComboBox whose DropDown can be cancelled.</summary>
    Public Class FpCombo
        Inherits ComboBox
        Public Shadows Event DropDown(sender As Object, e As DropDownEventArgs)
        Friend Owner As Spread.FpSpread
        Private cancelling, open As Boolean

        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            MyBase.OnDropDownClosed(e)
            open = False
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            MyBase.OnDropDown(e)
            If cancelling OrElse open Then Return
            open = True
            Dim a As New DropDownEventArgs
            RaiseEvent DropDown(Me, a)
            If a.Cancel Then
                cancelling = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  DroppedDown = False
                                                  cancelling = False : open = False
                                              End Sub))
            End If
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Tab, Keys.Enter, Keys.Left, Keys.Right, Keys.Escape : Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Dim wasOpen As Boolean = DroppedDown
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Owner Is Nothing Then Return
            If e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.None Then
                ' Enter opens the list (and the handler may refuse); an open list takes it itself.
                If Not wasOpen Then e.Handled = True : DroppedDown = True
                Return
            End If
            ' Up and Down choose in the list; Left and Right move the caret while there is text to move over.
            If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then Return
            If DropDownStyle = ComboBoxStyle.DropDown AndAlso ((e.KeyCode = Keys.Left AndAlso SelectionStart > 0) OrElse
               (e.KeyCode = Keys.Right AndAlso SelectionStart < Text.Length)) Then Return
            If Owner.EditorKey(e.KeyData) Then e.Handled = True : e.SuppressKeyPress = True
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread

    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum
    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
    End Enum
    Public Enum SplitBoxPolicy
        AsNeeded
        Never
        Always
    End Enum
    Public Enum ScrollBarPolicy
        AsNeeded
        Never
        Always
    End Enum
    Public Enum TextTipPolicy
        Off
        Fixed
        Floating
        FadeIn
    End Enum
    Public Enum InputMapMode
        WhenFocused
        WhenAncestorOfFocused
    End Enum
    Public Enum ClipboardOptions
        NoHeaders
    End Enum
    Public Enum ClipboardPasteOptions
        All
        Values
    End Enum
    Public Enum BorderCollapse
        Collapse
    End Enum
    Public Enum GridLines
        None
        Horizontal
        Vertical
        Both
    End Enum
    Public Enum GridLineType
        None
        Flat
    End Enum
    Public Enum VerticalPosition
        Top
        Center
        Bottom
    End Enum
    Public Enum HorizontalPosition
        Left
        Center
        Right
    End Enum

    Public Class TipAppearance
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
    End Class

    Public Class GridLine
        Friend Type As GridLineType
        Friend Color As Color = Color.FromArgb(208, 215, 229)
        Public Sub New(type As GridLineType)
            Me.Type = type
        End Sub
        Public Sub New(type As GridLineType, color As Color)
            Me.Type = type : Me.Color = color
        End Sub
    End Class

    ''' <summary>A colour scheme; the stand-in keeps the grid-line colour and header colours it gives.</summary>
    Public Class SheetSkin
        Friend CellBackColor, CellForeColor, GridLineColor, HeaderBackColor, HeaderForeColor As Color
        Friend GridLines As GridLines
        ''' <summary>
        ''' Only the cell colours, grid-line colour, grid-line setting and header colours are kept.
        ''' The library's SheetSkin also keeps the name, the sheet back colour, the selection and
        ''' scroll-bar colours and the flag and string settings, but this constructor drops them, so
        ''' those parts of a skin have no effect here.
        ''' </summary>
        Public Sub New(name As String, backColor As Color, cellBackColor As Color, cellForeColor As Color, gridLineColor As Color, gridLines As GridLines,
                       headerBackColor As Color, headerForeColor As Color, selectionBackColor As Color, selectionForeColor As Color, scrollBarBackColor As Color, scrollBarTrackColor As Color,
                       a As Color, b As Color, c As Boolean, d As Boolean, e As Boolean, f As Boolean, g As Boolean, h As Boolean, i As Boolean, j As Boolean,
                       s1 As String, s2 As String, s3 As String, s4 As String, s5 As String)
            Me.CellBackColor = cellBackColor : Me.CellForeColor = cellForeColor
            Me.GridLineColor = gridLineColor : Me.GridLines = gridLines
            Me.HeaderBackColor = headerBackColor : Me.HeaderForeColor = headerForeColor
        End Sub
    End Class

    Public Class SortInfo
        ''' <summary>
        ''' This stub ignores all three arguments and stores nothing. The library's SortInfo keeps
        ''' the column index, the sort direction and the comparer used for sorting.
        ''' </summary>
        Public Sub New(index As Integer, ascending As Boolean, comparer As System.Collections.IComparer)
        End Sub
    End Class

    ''' <summary>Only declared by the program (and set to Nothing).</summary>
    Public Class CellRange
    End Class

    Public Class Keystroke
        Friend KeyData As Keys
        Public Sub New(keyCode As Keys, modifiers As Keys)
            KeyData = keyCode Or modifiers
        End Sub
    End Class

    ''' <summary>The actions a key can be bound to. Each is a distinct object; None is a real action that does nothing.</summary>
    Public Class SpreadActions
        ''' <summary>
        ''' Each action here is only a string, so it does nothing by itself. The library's
        ''' SpreadActions fields are Action objects that carry out the move.
        ''' </summary>
        Public Shared ReadOnly None As Object = "None"
        Public Shared ReadOnly MoveToNextColumnWrap As Object = "MoveToNextColumnWrap"
        Public Shared ReadOnly MoveToPreviousColumnWrap As Object = "MoveToPreviousColumnWrap"
        Public Shared ReadOnly MoveToNextRow As Object = "MoveToNextRow"
        Public Shared ReadOnly MoveToPreviousRow As Object = "MoveToPreviousRow"
        Friend Shared ReadOnly MoveToNextColumn As Object = "MoveToNextColumn"
        Friend Shared ReadOnly MoveToPreviousColumn As Object = "MoveToPreviousColumn"
    End Class

    Public Class InputMap
        Friend Map As New Dictionary(Of Keys, Object)
        Public Sub Put(k As Keystroke, action As Object)
            Map(k.KeyData) = action
        End Sub
        Friend Function Find(keyData As Keys) As Object
            Dim a As Object = Nothing
            Map.TryGetValue(keyData, a)
            Return a
        End Function
    End Class

    ''' <summary>What GetRootWorkbook returns; only passed back into event-argument constructors.</summary>
    Public Class SpreadView
    End Class
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum
    Public Enum MergePolicy
        None
        Always
        Restricted
    End Enum

    Public Class CellRange
        Public Row, Column, RowCount, ColumnCount As Integer
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub
    End Class
End Namespace
