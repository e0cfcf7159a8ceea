' Stand-in for FarPoint Spread for Windows Forms: the cell model (styles, cells, rows, columns, headers) behind SheetView.
Imports System.Drawing
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>Formatting held at one level (cell, row, column, style); Nothing/Empty = not set here.</summary>
    Friend Class Fmt
        Public Back As Color, Fore As Color
        Public Font As Font
        Public CellType As ICellType
        Public Renderer As ICellRenderer
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Locked As Boolean?
        Public TabStop As Boolean?
        Public CanFocus As Boolean?
        Public Border As Border
        Public StyleName As String
    End Class

    Friend Class CellData
        Inherits Fmt
        Public Value As Object
        Public RowSpan As Integer = 1, ColSpan As Integer = 1
        Public Function Copy(cloneType As Boolean) As CellData
            Dim c As CellData = CType(MemberwiseClone(), CellData)
            If cloneType AndAlso TypeOf CellType Is BaseCellType Then c.CellType = CType(CType(CellType, BaseCellType).Clone(), ICellType)
            Return c
        End Function
    End Class

    Friend Class RowData
        Inherits Fmt
        Public Height As Single = -1
        Public Label As String
        Public Cells As New Dictionary(Of Integer, CellData)
        Public HCells As New Dictionary(Of Integer, CellData)   ' row-header cells of this row
    End Class

    Friend Class ColData
        Inherits Fmt
        Public Width As Single = -1
        Public Label As String
        Public Visible As Boolean = True
        Public AllowAutoSort As Boolean
        Public SortIndicator As Model.SortIndicator
    End Class

    ''' <summary>One rectangular area of a sheet: the data, the column header, the row header or the footer.
    ''' The row header shares the data's rows, the column header and footer share its columns.</summary>
    Friend Class Grid
        Public Sheet As SheetView
        Public Rows As New List(Of RowData)
        Public Cols As New List(Of ColData)
        Public DefRow As New RowData With {.Height = 20}
        Public DefCol As New ColData With {.Width = 60}
        Public RowsOwner, ColsOwner As Grid
        Public IsRowHeader, SharesRows, SharesCols As Boolean
        Public Style As New StyleInfo
        Public Visible As Boolean = True
        Private spanMap As Dictionary(Of Long, Point)

        Public Sub New(sheet As SheetView)
            Me.Sheet = sheet : RowsOwner = Me : ColsOwner = Me
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property
        Public ReadOnly Property ColCount As Integer
            Get
                Return Cols.Count
            End Get
        End Property

        Public Sub Changed()
            spanMap = Nothing
            Sheet.Changed()
        End Sub

        Public Function Dict(r As Integer) As Dictionary(Of Integer, CellData)
            Return If(IsRowHeader, Rows(r).HCells, Rows(r).Cells)
        End Function

        Public Function GetCell(r As Integer, c As Integer, create As Boolean) As CellData
            If r < 0 OrElse r >= Rows.Count OrElse c < 0 OrElse c >= Cols.Count Then Return Nothing
            Dim d As Dictionary(Of Integer, CellData) = Dict(r)
            Dim cd As CellData = Nothing
            If Not d.TryGetValue(c, cd) AndAlso create Then cd = New CellData : d(c) = cd
            Return cd
        End Function

        Public Sub SetCount(list As IList, n As Integer, make As Func(Of Object))
            While list.Count < n : list.Add(make()) : End While
            While list.Count > Math.Max(0, n) : list.RemoveAt(list.Count - 1) : End While
        End Sub

        Public Sub SetColCount(n As Integer)
            SetCount(Cols, n, Function() New ColData)
            For Each rd As RowData In Rows
                For Each k As Integer In New List(Of Integer)(rd.Cells.Keys)
                    If k >= n Then rd.Cells.Remove(k)
                Next
            Next
            Changed()
        End Sub

        Public Function RowH(r As Integer) As Single
            Dim h As Single = Rows(r).Height
            Return If(h >= 0, h, RowsOwner.DefRow.Height)
        End Function
        Public Function ColW(c As Integer) As Single
            Dim w As Single = Cols(c).Width
            Return If(w >= 0, w, ColsOwner.DefCol.Width)
        End Function
        Public Function ColVisible(c As Integer) As Boolean
            Return Cols(c).Visible AndAlso ColW(c) > 0
        End Function
        Public Function RowVisible(r As Integer) As Boolean
            Return RowH(r) > 0
        End Function

        ' The formatting levels that apply to a cell, most specific first.
        Public Function Chain(r As Integer, c As Integer) As List(Of Fmt)
            Dim l As New List(Of Fmt)
            AddLevel(l, GetCell(r, c, False))
            If Not SharesRows AndAlso r >= 0 AndAlso r < Rows.Count Then AddLevel(l, Rows(r))
            If Not SharesCols AndAlso c >= 0 AndAlso c < Cols.Count Then AddLevel(l, Cols(c))
            AddLevel(l, DefRow)
            AddLevel(l, DefCol)
            If Not SharesRows AndAlso Not SharesCols AndAlso Not IsRowHeader Then AddNamed(l, Sheet.DefaultStyleName)
            l.Add(Style.F)
            AddNamed(l, Style.Parent)
            Return l
        End Function
        Private Sub AddLevel(l As List(Of Fmt), f As Fmt)
            If f Is Nothing Then Return
            l.Add(f)
            AddNamed(l, f.StyleName)
        End Sub
        Private Sub AddNamed(l As List(Of Fmt), name As String)
            For depth As Integer = 1 To 8
                Dim ns As NamedStyle = Sheet.FindStyle(name)
                If ns Is Nothing Then Return
                l.Add(ns.F)
                name = ns.Parent
            Next
        End Sub

        Public Function Eff(r As Integer, c As Integer, sel As Func(Of Fmt, Object)) As Object
            For Each f As Fmt In Chain(r, c)
                Dim v As Object = sel(f)
                If v IsNot Nothing Then Return v
            Next
            Return Nothing
        End Function

        Public Function CellTypeAt(r As Integer, c As Integer) As ICellType
            Return CType(Eff(r, c, Function(f) f.CellType), ICellType)
        End Function
        Private Shared ReadOnly General As New GeneralCellType
        Public Function TypeForText(r As Integer, c As Integer) As BaseCellType
            Dim t As BaseCellType = TryCast(CellTypeAt(r, c), BaseCellType)
            Return If(t, General)
        End Function
        Public Function LockedAt(r As Integer, c As Integer) As Boolean
            Dim v As Object = Eff(r, c, Function(f) If(f.Locked.HasValue, CObj(f.Locked.Value), Nothing))
            Return v IsNot Nothing AndAlso CBool(v)
        End Function
        Public Function FlagAt(r As Integer, c As Integer, tabStop As Boolean) As Boolean
            Dim v As Object = Eff(r, c, Function(f) If(tabStop, If(f.TabStop.HasValue, CObj(f.TabStop.Value), Nothing), If(f.CanFocus.HasValue, CObj(f.CanFocus.Value), Nothing)))
            Return v Is Nothing OrElse CBool(v)
        End Function

        Public Function GetValue(r As Integer, c As Integer) As Object
            Dim cd As CellData = GetCell(r, c, False)
            Return If(cd Is Nothing, Nothing, cd.Value)
        End Function
        Public Sub SetValue(r As Integer, c As Integer, v As Object)
            Dim cd As CellData = GetCell(r, c, True)
            If cd Is Nothing Then Return
            cd.Value = v
            Sheet.Changed()
        End Sub
        Public Function GetText(r As Integer, c As Integer) As String
            Return TypeForText(r, c).Format(GetValue(r, c))
        End Function
        Public Sub SetText(r As Integer, c As Integer, s As String)
            SetValue(r, c, TypeForText(r, c).Parse(s))
        End Sub

        ' Spans: the anchor of the span covering (r, c), or (r, c) itself.
        Public Function Anchor(r As Integer, c As Integer) As Point
            If spanMap Is Nothing Then
                spanMap = New Dictionary(Of Long, Point)
                For rr As Integer = 0 To Rows.Count - 1
                    For Each kv As KeyValuePair(Of Integer, CellData) In Dict(rr)
                        If kv.Value.RowSpan > 1 OrElse kv.Value.ColSpan > 1 Then
                            For i As Integer = rr + kv.Value.RowSpan - 1 To rr Step -1
                                For j As Integer = kv.Key + kv.Value.ColSpan - 1 To kv.Key Step -1
                                    spanMap(CLng(i) << 20 Or j) = New Point(kv.Key, rr)
                                Next
                            Next
                        End If
                    Next
                Next
            End If
            Dim p As Point
            If spanMap.TryGetValue(CLng(r) << 20 Or c, p) Then Return p
            Return New Point(c, r)
        End Function
        Public Function Span(r As Integer, c As Integer) As Size
            Dim cd As CellData = GetCell(r, c, False)
            If cd Is Nothing Then Return New Size(1, 1)
            Return New Size(Math.Max(1, Math.Min(cd.ColSpan, Cols.Count - c)), Math.Max(1, Math.Min(cd.RowSpan, Rows.Count - r)))
        End Function

        Public Function NamedText(r As Integer, c As Integer) As String
            ' Header text: the cell's own value, else the row/column label, else the automatic number/letter.
            Dim v As Object = GetValue(r, c)
            If v IsNot Nothing Then Return GetText(r, c)
            If IsRowHeader Then
                If c = Cols.Count - 1 Then Return If(Rows(r).Label, CStr(r + 1))
            ElseIf SharesCols AndAlso r = Rows.Count - 1 Then
                If Cols(c).Label IsNot Nothing Then Return Cols(c).Label
                Dim s As String = "", n As Integer = c + 1
                Do While n > 0
                    s = Chr(65 + (n - 1) Mod 26) & s : n = (n - 1) \ 26
                Loop
                Return s
            End If
            Return ""
        End Function
    End Class

    Public Class StyleInfo
        Friend F As New Fmt
        Public Property BackColor As Color
            Get
                Return F.Back
            End Get
            Set(value As Color)
                F.Back = value
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return F.Fore
            End Get
            Set(value As Color)
                F.Fore = value
            End Set
        End Property
        Public Property Font As Font
            Get
                Return F.Font
            End Get
            Set(value As Font)
                F.Font = value
            End Set
        End Property
        Public Property CellType As ICellType
            Get
                Return F.CellType
            End Get
            Set(value As ICellType)
                F.CellType = value
            End Set
        End Property
        Public Property Renderer As ICellRenderer
            Get
                Return F.Renderer
            End Get
            Set(value As ICellRenderer)
                F.Renderer = value
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return F.HAlign.GetValueOrDefault()
            End Get
            Set(value As CellHorizontalAlignment)
                F.HAlign = value
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return F.VAlign.GetValueOrDefault()
            End Get
            Set(value As CellVerticalAlignment)
                F.VAlign = value
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return F.Locked.GetValueOrDefault()
            End Get
            Set(value As Boolean)
                F.Locked = value
            End Set
        End Property
        Public Property Border As Border
            Get
                Return F.Border
            End Get
            Set(value As Border)
                F.Border = value
            End Set
        End Property
        Public Property Parent As String
        Public Property NoteIndicatorColor As Color
        Public Property VisualStyles As VisualStyles
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Property Name As String
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Sub New(name As String, parent As String)
            Me.Name = name : Me.Parent = parent
        End Sub
    End Class

    Public Class NamedStyleCollection
        Friend Items As New Dictionary(Of String, NamedStyle)
        Public Sub AddRange(styles As NamedStyle())
            For Each s As NamedStyle In styles
                Items(s.Name) = s
            Next
        End Sub
    End Class

    ''' <summary>One cell, or a block of cells: setting sets every cell, getting reads the top-left one.</summary>
    Public Class Cell
        Private ReadOnly g As Grid, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer
        Friend Sub New(g As Grid, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.g = g : Me.r1 = r1 : Me.c1 = c1 : Me.r2 = r2 : Me.c2 = c2
        End Sub
        Private Sub Each_(act As Action(Of CellData))
            For r As Integer = r1 To Math.Min(r2, g.RowCount - 1)
                For c As Integer = c1 To Math.Min(c2, g.ColCount - 1)
                    Dim cd As CellData = g.GetCell(r, c, True)
                    If cd IsNot Nothing Then act(cd)
                Next
            Next
            g.Changed()
        End Sub
        Private ReadOnly Property Own As CellData
            Get
                Return g.GetCell(r1, c1, False)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return g.GetValue(r1, c1)
            End Get
            Set(v As Object)
                Each_(Sub(cd) cd.Value = v)
            End Set
        End Property
        Public Property Text As String
            Get
                Return g.GetText(r1, c1)
            End Get
            Set(v As String)
                For r As Integer = r1 To Math.Min(r2, g.RowCount - 1)
                    For c As Integer = c1 To Math.Min(c2, g.ColCount - 1)
                        g.SetText(r, c, v)
                    Next
                Next
            End Set
        End Property
        Public Property CellType As ICellType
            Get
                Return If(Own Is Nothing, Nothing, Own.CellType)
            End Get
            Set(v As ICellType)
                Each_(Sub(cd) cd.CellType = v)
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return g.LockedAt(r1, c1)
            End Get
            Set(v As Boolean)
                Each_(Sub(cd) cd.Locked = v)
            End Set
        End Property
        Public WriteOnly Property TabStop As Boolean
            Set(v As Boolean)
                Each_(Sub(cd) cd.TabStop = v)
            End Set
        End Property
        Public WriteOnly Property CanFocus As Boolean
            Set(v As Boolean)
                Each_(Sub(cd) cd.CanFocus = v)
            End Set
        End Property
        Public Property Border As Border
            Get
                Return CType(g.Eff(r1, c1, Function(f) f.Border), Border)
            End Get
            Set(v As Border)
                Each_(Sub(cd) cd.Border = v)
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Dim v As Object = g.Eff(r1, c1, Function(f) If(f.Back.IsEmpty, Nothing, CObj(f.Back)))
                Return If(v Is Nothing, Color.Empty, CType(v, Color))
            End Get
            Set(v As Color)
                Each_(Sub(cd) cd.Back = v)
            End Set
        End Property
        Public WriteOnly Property ForeColor As Color
            Set(v As Color)
                Each_(Sub(cd) cd.Fore = v)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return g.Sheet.FontAt(g, r1, c1)
            End Get
            Set(v As Font)
                Each_(Sub(cd) cd.Font = v)
            End Set
        End Property
        Public WriteOnly Property HorizontalAlignment As CellHorizontalAlignment
            Set(v As CellHorizontalAlignment)
                Each_(Sub(cd) cd.HAlign = v)
            End Set
        End Property
        Public WriteOnly Property VerticalAlignment As CellVerticalAlignment
            Set(v As CellVerticalAlignment)
                Each_(Sub(cd) cd.VAlign = v)
            End Set
        End Property
        Public WriteOnly Property StyleName As String
            Set(v As String)
                Each_(Sub(cd) cd.StyleName = v)
            End Set
        End Property
        ' 1 for a plain or covered cell, the span size on a span's anchor.
        Public Property ColumnSpan As Integer
            Get
                Return If(Own Is Nothing, 1, Math.Max(1, Own.ColSpan))
            End Get
            Set(v As Integer)
                Each_(Sub(cd) cd.ColSpan = Math.Max(1, v))
            End Set
        End Property
        Public Property RowSpan As Integer
            Get
                Return If(Own Is Nothing, 1, Math.Max(1, Own.RowSpan))
            End Get
            Set(v As Integer)
                Each_(Sub(cd) cd.RowSpan = Math.Max(1, v))
            End Set
        End Property
    End Class

    Public Class Cells
        Private ReadOnly g As Grid
        Friend Sub New(g As Grid)
            Me.g = g
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(g, row, column, row, column)
            End Get
        End Property
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(g, row, column, row2, column2)
            End Get
        End Property
        Public Function [Get](row As Integer, column As Integer) As Cell
            Return New Cell(g, row, column, row, column)
        End Function
    End Class

    ''' <summary>A column, a block of columns (i to i2) or the default column.</summary>
    Public Class Column
        Private ReadOnly g As Grid, i1 As Integer, i2 As Integer
        Friend Sub New(g As Grid, i1 As Integer, i2 As Integer)
            Me.g = g : Me.i1 = i1 : Me.i2 = i2
        End Sub
        Private ReadOnly Property Own As ColData
            Get
                If i1 < 0 Then Return g.DefCol
                Return If(i1 < g.ColCount, g.Cols(i1), New ColData)
            End Get
        End Property
        Private Sub Each_(act As Action(Of ColData))
            If i1 < 0 Then
                act(g.DefCol)
            Else
                For i As Integer = i1 To Math.Min(i2, g.ColCount - 1) : act(g.Cols(i)) : Next
            End If
            g.Changed()
        End Sub
        Public Property Width As Single
            Get
                Return If(i1 < 0 OrElse i1 >= g.ColCount, g.DefCol.Width, g.ColW(i1))
            End Get
            Set(v As Single)
                Each_(Sub(cd) cd.Width = v)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return Own.Visible
            End Get
            Set(v As Boolean)
                Each_(Sub(cd) cd.Visible = v)
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return Own.Locked.GetValueOrDefault()
            End Get
            Set(v As Boolean)
                Each_(Sub(cd) cd.Locked = v)
            End Set
        End Property
        Public WriteOnly Property Label As String
            Set(v As String)
                Each_(Sub(cd) cd.Label = v)
            End Set
        End Property
        Public Property CellType As ICellType
            Get
                Return Own.CellType
            End Get
            Set(v As ICellType)
                Each_(Sub(cd) cd.CellType = v)
            End Set
        End Property
        Public WriteOnly Property HorizontalAlignment As CellHorizontalAlignment
            Set(v As CellHorizontalAlignment)
                Each_(Sub(cd) cd.HAlign = v)
            End Set
        End Property
        Public WriteOnly Property VerticalAlignment As CellVerticalAlignment
            Set(v As CellVerticalAlignment)
                Each_(Sub(cd) cd.VAlign = v)
            End Set
        End Property
        Public WriteOnly Property BackColor As Color
            Set(v As Color)
                Each_(Sub(cd) cd.Back = v)
            End Set
        End Property
        Public WriteOnly Property ForeColor As Color
            Set(v As Color)
                Each_(Sub(cd) cd.Fore = v)
            End Set
        End Property
        Public WriteOnly Property Font As Font
            Set(v As Font)
                Each_(Sub(cd) cd.Font = v)
            End Set
        End Property
        Public WriteOnly Property StyleName As String
            Set(v As String)
                Each_(Sub(cd) cd.StyleName = v)
            End Set
        End Property
        Public WriteOnly Property TabStop As Boolean
            Set(v As Boolean)
                Each_(Sub(cd) cd.TabStop = v)
            End Set
        End Property
        Public Property SortIndicator As Model.SortIndicator
            Get
                Return Own.SortIndicator
            End Get
            Set(v As Model.SortIndicator)
                Each_(Sub(cd) cd.SortIndicator = v)
            End Set
        End Property
        Public WriteOnly Property AllowAutoSort As Boolean
            Set(v As Boolean)
                Each_(Sub(cd) cd.AllowAutoSort = v)
            End Set
        End Property
        ''' <summary>
        ''' Columns builds a new Column wrapper on every access, so a Resizable, VisualStyles or
        ''' MergePolicy value set here lives only on that one wrapper and is lost for the column.
        ''' The library keeps these settings on the column itself.
        ''' </summary>
        Public Property Resizable As Boolean = True
        Public Property VisualStyles As VisualStyles
        Public Property MergePolicy As Model.MergePolicy
    End Class

    Public Class Columns
        Private ReadOnly g As Grid
        Friend Sub New(g As Grid)
            Me.g = g
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return New Column(g, index, index)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As Column
            Get
                Return New Column(g, index, index2)
            End Get
        End Property
        Public Function [Get](index As Integer) As Column
            Return New Column(g, index, index)
        End Function
        Public ReadOnly Property [Default] As Column
            Get
                Return New Column(g, -1, -1)
            End Get
        End Property
    End Class

    ''' <summary>A row, a block of rows (i to i2, inclusive) or the default row.</summary>
    Public Class Row
        Private ReadOnly g As Grid, i1 As Integer, i2 As Integer
        Friend Sub New(g As Grid, i1 As Integer, i2 As Integer)
            Me.g = g : Me.i1 = i1 : Me.i2 = i2
        End Sub
        Private Sub Each_(act As Action(Of RowData))
            If i1 < 0 Then
                act(g.DefRow)
            Else
                For i As Integer = i1 To Math.Min(i2, g.RowCount - 1) : act(g.Rows(i)) : Next
            End If
            g.Changed()
        End Sub
        Public Property Height As Single
            Get
                Return If(i1 < 0 OrElse i1 >= g.RowCount, g.DefRow.Height, g.RowH(i1))
            End Get
            Set(v As Single)
                Each_(Sub(rd) rd.Height = v)
            End Set
        End Property
        Public WriteOnly Property Label As String
            Set(v As String)
                Each_(Sub(rd) rd.Label = v)
            End Set
        End Property
        Public WriteOnly Property Locked As Boolean
            Set(v As Boolean)
                Each_(Sub(rd) rd.Locked = v)
            End Set
        End Property
        Public WriteOnly Property BackColor As Color
            Set(v As Color)
                Each_(Sub(rd) rd.Back = v)
            End Set
        End Property
        Public WriteOnly Property VerticalAlignment As CellVerticalAlignment
            Set(v As CellVerticalAlignment)
                Each_(Sub(rd) rd.VAlign = v)
            End Set
        End Property
        Public WriteOnly Property TabStop As Boolean
            Set(v As Boolean)
                Each_(Sub(rd) rd.TabStop = v)
            End Set
        End Property
        Public WriteOnly Property Renderer As ICellRenderer
            Set(v As ICellRenderer)
                Each_(Sub(rd) rd.Renderer = v)
            End Set
        End Property
        ''' <summary>
        ''' Rows builds a new Row wrapper on every access, so a Resizable or VisualStyles value set
        ''' here lives only on that one wrapper and is lost for the row. The library keeps these
        ''' settings on the row itself.
        ''' </summary>
        Public Property Resizable As Boolean = True
        Public Property VisualStyles As VisualStyles
        Public Sub Remove()
            g.Sheet.RemoveRows(i1, i2 - i1 + 1)
        End Sub
        Public Function GetPreferredHeight() As Single
            Return g.Sheet.GetPreferredRowHeight(i1)
        End Function
    End Class

    Public Class Rows
        Private ReadOnly g As Grid
        Friend Sub New(g As Grid)
            Me.g = g
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return New Row(g, index, index)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As Row
            Get
                Return New Row(g, index, index2)
            End Get
        End Property
        Public Function [Get](index As Integer) As Row
            Return New Row(g, index, index)
        End Function
        Public ReadOnly Property [Default] As Row
            Get
                Return New Row(g, -1, -1)
            End Get
        End Property
        Public Sub Add(index As Integer, count As Integer)
            g.Sheet.AddRows(index, count)
        End Sub
        Public Sub Remove(index As Integer, count As Integer)
            g.Sheet.RemoveRows(index, count)
        End Sub
    End Class

    ''' <summary>Column header, row header and column footer share this shape.</summary>
    Public MustInherit Class HeaderBase
        Friend ReadOnly G As Grid
        Friend Sub New(g As Grid)
            Me.G = g
        End Sub
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(G)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(G)
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(G)
            End Get
        End Property
        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return G.Style
            End Get
        End Property
        Public Property Visible As Boolean
            Get
                Return G.Visible
            End Get
            Set(v As Boolean)
                G.Visible = v : G.Changed()
            End Set
        End Property
    End Class

    Public Class ColumnHeader
        Inherits HeaderBase
        Friend Sub New(g As Grid)
            MyBase.New(g)
        End Sub
    End Class

    Public Class RowHeader
        Inherits HeaderBase
        Friend Sub New(g As Grid)
            MyBase.New(g)
        End Sub
        Public WriteOnly Property ColumnCount As Integer
            Set(v As Integer)
                G.SetCount(G.Cols, v, Function() New ColData) : G.Changed()
            End Set
        End Property
    End Class

    Public Class ColumnFooter
        Inherits HeaderBase
        Friend Sub New(g As Grid)
            MyBase.New(g)
        End Sub
    End Class
End Namespace
