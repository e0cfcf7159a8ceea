' Stands in for Microsoft Excel as an automation server (CreateObject("Excel.Application")): the object model the program late-binds to, reading and writing real workbooks through ClosedXML.
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        Public Property ScreenUpdating As Boolean = True
        Public Property EnableEvents As Boolean = True
        Public Property Calculation As Integer = -4105
        Public ReadOnly Property Workbooks As Workbooks
        Public ReadOnly Property ActiveWindow As New Window
        Public Property Selection As Range
        ' The rows that Range.Copy put on the clipboard, until the next edit.
        Friend CopiedRange As Range

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Caption As String
            Get
                Dim book = Workbooks.Items.LastOrDefault()
                Return If(book Is Nothing, "Excel", Path.GetFileName(book.FullName) & " - Excel")
            End Get
        End Property

        ' There is no printer here: every dialog (Dialogs(9) is the print dialog) is confirmed at once.
        Public ReadOnly Property Dialogs(Index As Integer) As Dialog
            Get
                Return New Dialog
            End Get
        End Property

        Public Sub Quit()
            For Each book In Workbooks.Items.ToList()
                book.Close(False)
            Next
        End Sub
    End Class

    Public Class Dialog
        Public Function Show() As Boolean
            Return True
        End Function
    End Class

    Public Class Window
        Public Property Visible As Boolean = True
        ''' <summary>
        ''' Does nothing here; Excel's Window.Activate brings that window to the front.
        ''' </summary>
        Public Sub Activate()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _app As Application
        Friend ReadOnly Items As New List(Of Workbook)

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Function Open(Filename As String) As Workbook
            Dim book As New Workbook(_app, Filename)
            Items.Add(book)
            Return book
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Application As Application
        Public ReadOnly Property FullName As String
        Friend Book As XLWorkbook
        Private ReadOnly _sheets As New List(Of Worksheet)

        Friend Sub New(app As Application, fileName As String)
            Application = app
            FullName = LocalPath(fileName)
            Book = New XLWorkbook(FullName)
            For Each ws In Book.Worksheets
                _sheets.Add(New Worksheet(Me, ws))
            Next
        End Sub

        ' Windows paths of the program (backslashes) become this system's paths.
        Friend Shared Function LocalPath(p As String) As String
            If Path.DirectorySeparatorChar = "/"c Then Return p.Replace("\"c, "/"c)
            Return p
        End Function

        Public ReadOnly Property Worksheets(Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then Return _sheets.First(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Return _sheets(CInt(Index) - 1)
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return New Sheets(_sheets)
            End Get
        End Property

        Public ReadOnly Property Windows(Index As Integer) As Window
            Get
                ' Every index gives the application's one shared window, whereas Excel returns the
                ' window that belongs to this workbook.
                Return Application.ActiveWindow
            End Get
        End Property

        ''' <summary>
        ''' Does nothing here, unlike Excel, where Activate makes this the active workbook.
        ''' </summary>
        Public Sub Activate()
        End Sub

        Public Sub Save()
            For Each s In _sheets
                s.PlaceShapes()
            Next
            Book.SaveAs(FullName)
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing)
            If Book Is Nothing Then Return
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Save()
            Book.Dispose()
            Book = Nothing
            Application.Workbooks.Items.Remove(Me)
        End Sub

        ' Type 0 is PDF; the sheets are drawn as they would print (print area kept unless IgnorePrintAreas).
        Public Sub ExportAsFixedFormat(Type As Integer, Optional Filename As Object = Nothing, Optional Quality As Object = Nothing,
                                       Optional IncludeDocProperties As Object = Nothing, Optional IgnorePrintAreas As Object = Nothing,
                                       Optional OpenAfterPublish As Object = Nothing)
            ' Type, Quality, IncludeDocProperties and OpenAfterPublish are ignored here, so a PDF
            ' is written even for Type 1, which asks Excel for XPS, and the file is never opened
            ' afterwards.
            For Each s In _sheets
                s.PlaceShapes()
            Next
            Dim target = If(Filename Is Nothing, Path.ChangeExtension(FullName, ".pdf"), LocalPath(CStr(Filename)))
            PdfExport.Write(_sheets, target, IgnorePrintAreas Is Nothing OrElse Not CBool(IgnorePrintAreas))
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _list As List(Of Worksheet)

        Friend Sub New(list As List(Of Worksheet))
            _list = list
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                ' Names are compared case-sensitively here, so "sheet1" misses "Sheet1"; Excel
                ' matches sheet names regardless of case, as Workbook.Worksheets above does.
                If TypeOf Index Is String Then Return _list.First(Function(s) s.Name = CStr(Index))
                Return _list(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public ReadOnly Property Parent As Workbook
        Friend ReadOnly Sheet As IXLWorksheet
        Friend ReadOnly ShapeList As New List(Of Shape)

        Friend Sub New(book As Workbook, ws As IXLWorksheet)
            Parent = book
            Sheet = ws
            For Each pic In ws.Pictures
                ShapeList.Add(New Shape(Me, pic, pic.TopLeftCell.Address.RowNumber, pic.TopLeftCell.Address.ColumnNumber, pic.Top * 0.75, pic.Left * 0.75))
            Next
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Sheet.Name
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Parent.Application
            End Get
        End Property

        Public Property Cells(RowIndex As Object, ColumnIndex As Object) As Object
            Get
                Dim r = CInt(RowIndex), c = CInt(ColumnIndex)
                Return New Range(Me, r, c, r, c)
            End Get
            Set(value As Object)
                CType(Cells(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ' Cell1 is "15:16" (whole rows), "B2" / "B2:C5", or two cells given as ranges.
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a = ToRange(Cell1)
                If Cell2 Is Nothing Then Return a
                Dim b = ToRange(Cell2)
                Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2))
            End Get
        End Property

        Public ReadOnly Property Rows(RowIndex As Object) As Range
            Get
                If TypeOf RowIndex Is String AndAlso CStr(RowIndex).Contains(":") Then Return ToRange(RowIndex)
                Return ToRange(CInt(RowIndex) & ":" & CInt(RowIndex))
            End Get
        End Property

        Private Function ToRange(x As Object) As Range
            If TypeOf x Is Range Then Return CType(x, Range)
            Dim s = CStr(x).Replace("$", "")
            Dim parts = s.Split(":"c)
            If parts.Length = 2 AndAlso IsNumeric(parts(0)) AndAlso IsNumeric(parts(1)) Then
                Dim rg As New Range(Me, CInt(parts(0)), 1, CInt(parts(1)), XLHelper.MaxColumnNumber)
                rg.WholeRows = True
                Return rg
            End If
            Dim first = Sheet.Cell(parts(0)).Address
            Dim last = Sheet.Cell(parts(parts.Length - 1)).Address
            Return New Range(Me, first.RowNumber, first.ColumnNumber, last.RowNumber, last.ColumnNumber)
        End Function

        Public ReadOnly Property PageSetup As PageSetup
            Get
                Return New PageSetup(Me)
            End Get
        End Property

        Public ReadOnly Property HPageBreaks As HPageBreaks
            Get
                Return New HPageBreaks(Me)
            End Get
        End Property

        ''' <summary>
        ''' Only manual row breaks are cleared here; Excel's ResetAllPageBreaks also removes the
        ''' manual vertical (column) breaks.
        ''' </summary>
        Public Sub ResetAllPageBreaks()
            Sheet.PageSetup.RowBreaks.Clear()
        End Sub

        Public ReadOnly Property Pictures As Pictures
            Get
                Return New Pictures(Me)
            End Get
        End Property

        Public ReadOnly Property Shapes As Shapes
            Get
                Return New Shapes(ShapeList)
            End Get
        End Property

        ''' <summary>
        ''' Does nothing here, unlike Excel, which makes this the active sheet.
        ''' </summary>
        Public Sub Activate()
        End Sub

        ' There is no printer here: the sheet is written as a PDF beside its workbook (book.xlsx gives book.pdf).
        Public Sub PrintOut()
            PlaceShapes()
            PdfExport.Write({Me}, Path.ChangeExtension(Parent.FullName, ".pdf"), True)
        End Sub

        ' Position of a row's top edge and a column's left edge, in points.
        Friend Function RowTop(row As Integer) As Double
            Dim y As Double = 0
            For r = 1 To row - 1
                y += RowHeightPt(r)
            Next
            Return y
        End Function

        Friend Function ColumnLeft(col As Integer) As Double
            Dim x As Double = 0
            For c = 1 To col - 1
                x += ColumnWidthPt(c)
            Next
            Return x
        End Function

        Friend Function RowHeightPt(r As Integer) As Double
            Dim row = Sheet.Row(r)
            Return If(row.IsHidden, 0, row.Height)
        End Function

        ' Excel's width in characters to points (7 pixels a character plus 5 of padding, 0.75 point a pixel).
        Friend Function ColumnWidthPt(c As Integer) As Double
            Dim col = Sheet.Column(c)
            If col.IsHidden Then Return 0
            Return Math.Truncate(col.Width * 7 + 5) * 0.75
        End Function

        ' Rows inserted or deleted move the pictures below them, as Excel's pictures move with their cells.
        Friend Sub ShiftShapes(fromRow As Integer, count As Integer)
            For Each s In ShapeList
                If count < 0 AndAlso s.Row >= fromRow AndAlso s.Row < fromRow - count Then
                    s.Row = fromRow
                    s.OffsetTop = 0
                ElseIf s.Row >= fromRow Then
                    s.Row += count
                End If
            Next
        End Sub

        ' Writes every picture's place and size into the workbook.
        Friend Sub PlaceShapes()
            For Each s In ShapeList
                s.Picture.MoveTo(Sheet.Cell(s.Row, s.Column), CInt(s.OffsetLeft / 0.75), CInt(s.OffsetTop / 0.75))
                s.Picture.Width = Math.Max(1, CInt(s.Width / 0.75))
                s.Picture.Height = Math.Max(1, CInt(s.Height / 0.75))
            Next
        End Sub
    End Class

    Public Class Range
        Friend ReadOnly Owner As Worksheet
        Friend R1, C1, R2, C2 As Integer
        Friend WholeRows As Boolean

        Friend Sub New(ws As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Owner = ws
            Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
        End Sub

        Private ReadOnly Property XL As IXLRange
            Get
                Return Owner.Sheet.Range(R1, C1, R2, If(WholeRows, LastColumn(), C2))
            End Get
        End Property

        Private Function LastColumn() As Integer
            Dim used = Owner.Sheet.LastColumnUsed()
            Return If(used Is Nothing, 1, used.ColumnNumber())
        End Function

        Private ReadOnly Property App As Application
            Get
                Return Owner.Application
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return R1
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return C1
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return (R2 - R1 + 1) * (C2 - C1 + 1)
            End Get
        End Property

        ''' <summary>
        ''' Gives one row spanning the range's columns, so its Count is the number of columns;
        ''' Excel's Columns is a collection of the range's columns, each covering every row of the
        ''' range.
        ''' </summary>
        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Owner, R1, C1, R1, C2)
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return Owner.Range(R1 & ":" & R2)
            End Get
        End Property

        ' A number is stored as a number, anything else as text; Nothing clears the cells.
        Public Property Value As Object
            Get
                ' Only the top-left cell is read, even for a larger range, where Excel returns a
                ' two-dimensional array of all the values.
                Return Owner.Sheet.Cell(R1, C1).Value
            End Get
            Set(v As Object)
                App.CopiedRange = Nothing
                Dim d As Double
                For Each cell In XL.Cells()
                    If v Is Nothing OrElse TypeOf v Is DBNull Then
                        cell.Clear(XLClearOptions.Contents)
                    ElseIf TypeOf v Is String AndAlso Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                        cell.SetValue(d)
                    ElseIf TypeOf v Is String Then
                        ' A string starting with "=" is stored as text here, while Excel would
                        ' enter it as a formula.
                        cell.SetValue(CStr(v))
                    Else
                        cell.Value = v
                    End If
                Next
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Return Owner.Sheet.Cell(R1, C1).GetFormattedString()
            End Get
        End Property

        Public Property RowHeight As Object
            Get
                Dim h = Owner.Sheet.Row(R1).Height
                For r = R1 + 1 To R2
                    If Owner.Sheet.Row(r).Height <> h Then Return DBNull.Value
                Next
                Return h
            End Get
            Set(v As Object)
                For r = R1 To R2
                    Owner.Sheet.Row(r).Height = CDbl(v)
                Next
            End Set
        End Property

        Public Property ColumnWidth As Object
            Get
                ' Only the first column's width is returned; Excel gives Null when the columns of
                ' the range differ in width, as RowHeight does here.
                Return Owner.Sheet.Column(C1).Width
            End Get
            Set(v As Object)
                For c = C1 To C2
                    Owner.Sheet.Column(c).Width = CDbl(v)
                Next
            End Set
        End Property

        Public Property MergeCells As Boolean
            Get
                Return Owner.Sheet.Cell(R1, C1).IsMerged()
            End Get
            Set(v As Boolean)
                App.CopiedRange = Nothing
                If v Then XL.Merge() Else XL.Unmerge()
            End Set
        End Property

        Public ReadOnly Property MergeArea As Range
            Get
                Dim cell = Owner.Sheet.Cell(R1, C1)
                If Not cell.IsMerged() Then Return New Range(Owner, R1, C1, R1, C1)
                Dim m = cell.MergedRange().RangeAddress
                Return New Range(Owner, m.FirstAddress.RowNumber, m.FirstAddress.ColumnNumber, m.LastAddress.RowNumber, m.LastAddress.ColumnNumber)
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Friend ReadOnly Property XLCells As IEnumerable(Of IXLCell)
            Get
                Return XL.Cells(False)
            End Get
        End Property

        Friend Function XLRange() As IXLRange
            Return XL
        End Function

        Public ReadOnly Property Borders(Index As Integer) As Border
            Get
                ' Each call gives a new Border with LineStyle 1 and Weight 2, not the cell's
                ' present border as Excel reports it, so setting only LineStyle also applies a
                ' thin weight. Indexes other than 7 to 10 draw nothing here, while Excel also has
                ' diagonal and inside borders.
                Return New Border(Me, Index)
            End Get
        End Property

        ' Position and size in points, as Excel gives them.
        Public ReadOnly Property Top As Double
            Get
                Return Owner.RowTop(R1)
            End Get
        End Property

        Public ReadOnly Property Left As Double
            Get
                Return Owner.ColumnLeft(C1)
            End Get
        End Property

        Public ReadOnly Property Height As Double
            Get
                Return Owner.RowTop(R2 + 1) - Owner.RowTop(R1)
            End Get
        End Property

        Public ReadOnly Property Width As Double
            Get
                Return Owner.ColumnLeft(C2 + 1) - Owner.ColumnLeft(C1)
            End Get
        End Property

        Public ReadOnly Property Address As String
            Get
                If WholeRows Then Return "$" & R1 & ":$" & R2
                Dim a = "$" & XLHelper.GetColumnLetterFromNumber(C1) & "$" & R1
                If R1 = R2 AndAlso C1 = C2 Then Return a
                Return a & ":$" & XLHelper.GetColumnLetterFromNumber(C2) & "$" & R2
            End Get
        End Property

        Public Sub [Select]()
            App.Selection = Me
        End Sub

        Public Sub Activate()
            App.Selection = Me
        End Sub

        ' Whole rows: after Copy, the copied rows are inserted (with their heights); otherwise blank rows.
        Public Sub Insert(Optional Shift As Object = Nothing, Optional CopyOrigin As Object = Nothing)
            ' Shift and CopyOrigin are ignored and whole rows are always inserted, even for part
            ' of a row, where Excel would shift only the range's cells down.
            Dim ws = Owner.Sheet
            Dim src = App.CopiedRange
            App.CopiedRange = Nothing
            Dim n = If(src Is Nothing, R2 - R1 + 1, src.R2 - src.R1 + 1)
            Dim srcFirst = If(src Is Nothing, 0, If(src.R1 >= R1, src.R1 + n, src.R1))
            ws.Row(R1).InsertRowsAbove(n)
            Owner.ShiftShapes(R1, n)
            If src Is Nothing Then Return
            For i = 0 To n - 1
                ws.Row(srcFirst + i).CopyTo(ws.Row(R1 + i))
                ws.Row(R1 + i).Height = ws.Row(srcFirst + i).Height
            Next
        End Sub

        Public Sub Delete(Optional Shift As Object = Nothing)
            App.CopiedRange = Nothing
            If WholeRows Then
                Owner.Sheet.Rows(R1, R2).Delete()
                Owner.ShiftShapes(R1, -(R2 - R1 + 1))
            Else
                ' Shift is ignored: the cells always move up, whereas Excel honours Shift and,
                ' without it, chooses the direction by the range's shape.
                XL.Delete(XLShiftDeletedCells.ShiftCellsUp)
            End If
        End Sub

        Public Sub Copy()
            App.CopiedRange = Me
        End Sub

        Public Sub AutoFit()
            ' Only whole-row ranges are fitted; on any other range this does nothing, unlike
            ' Excel, which also fits column widths.
            If WholeRows Then Owner.Sheet.Rows(R1, R2).AdjustToContents()
        End Sub
    End Class

    Public Class Font
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        ' DBNull where the cells differ, as Excel gives it.
        Public Property Size As Object
            Get
                Dim sizes = _range.XLCells.Select(Function(c) c.Style.Font.FontSize).Distinct().ToList()
                If sizes.Count = 1 Then Return sizes(0)
                Return DBNull.Value
            End Get
            Set(v As Object)
                _range.XLRange().Style.Font.FontSize = CDbl(v)
            End Set
        End Property
    End Class

    Public Class Border
        Private ReadOnly _range As Range
        Private ReadOnly _index As Integer
        Private _lineStyle As Integer = 1
        Private _weight As Integer = 2

        Friend Sub New(range As Range, index As Integer)
            _range = range
            _index = index
        End Sub

        ' 1 xlContinuous, -4142 xlNone.
        Public Property LineStyle As Integer
            Get
                Return _lineStyle
            End Get
            Set(v As Integer)
                _lineStyle = v
                Apply()
            End Set
        End Property

        ' 1 hairline, 2 thin, -4138 medium, 4 thick.
        Public Property Weight As Integer
            Get
                Return _weight
            End Get
            Set(v As Integer)
                _weight = v
                Apply()
            End Set
        End Property

        Private Sub Apply()
            Dim style As XLBorderStyleValues
            If _lineStyle = -4142 Then
                style = XLBorderStyleValues.None
            Else
                Select Case _weight
                    Case 1 : style = XLBorderStyleValues.Hair
                    Case -4138 : style = XLBorderStyleValues.Medium
                    Case 4 : style = XLBorderStyleValues.Thick
                    Case Else : style = XLBorderStyleValues.Thin
                End Select
            End If
            Dim rg = _range.XLRange()
            ' 7 left, 8 top, 9 bottom, 10 right edge.
            Select Case _index
                Case 7 : rg.FirstColumn().Style.Border.LeftBorder = style
                Case 8 : rg.FirstRow().Style.Border.TopBorder = style
                Case 9 : rg.LastRow().Style.Border.BottomBorder = style
                Case 10 : rg.LastColumn().Style.Border.RightBorder = style
            End Select
        End Sub
    End Class

    Public Class PageSetup
        Private ReadOnly _ws As Worksheet

        Friend Sub New(ws As Worksheet)
            _ws = ws
        End Sub

        Public Property PrintArea As String
            Get
                Dim area = _ws.Sheet.PageSetup.PrintAreas.FirstOrDefault()
                Return If(area Is Nothing, "", area.RangeAddress.ToStringFixed(XLReferenceStyle.A1))
            End Get
            Set(v As String)
                _ws.Sheet.PageSetup.PrintAreas.Clear()
                If v <> "" Then _ws.Sheet.PageSetup.PrintAreas.Add(v)
            End Set
        End Property
    End Class

    ' The page breaks of the print area, automatic (page full) and manual, as the PDF is paged;
    ' Excel's Location is the first row of the new page. Add sets a manual break.
    Public Class HPageBreaks
        Private ReadOnly _ws As Worksheet

        Friend Sub New(ws As Worksheet)
            _ws = ws
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return PdfExport.PageBreakRows(_ws).Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Integer) As HPageBreak
            Get
                Return New HPageBreak With {.Location = CType(_ws.Cells(PdfExport.PageBreakRows(_ws)(Index - 1), 1), Range)}
            End Get
        End Property

        Public Sub Add(Before As Range)
            If Not _ws.Sheet.PageSetup.RowBreaks.Contains(Before.Row - 1) Then _ws.Sheet.PageSetup.AddHorizontalPageBreak(Before.Row - 1)
        End Sub
    End Class

    Public Class HPageBreak
        Public Property Location As Range
    End Class

    Public Class Pictures
        Private ReadOnly _ws As Worksheet

        Friend Sub New(ws As Worksheet)
            _ws = ws
        End Sub

        ' The picture goes at the selected cell (A1 when none), at its own size (pixels as 0.75 point).
        Public Function Insert(Filename As String) As Shape
            Dim pic = _ws.Sheet.AddPicture(Workbook.LocalPath(Filename))
            Dim sel = _ws.Application.Selection
            Dim shape As New Shape(_ws, pic, If(sel Is Nothing, 1, sel.R1), If(sel Is Nothing, 1, sel.C1), 0, 0)
            _ws.ShapeList.Add(shape)
            Return shape
        End Function
    End Class

    Public Class Shapes
        Private ReadOnly _list As List(Of Shape)

        Friend Sub New(list As List(Of Shape))
            _list = list
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Shape
            Get
                ' Only numbers work as an index here; Excel also accepts a shape's name, which
                ' CInt cannot convert.
                Return _list(CInt(Index) - 1)
            End Get
        End Property
    End Class

    ' A picture on the sheet, held by the cell under its top-left corner and the offset within it (points),
    ' so that it moves with rows inserted or resized above it.
    Public Class Shape
        Private ReadOnly _ws As Worksheet
        Friend ReadOnly Picture As Drawings.IXLPicture
        Friend Row, Column As Integer
        Friend OffsetTop, OffsetLeft As Double
        ''' <summary>
        ''' Setting Width or Height changes only that side even when LockAspectRatio is True,
        ''' whereas Excel would scale the other side with it; here only ScaleHeight honours the
        ''' lock.
        ''' </summary>
        Public Property Width As Double
        Public Property Height As Double
        Public Property LockAspectRatio As Boolean

        Friend Sub New(ws As Worksheet, pic As Drawings.IXLPicture, row As Integer, col As Integer, offTop As Double, offLeft As Double)
            _ws = ws
            Picture = pic
            Me.Row = row : Column = col : OffsetTop = offTop : OffsetLeft = offLeft
            Width = pic.Width * 0.75
            Height = pic.Height * 0.75
        End Sub

        Public Property Top As Double
            Get
                Return _ws.RowTop(Row) + OffsetTop
            End Get
            Set(v As Double)
                Row = 1
                Dim y As Double = 0
                Do While y + _ws.RowHeightPt(Row) <= v
                    y += _ws.RowHeightPt(Row)
                    Row += 1
                Loop
                OffsetTop = v - y
            End Set
        End Property

        Public Property Left As Double
            Get
                Return _ws.ColumnLeft(Column) + OffsetLeft
            End Get
            Set(v As Double)
                Column = 1
                Dim x As Double = 0
                Do While x + _ws.ColumnWidthPt(Column) <= v
                    x += _ws.ColumnWidthPt(Column)
                    Column += 1
                Loop
                OffsetLeft = v - x
            End Set
        End Property

        ' RelativeToOriginalSize False: the factor applies to the present size.
        Public Sub ScaleHeight(Factor As Double, RelativeToOriginalSize As Boolean)
            Dim baseHeight = If(RelativeToOriginalSize, Picture.OriginalHeight * 0.75, Height)
            Dim newHeight = baseHeight * Factor
            If LockAspectRatio Then Width = Width * newHeight / Height
            Height = newHeight
        End Sub

        Public Sub IncrementTop(Increment As Double)
            Top = Top + Increment
        End Sub

        Public Sub IncrementLeft(Increment As Double)
            Left = Left + Increment
        End Sub
    End Class

End Namespace
