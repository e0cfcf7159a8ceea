' Stand-in for FarPoint Spread for Windows Forms: SheetView (one sheet: its cells, rows, columns, headers, active cell, selection, clipboard) and the sheet collection.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Public Class SheetView
        Implements ISupportInitialize

        Friend Owner As FpSpread
        Friend Data, ColHead, RowHead, Footer As Grid
        Friend ActiveRow, ActiveCol As Integer
        Friend TopRow, LeftCol As Integer
        Friend Selections As New List(Of Model.CellRange)
        Friend Skin As SheetSkin
        Friend GridColor As Color = Color.FromArgb(208, 215, 229)
        Private sortedColumn As Integer = -1

        Public Sub New()
            Reset()
        End Sub

        ' Back to an empty 3 x 3 sheet with one header row and one header column.
        Public Sub Reset()
            Data = New Grid(Me)
            ColHead = New Grid(Me) With {.Cols = Data.Cols, .ColsOwner = Data, .SharesCols = True}
            RowHead = New Grid(Me) With {.Rows = Data.Rows, .RowsOwner = Data, .SharesRows = True, .IsRowHeader = True}
            Footer = New Grid(Me) With {.Cols = Data.Cols, .ColsOwner = Data, .SharesCols = True, .Visible = False}
            RowHead.DefCol.Width = 35
            ColHead.Rows.Add(New RowData)
            RowHead.Cols.Add(New ColData)
            ColHead.Style.BackColor = SystemColors.Control
            RowHead.Style.BackColor = SystemColors.Control
            RowHead.Style.HorizontalAlignment = CellHorizontalAlignment.Center
            ColHead.Style.HorizontalAlignment = CellHorizontalAlignment.Center
            RowCount = 3 : ColumnCount = 3
            ActiveRow = 0 : ActiveCol = 0 : TopRow = 0 : LeftCol = 0
            Selections.Clear()
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.ModelChanged()
        End Sub

        Friend Function FindStyle(name As String) As NamedStyle
            If name Is Nothing OrElse Owner Is Nothing Then Return Nothing
            Dim s As NamedStyle = Nothing
            Owner.NamedStyles.Items.TryGetValue(name, s)
            Return s
        End Function

        Friend Function FontAt(g As Grid, r As Integer, c As Integer) As Font
            Dim f As Font = CType(g.Eff(r, c, Function(x) x.Font), Font)
            If f IsNot Nothing Then Return f
            Return If(Owner IsNot Nothing, Owner.Font, Control.DefaultFont)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Settings that only change the look of the real control, kept so that the designer code runs.
        Public Property SheetName As String
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property GrayAreaBackColor As Color = SystemColors.ControlDark
        Public Property SelectionBackColor As Color = Color.FromArgb(80, 49, 106, 197)
        Public Property FrozenRowCount As Integer
        Public Property FrozenColumnCount As Integer
        Public Property AutoCalculation As Boolean
        Public Property AutoGenerateColumns As Boolean
        Public Property AutoSortFrozenRows As Boolean
        Public Property AutoSortTrailingFrozenRows As Boolean
        Public Property AutoUpdateNotes As Boolean
        Public Property DefaultStyleName As String
        Public ReadOnly Property SheetCornerStyle As New StyleInfo
        Public ReadOnly Property ColumnFooterSheetCornerStyle As New StyleInfo
        ''' <summary>
        ''' This property is write-only in this stub, so the skin cannot be read back, unlike the
        ''' real SheetView, whose ActiveSkin has both a getter and a setter.
        ''' </summary>
        Public WriteOnly Property ActiveSkin As SheetSkin
            Set(v As SheetSkin)
                Skin = v
                If v.GridLines = GridLines.None Then GridColor = Color.Empty Else GridColor = v.GridLineColor
                ColHead.Style.BackColor = v.HeaderBackColor : RowHead.Style.BackColor = v.HeaderBackColor
                ColHead.Style.ForeColor = v.HeaderForeColor : RowHead.Style.ForeColor = v.HeaderForeColor
                Changed()
            End Set
        End Property
        ''' <summary>
        ''' This property and HorizontalGridLine are write-only in this stub, unlike the real
        ''' SheetView, where both can be read as well as set.
        ''' </summary>
        Public WriteOnly Property VerticalGridLine As GridLine
            Set(v As GridLine)
                VGrid = If(v.Type = GridLineType.None, Color.Empty, v.Color) : Changed()
            End Set
        End Property
        Public WriteOnly Property HorizontalGridLine As GridLine
            Set(v As GridLine)
                HGrid = If(v.Type = GridLineType.None, Color.Empty, v.Color) : Changed()
            End Set
        End Property
        Friend VGrid As Color? = Nothing, HGrid As Color? = Nothing

        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Data)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(Data)
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(Data)
            End Get
        End Property
        Public ReadOnly Property ColumnHeader As ColumnHeader
            Get
                Return New ColumnHeader(ColHead)
            End Get
        End Property
        Public ReadOnly Property RowHeader As RowHeader
            Get
                Return New RowHeader(RowHead)
            End Get
        End Property
        Public ReadOnly Property ColumnFooter As ColumnFooter
            Get
                Return New ColumnFooter(Footer)
            End Get
        End Property

        Public Property RowCount As Integer
            Get
                Return Data.RowCount
            End Get
            Set(v As Integer)
                Data.SetCount(Data.Rows, v, Function() New RowData)
                If ActiveRow >= v Then ActiveRow = Math.Max(0, v - 1)
                Data.Changed()
            End Set
        End Property
        Public Property ColumnCount As Integer
            Get
                Return Data.ColCount
            End Get
            Set(v As Integer)
                Data.SetColCount(v)
                If ActiveCol >= v Then ActiveCol = Math.Max(0, v - 1)
            End Set
        End Property

        ' -1 when the sheet has no rows.
        Public Property ActiveRowIndex As Integer
            Get
                Return If(RowCount = 0, -1, ActiveRow)
            End Get
            Set(v As Integer)
                SetActiveCell(v, ActiveCol)
            End Set
        End Property
        Public Property ActiveColumnIndex As Integer
            Get
                Return If(ColumnCount = 0, -1, ActiveCol)
            End Get
            Set(v As Integer)
                SetActiveCell(ActiveRow, v)
            End Set
        End Property

        ' The code's own move: no LeaveCell; an open editor is committed first.
        Public Sub SetActiveCell(row As Integer, column As Integer)
            If Owner IsNot Nothing AndAlso Owner.ActiveSheet Is Me Then
                Owner.MoveTo(row, column, False)
            Else
                ActiveRow = row : ActiveCol = column
            End If
        End Sub

        Public Function GetText(row As Integer, column As Integer) As String
            Return Data.GetText(row, column)
        End Function
        Public Sub SetText(row As Integer, column As Integer, value As String)
            Data.SetText(row, column, value)
        End Sub
        Public Function GetValue(row As Integer, column As Integer) As Object
            Return Data.GetValue(row, column)
        End Function
        Public Function GetCellType(row As Integer, column As Integer) As ICellType
            Return Data.CellTypeAt(row, column)
        End Function

        ' Index of the last row holding a value, plus one.
        Public ReadOnly Property NonEmptyRowCount As Integer
            Get
                For r As Integer = RowCount - 1 To 0 Step -1
                    For Each cd As CellData In Data.Rows(r).Cells.Values
                        If cd.Value IsNot Nothing AndAlso Not (TypeOf cd.Value Is String AndAlso CStr(cd.Value) = "") Then Return r + 1
                    Next
                Next
                Return 0
            End Get
        End Property

        ' ---- rows and ranges ----

        ' Inserts empty rows before row; rows, heights and spans below move down.
        Public Sub AddRows(row As Integer, count As Integer)
            row = Math.Max(0, Math.Min(row, RowCount))
            For i As Integer = 1 To count
                Data.Rows.Insert(row, New RowData)
            Next
            Data.Changed()
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            If row < 0 OrElse row >= RowCount Then Return
            count = Math.Min(count, RowCount - row)
            If Owner IsNot Nothing AndAlso Owner.ActiveSheet Is Me Then Owner.EndEditing(True)
            Data.Rows.RemoveRange(row, count)
            If ActiveRow >= RowCount Then ActiveRow = Math.Max(0, RowCount - 1)
            Selections.Clear()
            Data.Changed()
        End Sub

        ' Copies values with cell types and formatting (not row heights); the source is read before anything is written.
        Public Sub CopyRange(fromRow As Integer, fromColumn As Integer, toRow As Integer, toColumn As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            Dim block As List(Of CellData()) = Snapshot(Data, fromRow, fromColumn, rowCount, columnCount)
            Put(block, toRow, toColumn, Not dataOnly)
        End Sub

        Private Function Snapshot(g As Grid, r0 As Integer, c0 As Integer, rc As Integer, cc As Integer) As List(Of CellData())
            Dim block As New List(Of CellData())
            For i As Integer = 0 To rc - 1
                Dim line(cc - 1) As CellData
                For j As Integer = 0 To cc - 1
                    Dim cd As CellData = g.GetCell(r0 + i, c0 + j, False)
                    line(j) = If(cd Is Nothing, New CellData, cd.Copy(True))
                Next
                block.Add(line)
            Next
            Return block
        End Function

        Private Sub Put(block As List(Of CellData()), r0 As Integer, c0 As Integer, withFormat As Boolean)
            For i As Integer = 0 To block.Count - 1
                If r0 + i >= RowCount Then Exit For
                For j As Integer = 0 To block(i).Length - 1
                    If c0 + j >= ColumnCount OrElse c0 + j < 0 Then Continue For
                    If withFormat Then
                        Data.Dict(r0 + i)(c0 + j) = block(i)(j).Copy(True)
                    Else
                        Data.GetCell(r0 + i, c0 + j, True).Value = block(i)(j).Value
                    End If
                Next
            Next
            Data.Changed()
        End Sub

        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            For r As Integer = row To Math.Min(row + rowCount, Me.RowCount) - 1
                For c As Integer = column To column + columnCount - 1
                    If dataOnly Then
                        Dim cd As CellData = Data.GetCell(r, c, False)
                        If cd IsNot Nothing Then cd.Value = Nothing
                    Else
                        Data.Rows(r).Cells.Remove(c)
                    End If
                Next
            Next
            Data.Changed()
        End Sub

        ' Sorts whole rows (with their formats and row headers) on one column's values.
        Public Sub SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean)
            If Owner IsNot Nothing Then Owner.EndEditing(True)
            Dim keyed As New List(Of KeyValuePair(Of Integer, RowData))
            For i As Integer = 0 To RowCount - 1 : keyed.Add(New KeyValuePair(Of Integer, RowData)(i, Data.Rows(i))) : Next
            Dim cmp As Comparison(Of KeyValuePair(Of Integer, RowData)) =
                Function(a, b)
                    Dim va As Object = Nothing, vb As Object = Nothing
                    Dim ca As CellData = Nothing, cb As CellData = Nothing
                    If a.Value.Cells.TryGetValue(column, ca) Then va = ca.Value
                    If b.Value.Cells.TryGetValue(column, cb) Then vb = cb.Value
                    Dim res As Integer
                    If va Is Nothing OrElse vb Is Nothing Then
                        res = If(va Is Nothing, If(vb Is Nothing, 0, 1), -1)
                        If res <> 0 Then Return res   ' empty rows stay last
                    ElseIf IsNumeric(va) AndAlso IsNumeric(vb) Then
                        res = CDbl(va).CompareTo(CDbl(vb))
                    Else
                        res = String.Compare(Convert.ToString(va), Convert.ToString(vb), StringComparison.Ordinal)
                    End If
                    If Not ascending Then res = -res
                    Return If(res <> 0, res, a.Key.CompareTo(b.Key))
                End Function
            keyed.Sort(cmp)
            For i As Integer = 0 To keyed.Count - 1 : Data.Rows(i) = keyed(i).Value : Next
            If showIndicator Then Columns(column).SortIndicator = If(ascending, Model.SortIndicator.Ascending, Model.SortIndicator.Descending)
            Data.Changed()
        End Sub

        ' The column last sorted by a header click, or -1.
        Public ReadOnly Property ColumnAutoSorted As Integer
            Get
                Return sortedColumn
            End Get
        End Property
        Friend Sub AutoSort(column As Integer, ascending As Boolean)
            SortRows(column, ascending, True)
            For c As Integer = 0 To ColumnCount - 1
                If c <> column Then Data.Cols(c).SortIndicator = Model.SortIndicator.None
            Next
            sortedColumn = column
        End Sub

        ' ---- selection and clipboard ----

        Public Function GetSelection(index As Integer) As Model.CellRange
            Return If(index < Selections.Count, Selections(index), Nothing)
        End Function
        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Selections.Add(New Model.CellRange(row, column, rowCount, columnCount))
            Changed()
        End Sub
        Public Sub ClearSelection()
            Selections.Clear()
            Changed()
        End Sub

        Private Shared clipBlock As List(Of CellData())
        Private Shared clipText As String

        Public Sub ClipboardCopy()
            Dim s As Model.CellRange = GetSelection(0)
            If s Is Nothing Then s = New Model.CellRange(ActiveRow, ActiveCol, 1, 1)
            ClipboardCopy(s)
        End Sub
        ' A row or column of -1 stands for all rows / all columns.
        Public Sub ClipboardCopy(range As Model.CellRange)
            Dim r0 As Integer = If(range.Row < 0, 0, range.Row), rc As Integer = If(range.Row < 0, RowCount, range.RowCount)
            Dim c0 As Integer = If(range.Column < 0, 0, range.Column), cc As Integer = If(range.Column < 0, ColumnCount, range.ColumnCount)
            rc = Math.Max(0, Math.Min(rc, RowCount - r0)) : cc = Math.Max(0, Math.Min(cc, ColumnCount - c0))
            clipBlock = Snapshot(Data, r0, c0, rc, cc)
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 0 To rc - 1
                For j As Integer = 0 To cc - 1
                    If j > 0 Then sb.Append(vbTab)
                    sb.Append(Data.GetText(r0 + i, c0 + j))
                Next
                sb.Append(vbCrLf)
            Next
            clipText = sb.ToString()
            Try
                If clipText <> "" Then Clipboard.SetText(clipText)
            Catch
            End Try
        End Sub

        ' Pastes at the active cell: with All the copied cells' formats come along, with Values only their values.
        ' Text copied outside the grid is pasted as text.
        Public Sub ClipboardPaste(options As ClipboardPasteOptions)
            Dim text As String = Nothing
            Try
                If Clipboard.ContainsText() Then text = Clipboard.GetText()
            Catch
            End Try
            If clipBlock IsNot Nothing AndAlso (text Is Nothing OrElse text = clipText) Then
                Put(clipBlock, ActiveRow, ActiveCol, options = ClipboardPasteOptions.All)
            ElseIf text IsNot Nothing Then
                Dim lines() As String = text.TrimEnd(ChrW(13), ChrW(10)).Split({vbCrLf, vbLf}, StringSplitOptions.None)
                SetClip(ActiveRow, ActiveCol, lines.Length, Integer.MaxValue, text)
            End If
        End Sub

        ' Writes CR/LF-separated rows of tab-separated text into the block.
        Public Sub SetClip(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, value As String)
            Dim lines() As String = If(value, "").Split({vbCrLf, vbLf}, StringSplitOptions.None)
            For i As Integer = 0 To Math.Min(rowCount, lines.Length) - 1
                Dim parts() As String = lines(i).Split(ChrW(9))
                For j As Integer = 0 To Math.Min(columnCount, parts.Length) - 1
                    If row + i < RowCount AndAlso column + j < ColumnCount Then Data.SetText(row + i, column + j, parts(j))
                Next
            Next
        End Sub

        ' ---- measuring ----

        Public Function GetPreferredRowHeight(row As Integer) As Single
            Return GetPreferredRowHeight(row, False, False)
        End Function
        Public Function GetPreferredRowHeight(row As Integer, ignoreHeaders As Boolean) As Single
            Return GetPreferredRowHeight(row, ignoreHeaders, False)
        End Function
        ' Height the tallest cell of the row needs: wrapped over its column width for WordWrap cells,
        ' line breaks for multi-line ones.
        Public Function GetPreferredRowHeight(row As Integer, ignoreHeaders As Boolean, ignoreSpans As Boolean) As Single
            Dim best As Single = 0
            If row < 0 OrElse row >= RowCount Then Return Data.DefRow.Height
            For c As Integer = 0 To ColumnCount - 1
                If Not Data.ColVisible(c) OrElse Data.Anchor(row, c) <> New Point(c, row) Then Continue For
                Dim sp As Size = Data.Span(row, c)
                If ignoreSpans AndAlso (sp.Width > 1 OrElse sp.Height > 1) Then Continue For
                Dim w As Single = 0
                For j As Integer = c To c + sp.Width - 1 : w += Data.ColW(j) : Next
                best = Math.Max(best, Measure(Data, row, c, w) / sp.Height)
            Next
            If Not ignoreHeaders AndAlso RowHead.Visible Then
                For c As Integer = 0 To RowHead.ColCount - 1
                    best = Math.Max(best, Measure(RowHead, row, c, RowHead.ColW(c)))
                Next
            End If
            Return CSng(Math.Ceiling(best))
        End Function

        Private Shared ReadOnly measureG As Graphics = Graphics.FromImage(New Bitmap(1, 1))
        Friend Function Measure(g As Grid, r As Integer, c As Integer, width As Single) As Single
            Dim text As String = If(g Is Data, g.GetText(r, c), g.NamedText(r, c))
            Dim f As Font = FontAt(g, r, c)
            Dim em As Single = f.SizeInPoints * 96.0F / 72.0F
            Dim t As EditBaseCellType = TryCast(g.CellTypeAt(r, c), EditBaseCellType)
            Dim lines As Integer = 1
            If text <> "" AndAlso t IsNot Nothing AndAlso (t.WordWrap OrElse t.Multiline) Then
                If t.WordWrap Then
                    Dim fitted, filled As Integer
                    Using sf As New StringFormat(StringFormat.GenericTypographic)
                        measureG.MeasureString(text, f, New SizeF(Math.Max(1, width - 4), 100000), sf, fitted, filled)
                    End Using
                    lines = Math.Max(1, filled)
                Else
                    lines = text.Split({vbCrLf, vbLf}, StringSplitOptions.None).Length
                End If
            End If
            Return lines * em + 4
        End Function

        ' ---- the designer's saved models ----

        Public WriteOnly Property Models As DocumentModels
            Set(v As DocumentModels)
                ' Models has only a setter in this stub, so a sheet's models cannot be read back,
                ' unlike the real SheetView, whose Models property can be read as well as set.
                If v IsNot Nothing Then v.ApplyTo(Me)
            End Set
        End Property

        ''' <summary>A sheet's content as saved in a form's .resx: a typed entry whose value is a few lines of text,
        ''' one line per column, row or cell, with key=value settings (text= and label= take the rest of the line):
        '''   column 0 width=98 align=center label=資料等区分
        '''   row 0 height=21
        '''   cell 0 0 rowspan=14 locked back=E4ECF7 vertical text=登記所資料
        ''' Keys: width, height, label, text, rowspan, colspan, locked, back (RRGGBB), align (left/center/right), vertical.</summary>
        <TypeConverter(GetType(DocumentModels.Converter))>
        Public Class DocumentModels
            Friend Lines() As String

            Friend Sub ApplyTo(sh As SheetView)
                For Each raw As String In Lines
                    Dim line As String = raw.Trim()
                    If line = "" OrElse line.StartsWith("#") Then Continue For
                    Dim words As New List(Of String)
                    Dim rest As String = Nothing
                    For Each w As String In line.Split(" "c)
                        If rest IsNot Nothing Then
                            rest &= " " & w
                        ElseIf w.StartsWith("text=") OrElse w.StartsWith("label=") Then
                            words.Add(w.Substring(0, w.IndexOf("="c)))
                            rest = w.Substring(w.IndexOf("="c) + 1)
                        ElseIf w <> "" Then
                            words.Add(w)
                        End If
                    Next
                    Dim kind As String = words(0)
                    Dim n As Integer = If(kind = "cell", 3, 2)
                    Dim r As Integer = CInt(words(1)), c As Integer = If(kind = "cell", CInt(words(2)), 0)
                    Dim cell As Cell = sh.Cells(r, c)
                    If kind = "cell" AndAlso r >= sh.RowCount Then sh.RowCount = r + 1
                    For Each w As String In words.Skip(n)
                        Dim key As String = w.Split("="c)(0), val As String = If(w.Contains("="), w.Substring(w.IndexOf("="c) + 1), "")
                        Select Case kind & "." & key
                            Case "column.width" : sh.Columns(r).Width = CSng(val)
                            Case "column.label" : sh.Columns(r).Label = rest
                            Case "column.align" : sh.Columns(r).HorizontalAlignment = ParseAlign(val)
                            Case "column.locked" : sh.Columns(r).Locked = True
                            Case "row.height" : sh.Rows(r).Height = CSng(val)
                            Case "cell.text" : cell.Value = rest
                            Case "cell.rowspan" : cell.RowSpan = CInt(val)
                            Case "cell.colspan" : cell.ColumnSpan = CInt(val)
                            Case "cell.locked" : cell.Locked = True
                            Case "cell.back" : cell.BackColor = Color.FromArgb(&HFF000000 Or Convert.ToInt32(val, 16))
                            Case "cell.align" : cell.HorizontalAlignment = ParseAlign(val)
                            Case "cell.vertical" : cell.CellType = New TextCellType With {.TextOrientation = TextOrientation.VerticalFarEast}
                        End Select
                    Next
                Next
            End Sub

            Private Shared Function ParseAlign(s As String) As CellHorizontalAlignment
                Return CType([Enum].Parse(GetType(CellHorizontalAlignment), s, True), CellHorizontalAlignment)
            End Function

            Friend Class Converter
                Inherits TypeConverter
                Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
                    Return sourceType Is GetType(String)
                End Function
                Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
                    Return New DocumentModels With {.Lines = CStr(value).Split({vbCrLf, vbLf}, StringSplitOptions.None)}
                End Function
            End Class
        End Class
    End Class

    Public Class SheetViewCollection
        Private ReadOnly owner As FpSpread
        Private ReadOnly list As New List(Of SheetView)
        Friend Sub New(owner As FpSpread)
            Me.owner = owner
        End Sub
        Default Public Property Item(index As Integer) As SheetView
            Get
                Return list(index)
            End Get
            Set(v As SheetView)
                list(index) = v : v.Owner = owner : owner.ModelChanged()
            End Set
        End Property
        Public Sub AddRange(sheets As SheetView())
            For Each s As SheetView In sheets
                s.Owner = owner : list.Add(s)
            Next
            owner.ModelChanged()
        End Sub
        Friend ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
    End Class
End Namespace
