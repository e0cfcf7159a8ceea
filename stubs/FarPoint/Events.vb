' Stand-in for FarPoint Spread for Windows Forms: the event arguments of the grid's events.
Imports System.Windows.Forms

Namespace FarPoint.Win.Spread

    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        ''' <summary>
        ''' The view, x and y arguments (and footer) are dropped in this stub, so there is no View,
        ''' X or Y to read back, unlike the real class, which keeps them as properties.
        ''' </summary>
        Public Sub New(view As SpreadView, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, colHeader As Boolean, rowHeader As Boolean)
            Me.Row = row : Me.Column = column : Me.Button = button : Me.ColumnHeader = colHeader : Me.RowHeader = rowHeader
        End Sub
        Public Sub New(view As SpreadView, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, colHeader As Boolean, rowHeader As Boolean, footer As Boolean)
            Me.New(view, row, column, x, y, button, colHeader, rowHeader)
        End Sub
    End Class

    Public Class ChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        ''' <summary>
        ''' The view argument is dropped in this stub, while the real class keeps it as its View
        ''' property.
        ''' </summary>
        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Friend Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class

    ''' <summary>Raised before the active cell moves; NewRow/NewColumn may be changed to send the move elsewhere.</summary>
    Public Class LeaveCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Property NewRow As Integer
        Public Property NewColumn As Integer
        Public Property Cancel As Boolean
        Public Sub New(view As SpreadView, row As Integer, column As Integer, newRow As Integer, newColumn As Integer)
            Me.Row = row : Me.Column = column : Me.NewRow = newRow : Me.NewColumn = newColumn
        End Sub
    End Class

    Public Class TopChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldTop As Integer
        Public ReadOnly Property NewTop As Integer
        Friend Sub New(oldTop As Integer, newTop As Integer)
            Me.OldTop = oldTop : Me.NewTop = newTop
        End Sub
    End Class

    Public Class AutoSortingColumnEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Ascending As Boolean
        Public Property Cancel As Boolean
        Friend Sub New(column As Integer, ascending As Boolean)
            Me.Column = column : Me.Ascending = ascending
        End Sub
    End Class
End Namespace
