' Stand-in for FarPoint Spread for Windows Forms: the FpSpread control (drawing, scrolling, mouse, keyboard, editing and events).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Public Event CellClick(sender As Object, e As CellClickEventArgs)
        Public Event CellDoubleClick(sender As Object, e As CellClickEventArgs)
        Public Event Change(sender As Object, e As ChangeEventArgs)
        Public Event EditModeOn As EventHandler
        Public Event EditModeOff As EventHandler
        Public Event LeaveCell(sender As Object, e As LeaveCellEventArgs)
        Public Event ButtonClicked(sender As Object, e As EditorNotifyEventArgs)
        Public Event TopChange(sender As Object, e As TopChangeEventArgs)
        Public Event AutoSortingColumn(sender As Object, e As AutoSortingColumnEventArgs)

        Public ReadOnly Property Sheets As SheetViewCollection
        Public ReadOnly Property NamedStyles As New NamedStyleCollection
        Public Property EditModePermanent As Boolean
        Public Property EditModeReplace As Boolean
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
        ' Look-only settings of the real control.
        Public Property ColumnSplitBoxPolicy As SplitBoxPolicy
        Public Property RowSplitBoxPolicy As SplitBoxPolicy
        Public Property RetainSelectionBlock As Boolean
        Public Property TabStripRatio As Double
        Public Property TextTipAppearance As TipAppearance
        Public Property TextTipPolicy As TextTipPolicy
        Public Property BorderCollapse As BorderCollapse
        Public Property ClipboardOptions As ClipboardOptions
        Public Property AllowEditOverflow As Boolean

        Private ReadOnly vsb As New VScrollBar, hsb As New HScrollBar
        Private ReadOnly maps() As InputMap = {New InputMap, New InputMap}
        Private ReadOnly root As New SpreadView
        Private initializing As Boolean
        Private _border As BorderStyle = BorderStyle.Fixed3D

        ' Editing state.
        Private editor As Control, textEd As GeneralEditor, comboEd As FpCombo
        Private editing, ending, beginning As Boolean
        Private editRow, editCol As Integer, editOrig As String
        ' Mouse state.
        Private downCell As Point = New Point(-1, -1), dragFrom As Point = New Point(-1, -1)

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            TabStop = True
            BackColor = SystemColors.Window
            vsb.Visible = False : hsb.Visible = False
            ' The bar keeps the row the view settled on, which a TopChange handler may have moved.
            AddHandler vsb.Scroll, Sub(s, e)
                                       SetTop(e.NewValue)
                                       e.NewValue = ActiveSheet.TopRow
                                   End Sub
            AddHandler hsb.Scroll, Sub(s, e) SetLeft(e.NewValue)
            Controls.Add(vsb) : Controls.Add(hsb)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            ModelChanged()
        End Sub

        Public Property BorderStyle As BorderStyle
            Get
                Return _border
            End Get
            Set(v As BorderStyle)
                _border = v : Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' In this stub this is always the first sheet, or Nothing when there is none. The real
        ''' control returns the sheet made active through its active sheet index or sheet tabs.
        ''' </summary>
        Public ReadOnly Property ActiveSheet As SheetView
            Get
                Return If(Sheets.Count > 0, Sheets(0), Nothing)
            End Get
        End Property

        Public Function GetRootWorkbook() As SpreadView
            Return root
        End Function

        ' The live key map of a focus mode; keys not in it keep their default action.
        Public Function GetInputMap(mode As InputMapMode) As InputMap
            Return maps(mode)
        End Function

        ' Between EditModeOn and EditModeOff the editor (GeneralEditor or FpCombo), otherwise Nothing.
        Public ReadOnly Property EditingControl As Control
            Get
                Return If(editing, editor, Nothing)
            End Get
        End Property

        Public Property EditMode As Boolean
            Get
                Return editing
            End Get
            Set(v As Boolean)
                If v Then BeginEditing(Nothing) Else EndEditing(True)
            End Set
        End Property

        Public Sub StopCellEditing()
            EndEditing(True)
        End Sub

        Friend Sub ModelChanged()
            If initializing Then Return
            If editing AndAlso Not ending Then
                ' The program wrote the edited cell: the editor shows the new value.
                Dim s As SheetView = ActiveSheet
                Dim t As String = s.Data.GetText(editRow, editCol)
                If t <> editOrig Then editOrig = t : editor.Text = t
                PlaceEditor()
            End If
            Invalidate()
        End Sub

        ' ---- viewport ----

        Public Function GetViewportTopRow(a As Integer, b As Integer) As Integer
            ' In this stub the viewport indexes are ignored here and in the setters below, so
            ' there is only the one scroll position of the active sheet. The real control keeps a
            ' top row and a left column for each viewport of a split view.
            Return If(ActiveSheet Is Nothing, 0, ActiveSheet.TopRow)
        End Function
        Public Function GetViewportLeftColumn(a As Integer, b As Integer) As Integer
            Return If(ActiveSheet Is Nothing, 0, ActiveSheet.LeftCol)
        End Function
        Public Sub SetViewportTopRow(a As Integer, b As Integer, row As Integer)
            SetTop(row)
        End Sub
        Public Sub SetViewportTopRow(a As Integer, row As Integer)
            SetTop(row)
        End Sub
        Public Sub SetViewportLeftColumn(a As Integer, b As Integer, column As Integer)
            SetLeft(column)
        End Sub
        ''' <summary>
        ''' This stub's body is empty, unlike the real control, which makes the given viewport the
        ''' active one.
        ''' </summary>
        Public Sub SetActiveViewport(a As Integer, b As Integer, c As Integer)
        End Sub

        ''' <summary>
        ''' In this stub only Top and Left put the active cell at an edge of the view; any other
        ''' position only scrolls it into view. The real control also centres it or puts it at the
        ''' bottom or right when asked.
        ''' </summary>
        Public Sub ShowActiveCell(v As VerticalPosition, h As HorizontalPosition)
            Dim s As SheetView = ActiveSheet
            If s Is Nothing Then Return
            If v = VerticalPosition.Top Then SetTop(s.ActiveRow) Else ShowCell(s.ActiveRow, s.ActiveCol)
            If h = HorizontalPosition.Left Then SetLeft(s.ActiveCol) Else ShowCell(s.ActiveRow, s.ActiveCol)
        End Sub

        ' Scrolls the rows; TopChange tells the handlers, which may scroll again.
        Private Sub SetTop(row As Integer)
            Dim s As SheetView = ActiveSheet
            If s Is Nothing Then Return
            row = Math.Max(s.FrozenRowCount, Math.Min(row, MaxTop()))
            If row = s.TopRow OrElse row < 0 Then Return
            Dim old As Integer = s.TopRow
            s.TopRow = row
            LayoutView()
            RaiseEvent TopChange(Me, New TopChangeEventArgs(old, row))
        End Sub
        ' The last top row that still fills the view.
        Private Function MaxTop() As Integer
            Dim s As SheetView = ActiveSheet
            Dim room As Single = DataArea().Height
            For r As Integer = 0 To Math.Min(s.FrozenRowCount, s.RowCount) - 1 : room -= s.Data.RowH(r) : Next
            Dim top As Integer = s.RowCount
            While top > s.FrozenRowCount AndAlso room >= s.Data.RowH(top - 1)
                top -= 1 : room -= s.Data.RowH(top)
            End While
            Return Math.Min(top, s.RowCount - 1)
        End Function

        Private Sub SetLeft(col As Integer)
            Dim s As SheetView = ActiveSheet
            If s Is Nothing Then Return
            col = Math.Max(s.FrozenColumnCount, Math.Min(col, s.ColumnCount - 1))
            If col = s.LeftCol OrElse col < 0 Then Return
            s.LeftCol = col
            LayoutView()
        End Sub

        Private Sub ShowCell(r As Integer, c As Integer)
            Dim s As SheetView = ActiveSheet
            If s Is Nothing OrElse r < 0 OrElse c < 0 OrElse r >= s.RowCount OrElse c >= s.ColumnCount Then Return
            Dim area As Rectangle = DataArea()
            If r >= s.FrozenRowCount Then
                If r < s.TopRow Then
                    SetTop(r)
                Else
                    Dim guard As Integer = 0
                    While RowY(r) + s.Data.RowH(r) > area.Bottom AndAlso s.TopRow < r AndAlso guard < 10000
                        SetTop(s.TopRow + 1) : guard += 1
                    End While
                End If
            End If
            If c >= s.FrozenColumnCount Then
                If c < s.LeftCol Then
                    SetLeft(c)
                Else
                    Dim guard As Integer = 0
                    While ColX(c) + s.Data.ColW(c) > area.Right AndAlso s.LeftCol < c AndAlso guard < 10000
                        SetLeft(s.LeftCol + 1) : guard += 1
                    End While
                End If
            End If
        End Sub

        ' ---- geometry ----

        Private Function HeaderW() As Integer
            Dim s As SheetView = ActiveSheet
            If s Is Nothing OrElse Not s.RowHead.Visible Then Return 0
            Dim w As Single = 0
            For c As Integer = 0 To s.RowHead.ColCount - 1 : w += s.RowHead.ColW(c) : Next
            Return CInt(w)
        End Function
        Private Function HeaderH() As Integer
            Dim s As SheetView = ActiveSheet
            If s Is Nothing OrElse Not s.ColHead.Visible Then Return 0
            Dim h As Single = 0
            For r As Integer = 0 To s.ColHead.RowCount - 1 : h += s.ColHead.RowH(r) : Next
            Return CInt(h)
        End Function
        Private Function Inner() As Rectangle
            Dim b As Integer = If(_border = BorderStyle.None, 0, If(_border = BorderStyle.FixedSingle, 1, 2))
            Return New Rectangle(b, b, Math.Max(0, ClientSize.Width - 2 * b), Math.Max(0, ClientSize.Height - 2 * b))
        End Function
        Private Function DataArea() As Rectangle
            Dim i As Rectangle = Inner()
            Dim x As Integer = i.X + HeaderW(), y As Integer = i.Y + HeaderH()
            Dim r As Integer = i.Right - If(vsb.Visible, vsb.Width, 0), b As Integer = i.Bottom - If(hsb.Visible, hsb.Height, 0)
            Return New Rectangle(x, y, Math.Max(0, r - x), Math.Max(0, b - y))
        End Function

        ' Top of a row in the control, also for rows scrolled out (then outside the data area).
        Private Function RowY(r As Integer) As Integer
            Dim s As SheetView = ActiveSheet, g As Grid = s.Data
            Dim y As Single = DataArea().Y
            If r < s.FrozenRowCount Then
                For i As Integer = 0 To r - 1 : y += g.RowH(i) : Next
                Return CInt(y)
            End If
            For i As Integer = 0 To Math.Min(s.FrozenRowCount, g.RowCount) - 1 : y += g.RowH(i) : Next
            If r >= s.TopRow Then
                For i As Integer = s.TopRow To r - 1 : y += g.RowH(i) : Next
            Else
                For i As Integer = r To s.TopRow - 1 : y -= g.RowH(i) : Next
            End If
            Return CInt(y)
        End Function
        Private Function ColX(c As Integer) As Integer
            Dim s As SheetView = ActiveSheet, g As Grid = s.Data
            Dim x As Single = DataArea().X
            Dim w As Func(Of Integer, Single) = Function(i) If(g.ColVisible(i), g.ColW(i), 0)
            If c < s.FrozenColumnCount Then
                For i As Integer = 0 To c - 1 : x += w(i) : Next
                Return CInt(x)
            End If
            For i As Integer = 0 To Math.Min(s.FrozenColumnCount, g.ColCount) - 1 : x += w(i) : Next
            If c >= s.LeftCol Then
                For i As Integer = s.LeftCol To c - 1 : x += w(i) : Next
            Else
                For i As Integer = c To s.LeftCol - 1 : x -= w(i) : Next
            End If
            Return CInt(x)
        End Function

        ' Rows (or columns) on screen, in drawing order: frozen ones, then from the scroll position.
        Private Function ShownRows() As List(Of Integer)
            Dim s As SheetView = ActiveSheet, l As New List(Of Integer), bottom As Integer = DataArea().Bottom
            For r As Integer = 0 To s.RowCount - 1
                If r >= s.FrozenRowCount AndAlso r < s.TopRow Then Continue For
                If RowY(r) >= bottom Then Exit For
                If s.Data.RowVisible(r) Then l.Add(r)
            Next
            Return l
        End Function
        Private Function ShownCols() As List(Of Integer)
            Dim s As SheetView = ActiveSheet, l As New List(Of Integer), right As Integer = DataArea().Right
            For c As Integer = 0 To s.ColumnCount - 1
                If c >= s.FrozenColumnCount AndAlso c < s.LeftCol Then Continue For
                If ColX(c) >= right Then Exit For
                If s.Data.ColVisible(c) Then l.Add(c)
            Next
            Return l
        End Function

        ' The rectangle of a data cell, its whole span if it is part of one.
        Private Function CellRect(r As Integer, c As Integer) As Rectangle
            Dim s As SheetView = ActiveSheet, g As Grid = s.Data
            Dim a As Point = g.Anchor(r, c), sp As Size = g.Span(a.Y, a.X)
            Dim w As Single = 0, h As Single = 0
            For j As Integer = a.X To a.X + sp.Width - 1 : If g.ColVisible(j) Then w += g.ColW(j)
            Next
            For i As Integer = a.Y To a.Y + sp.Height - 1 : h += g.RowH(i) : Next
            Return New Rectangle(ColX(a.X), RowY(a.Y), CInt(w), CInt(h))
        End Function

        Private Enum Area
            None
            Data
            ColHead
            RowHead
        End Enum
        Private Function HitTest(p As Point, ByRef row As Integer, ByRef col As Integer) As Area
            row = -1 : col = -1
            Dim s As SheetView = ActiveSheet
            If s Is Nothing Then Return Area.None
            Dim da As Rectangle = DataArea(), inn As Rectangle = Inner()
            If p.X >= da.Right OrElse p.Y >= da.Bottom Then Return Area.None
            For Each r As Integer In ShownRows()
                If p.Y >= RowY(r) AndAlso p.Y < RowY(r) + s.Data.RowH(r) Then row = r
            Next
            For Each c As Integer In ShownCols()
                If p.X >= ColX(c) AndAlso p.X < ColX(c) + s.Data.ColW(c) Then col = c
            Next
            If p.Y < da.Y AndAlso p.X >= da.X Then row = -1 : Return If(col >= 0, Area.ColHead, Area.None)
            If p.X < da.X AndAlso p.Y >= da.Y Then col = -1 : Return If(row >= 0, Area.RowHead, Area.None)
            If p.X < da.X OrElse p.Y < da.Y OrElse row < 0 OrElse col < 0 Then Return Area.None
            Return Area.Data
        End Function

        ' ---- scroll bars ----

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutView()
        End Sub

        Private Sub LayoutView()
            Dim s As SheetView = ActiveSheet
            If s Is Nothing OrElse initializing Then Return
            Dim inn As Rectangle = Inner()
            Dim totalH As Single = HeaderH(), totalW As Single = HeaderW()
            For r As Integer = 0 To s.RowCount - 1 : totalH += s.Data.RowH(r) : Next
            For c As Integer = 0 To s.ColumnCount - 1 : If s.Data.ColVisible(c) Then totalW += s.Data.ColW(c)
            Next
            Dim needV As Boolean = totalH > inn.Height, needH As Boolean = totalW > inn.Width
            needV = needV OrElse (needH AndAlso totalH > inn.Height - hsb.Height)
            needH = needH OrElse (needV AndAlso totalW > inn.Width - vsb.Width)
            ' A bar takes room only when there is something to scroll, also with Always: a grid sized for its cells shows them all.
            Dim showV As Boolean = VerticalScrollBarPolicy <> ScrollBarPolicy.Never AndAlso needV
            ' The real control's Always policy keeps a bar shown even with nothing to scroll. Here
            ' Always gives a bar only when the cells overflow, the same as the as-needed policy.
            Dim showH As Boolean = HorizontalScrollBarPolicy <> ScrollBarPolicy.Never AndAlso needH
            If Not needV AndAlso s.TopRow > s.FrozenRowCount Then s.TopRow = s.FrozenRowCount
            If Not needH AndAlso s.LeftCol > s.FrozenColumnCount Then s.LeftCol = s.FrozenColumnCount
            vsb.SetBounds(inn.Right - vsb.Width, inn.Y, vsb.Width, inn.Height - If(showH, hsb.Height, 0))
            hsb.SetBounds(inn.X, inn.Bottom - hsb.Height, inn.Width - If(showV, vsb.Width, 0), hsb.Height)
            vsb.Visible = showV : hsb.Visible = showH
            SetTop(s.TopRow)   ' with rows taken away the view comes back to the last top row that fills it
            Dim pageRows As Integer = Math.Max(1, CInt(DataArea().Height / Math.Max(1, s.Data.DefRow.Height)) - 1)
            vsb.Minimum = s.FrozenRowCount : vsb.LargeChange = pageRows : vsb.SmallChange = 1
            vsb.Maximum = Math.Max(s.FrozenRowCount, MaxTop()) + pageRows - 1
            vsb.Value = Math.Max(vsb.Minimum, Math.Min(s.TopRow, vsb.Maximum))
            hsb.Minimum = s.FrozenColumnCount : hsb.LargeChange = 1 : hsb.SmallChange = 1
            hsb.Maximum = Math.Max(s.FrozenColumnCount, s.ColumnCount - 1)
            hsb.Value = Math.Max(hsb.Minimum, Math.Min(s.LeftCol, hsb.Maximum))
            PlaceEditor()
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If ActiveSheet IsNot Nothing AndAlso vsb.Visible Then SetTop(ActiveSheet.TopRow - Math.Sign(e.Delta) * 3)
        End Sub

        ' ---- drawing ----

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim s As SheetView = ActiveSheet
            g.Clear(If(s Is Nothing, SystemColors.ControlDark, s.GrayAreaBackColor))
            If s IsNot Nothing Then
                If vsb.Maximum <> Math.Max(s.FrozenRowCount, MaxTop()) + vsb.LargeChange - 1 Then LayoutView()
                Dim da As Rectangle = DataArea(), rows As List(Of Integer) = ShownRows(), cols As List(Of Integer) = ShownCols()
                ' cells
                g.SetClip(da)
                Dim done As New HashSet(Of Point)
                For Each r As Integer In rows
                    For Each c As Integer In cols
                        Dim a As Point = s.Data.Anchor(r, c)
                        If Not done.Add(a) Then Continue For
                        DrawCell(g, s.Data, a.Y, a.X, CellRect(r, c))
                    Next
                Next
                For Each sel As Model.CellRange In s.Selections
                    Dim r0 As Integer = Math.Max(0, sel.Row), c0 As Integer = Math.Max(0, sel.Column)
                    Dim r1 As Integer = If(sel.Row < 0 OrElse sel.RowCount < 0, s.RowCount, sel.Row + sel.RowCount) - 1
                    Dim c1 As Integer = If(sel.Column < 0 OrElse sel.ColumnCount < 0, s.ColumnCount, sel.Column + sel.ColumnCount) - 1
                    If r1 < r0 OrElse c1 < c0 Then Continue For
                    Dim rc As Rectangle = Rectangle.Union(CellRect(r0, c0), CellRect(r1, c1))
                    Using br As New SolidBrush(Color.FromArgb(60, s.SelectionBackColor))
                        g.FillRectangle(br, rc)
                    End Using
                Next
                If s.RowCount > 0 AndAlso s.ColumnCount > 0 AndAlso s.ActiveRow < s.RowCount AndAlso s.ActiveCol < s.ColumnCount Then
                    Dim ar As Rectangle = CellRect(s.ActiveRow, s.ActiveCol)
                    ar.Width -= 1 : ar.Height -= 1
                    Using p As New Pen(If(Focused OrElse ContainsFocus, Color.Black, Color.Gray), 2)
                        g.DrawRectangle(p, ar)
                    End Using
                End If
                g.ResetClip()
                ' column header
                If s.ColHead.Visible Then
                    Dim y As Single = Inner().Y
                    For hr As Integer = 0 To s.ColHead.RowCount - 1
                        Dim h As Integer = CInt(s.ColHead.RowH(hr))
                        g.SetClip(New Rectangle(da.X, Inner().Y, da.Width, HeaderH()))
                        For Each c As Integer In cols
                            Dim a As Point = s.ColHead.Anchor(hr, c)
                            If a <> New Point(c, hr) Then Continue For
                            Dim sp As Size = s.ColHead.Span(hr, c), w As Single = 0, hh As Single = 0
                            For j As Integer = c To c + sp.Width - 1 : If s.Data.ColVisible(j) Then w += s.Data.ColW(j)
                            Next
                            For i As Integer = hr To hr + sp.Height - 1 : hh += s.ColHead.RowH(i) : Next
                            DrawHeader(g, s.ColHead, hr, c, New Rectangle(ColX(c), CInt(y), CInt(w), CInt(hh)), s.Data.Cols(c).SortIndicator)
                        Next
                        y += h
                    Next
                    g.ResetClip()
                End If
                ' row header
                If s.RowHead.Visible Then
                    g.SetClip(New Rectangle(Inner().X, da.Y, HeaderW(), da.Height))
                    Dim done2 As New HashSet(Of Point)
                    For Each r As Integer In rows
                        Dim x As Integer = Inner().X
                        For hc As Integer = 0 To s.RowHead.ColCount - 1
                            Dim a As Point = s.RowHead.Anchor(r, hc)
                            Dim w As Integer = CInt(s.RowHead.ColW(hc))
                            If done2.Add(a) Then
                                Dim sp As Size = s.RowHead.Span(a.Y, a.X), hh As Single = 0
                                For i As Integer = a.Y To a.Y + sp.Height - 1 : hh += s.Data.RowH(i) : Next
                                DrawHeader(g, s.RowHead, a.Y, a.X, New Rectangle(x, RowY(a.Y), w, CInt(hh)), Model.SortIndicator.None)
                            End If
                            x += w
                        Next
                    Next
                    g.ResetClip()
                End If
                If s.RowHead.Visible AndAlso s.ColHead.Visible Then
                    Dim corner As New Rectangle(Inner().X, Inner().Y, HeaderW(), HeaderH())
                    Using br As New SolidBrush(If(s.SheetCornerStyle.BackColor.IsEmpty, SystemColors.Control, s.SheetCornerStyle.BackColor))
                        g.FillRectangle(br, corner)
                    End Using
                    ControlPaint.DrawBorder3D(g, corner, Border3DStyle.Etched, Border3DSide.Right Or Border3DSide.Bottom)
                End If
            End If
            Select Case _border
                Case BorderStyle.FixedSingle : ControlPaint.DrawBorder(g, ClientRectangle, Color.DimGray, ButtonBorderStyle.Solid)
                Case BorderStyle.Fixed3D : ControlPaint.DrawBorder3D(g, ClientRectangle, Border3DStyle.Sunken)
            End Select
            MyBase.OnPaint(e)
        End Sub

        Private Function ColorAt(g As Grid, r As Integer, c As Integer, back As Boolean) As Color
            Dim v As Object = g.Eff(r, c, Function(f) If(back, If(f.Back.IsEmpty, Nothing, CObj(f.Back)), If(f.Fore.IsEmpty, Nothing, CObj(f.Fore))))
            If v IsNot Nothing Then Return CType(v, Color)
            Dim sk As SheetSkin = g.Sheet.Skin
            If back Then Return If(sk IsNot Nothing AndAlso Not sk.CellBackColor.IsEmpty, sk.CellBackColor, Color.White)
            Return If(sk IsNot Nothing AndAlso Not sk.CellForeColor.IsEmpty, sk.CellForeColor, Color.Black)
        End Function

        Private Sub DrawCell(g As Graphics, grid As Grid, r As Integer, c As Integer, rc As Rectangle)
            Dim s As SheetView = grid.Sheet
            Using br As New SolidBrush(ColorAt(grid, r, c, True))
                g.FillRectangle(br, rc)
            End Using
            Dim fore As Color = ColorAt(grid, r, c, False)
            Dim font As Font = s.FontAt(grid, r, c)
            Dim t As ICellType = grid.CellTypeAt(r, c)
            Dim text As String = grid.GetText(r, c)
            Dim inner As Rectangle = Rectangle.Inflate(rc, -2, -1)
            If TypeOf t Is CheckBoxCellType Then
                Dim box As New Rectangle(inner.X + 1, inner.Y + (inner.Height - 13) \ 2, 13, 13)
                Dim cap As String = CType(t, CheckBoxCellType).Caption
                If cap = "" Then box.X = inner.X + (inner.Width - 13) \ 2
                Dim v As Object = grid.GetValue(r, c)
                ControlPaint.DrawCheckBox(g, box, If(IsChecked(v), ButtonState.Checked Or ButtonState.Flat, ButtonState.Flat))
                If cap <> "" Then DrawText(g, cap, font, fore, New Rectangle(box.Right + 3, inner.Y, Math.Max(0, inner.Right - box.Right - 3), inner.Height), CellHorizontalAlignment.Left, CellVerticalAlignment.Center, False, TextOrientation.TextHorizontal)
            ElseIf TypeOf t Is ButtonCellType Then
                Dim b As ButtonCellType = CType(t, ButtonCellType)
                Dim br As Rectangle = Rectangle.Inflate(rc, -1, -1)
                Using bb As New SolidBrush(If(b.ButtonColor.IsEmpty, SystemColors.Control, b.ButtonColor))
                    g.FillRectangle(bb, br)
                End Using
                ControlPaint.DrawBorder3D(g, br, If(downCell = New Point(c, r) AndAlso MouseButtons = MouseButtons.Left, Border3DStyle.Sunken, Border3DStyle.Raised))
                DrawText(g, b.Text, font, If(b.TextColor.IsEmpty, SystemColors.ControlText, b.TextColor), br, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False, TextOrientation.TextHorizontal)
            Else
                Dim ha As CellHorizontalAlignment = CType(If(grid.Eff(r, c, Function(f) If(f.HAlign.HasValue, CObj(f.HAlign.Value), Nothing)), CellHorizontalAlignment.General), CellHorizontalAlignment)
                Dim va As CellVerticalAlignment = CType(If(grid.Eff(r, c, Function(f) If(f.VAlign.HasValue, CObj(f.VAlign.Value), Nothing)), CellVerticalAlignment.General), CellVerticalAlignment)
                If ha = CellHorizontalAlignment.General Then ha = If(TypeOf t Is NumberCellType OrElse (text <> "" AndAlso TypeOf grid.GetValue(r, c) IsNot String AndAlso IsNumeric(grid.GetValue(r, c))), CellHorizontalAlignment.Right, CellHorizontalAlignment.Left)
                Dim eb As EditBaseCellType = TryCast(t, EditBaseCellType)
                Dim wrap As Boolean = eb IsNot Nothing AndAlso (eb.WordWrap OrElse eb.Multiline)
                If TypeOf t Is ComboBoxCellType Then
                    Dim cb As ComboBoxCellType = CType(t, ComboBoxCellType)
                    Dim btn As New Rectangle(If(cb.ButtonAlign = ButtonAlign.Left, rc.X + 1, rc.Right - 17), rc.Y + 1, 16, Math.Max(0, rc.Height - 2))
                    If Not (editing AndAlso editor Is comboEd AndAlso editRow = r AndAlso editCol = c) AndAlso btn.Height > 4 Then ControlPaint.DrawComboButton(g, btn, ButtonState.Flat)
                    If cb.ButtonAlign = ButtonAlign.Left Then inner.X += 17
                    inner.Width -= 17
                End If
                DrawText(g, text, font, fore, inner, ha, va, wrap, If(eb Is Nothing, TextOrientation.TextHorizontal, eb.TextOrientation))
            End If
            ' grid lines, then the cell's own border
            Dim vcol As Color = If(s.VGrid, s.GridColor), hcol As Color = If(s.HGrid, s.GridColor)
            If Not vcol.IsEmpty Then
                Using p As New Pen(vcol) : g.DrawLine(p, rc.Right - 1, rc.Y, rc.Right - 1, rc.Bottom - 1) : End Using
            End If
            If Not hcol.IsEmpty Then
                Using p As New Pen(hcol) : g.DrawLine(p, rc.X, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1) : End Using
            End If
            Dim cbd As ComplexBorder = TryCast(grid.Eff(r, c, Function(f) f.Border), ComplexBorder)
            If cbd IsNot Nothing Then
                Dim pts()() As Integer = {New Integer() {rc.X, rc.Y, rc.X, rc.Bottom - 1}, New Integer() {rc.X, rc.Y, rc.Right - 1, rc.Y},
                                          New Integer() {rc.Right - 1, rc.Y, rc.Right - 1, rc.Bottom - 1}, New Integer() {rc.X, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1}}
                For i As Integer = 0 To 3
                    Dim sd As ComplexBorderSide = cbd.Sides(i)
                    If sd Is Nothing OrElse sd.Width = 0 Then Continue For
                    Using p As New Pen(sd.Color, sd.Width)
                        g.DrawLine(p, pts(i)(0), pts(i)(1), pts(i)(2), pts(i)(3))
                    End Using
                Next
            End If
        End Sub

        Private Sub DrawHeader(g As Graphics, grid As Grid, r As Integer, c As Integer, rc As Rectangle, sort As Model.SortIndicator)
            Dim v As Object = grid.Eff(r, c, Function(f) If(f.Back.IsEmpty, Nothing, CObj(f.Back)))
            Using br As New SolidBrush(If(v Is Nothing, SystemColors.Control, CType(v, Color)))
                g.FillRectangle(br, rc)
            End Using
            Dim fv As Object = grid.Eff(r, c, Function(f) If(f.Fore.IsEmpty, Nothing, CObj(f.Fore)))
            Dim ha As Object = grid.Eff(r, c, Function(f) If(f.HAlign.HasValue, CObj(f.HAlign.Value), Nothing))
            Dim inner As Rectangle = Rectangle.Inflate(rc, -2, -1)
            If sort <> Model.SortIndicator.None Then
                inner.Width -= 10
                Dim x As Integer = rc.Right - 10, y As Integer = rc.Y + rc.Height \ 2
                Dim tri() As Point = If(sort = Model.SortIndicator.Ascending, {New Point(x, y + 2), New Point(x + 6, y + 2), New Point(x + 3, y - 2)}, {New Point(x, y - 2), New Point(x + 6, y - 2), New Point(x + 3, y + 2)})
                g.FillPolygon(Brushes.DimGray, tri)
            End If
            DrawText(g, grid.NamedText(r, c), grid.Sheet.FontAt(grid, r, c), If(fv Is Nothing, SystemColors.ControlText, CType(fv, Color)), inner,
                     If(ha Is Nothing, CellHorizontalAlignment.Center, CType(ha, CellHorizontalAlignment)), CellVerticalAlignment.Center, True, TextOrientation.TextHorizontal)
            Using p As New Pen(SystemColors.ControlDark)
                g.DrawLine(p, rc.Right - 1, rc.Y, rc.Right - 1, rc.Bottom - 1)
                g.DrawLine(p, rc.X, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            End Using
        End Sub

        Private Shared Sub DrawText(g As Graphics, text As String, font As Font, color As Color, rc As Rectangle, ha As CellHorizontalAlignment, va As CellVerticalAlignment, wrap As Boolean, orient As TextOrientation)
            If String.IsNullOrEmpty(text) OrElse rc.Width <= 0 OrElse rc.Height <= 0 Then Return
            If orient = TextOrientation.VerticalFarEast OrElse orient = TextOrientation.TextTopDown OrElse orient = TextOrientation.TextTopDownRTL Then
                ' one character a line, top to bottom
                text = String.Join(vbLf, text.Replace(vbCrLf, "").Select(Function(ch) ch.ToString()))
                ha = CellHorizontalAlignment.Center : wrap = True
            End If
            Using sf As New StringFormat
                sf.Alignment = If(ha = CellHorizontalAlignment.Center, StringAlignment.Center, If(ha = CellHorizontalAlignment.Right, StringAlignment.Far, StringAlignment.Near))
                sf.LineAlignment = If(va = CellVerticalAlignment.Top, StringAlignment.Near, If(va = CellVerticalAlignment.Bottom, StringAlignment.Far, StringAlignment.Center))
                If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap : sf.Trimming = StringTrimming.None
                Using br As New SolidBrush(color)
                    g.DrawString(text, font, br, rc, sf)
                End Using
            End Using
        End Sub

        ' ---- moving the active cell ----

        ' A cell the keyboard may stop on; strict also passes over locked cells and cells out of the tab order.
        Private Function CanStop(r As Integer, c As Integer, strict As Boolean) As Boolean
            Dim g As Grid = ActiveSheet.Data
            If r < 0 OrElse c < 0 OrElse r >= g.RowCount OrElse c >= g.ColCount Then Return False
            If Not g.RowVisible(r) OrElse Not g.ColVisible(c) OrElse g.Anchor(r, c) <> New Point(c, r) Then Return False
            If Not g.FlagAt(r, c, False) Then Return False
            Return Not strict OrElse (Not g.LockedAt(r, c) AndAlso g.FlagAt(r, c, True))
        End Function

        Private Function Target(action As Object) As Point
            Dim s As SheetView = ActiveSheet
            Dim r As Integer = s.ActiveRow, c As Integer = s.ActiveCol
            Dim a As Point = s.Data.Anchor(r, c)
            r = a.Y : c = a.X
            Dim n As Integer = s.ColumnCount
            If action Is SpreadActions.MoveToNextColumnWrap OrElse action Is SpreadActions.MoveToPreviousColumnWrap Then
                Dim stp As Integer = If(action Is SpreadActions.MoveToNextColumnWrap, 1, -1)
                Dim i As Integer = r * n + c + stp
                While i >= 0 AndAlso i < s.RowCount * n
                    If CanStop(i \ n, i Mod n, True) Then Return New Point(i Mod n, i \ n)
                    i += stp
                End While
                Return New Point(-1, -1)
            End If
            Dim dr As Integer = 0, dc As Integer = 0
            If action Is SpreadActions.MoveToNextRow Then dr = 1
            If action Is SpreadActions.MoveToPreviousRow Then dr = -1
            If action Is SpreadActions.MoveToNextColumn Then dc = 1
            If action Is SpreadActions.MoveToPreviousColumn Then dc = -1
            For Each strict As Boolean In {True, False}
                Dim rr As Integer = r + dr, cc As Integer = c + dc
                While rr >= 0 AndAlso cc >= 0 AndAlso rr < s.RowCount AndAlso cc < n
                    Dim p As Point = s.Data.Anchor(rr, cc)
                    If p <> a AndAlso CanStop(p.Y, p.X, strict) Then Return p
                    rr += dr : cc += dc
                End While
            Next
            Return New Point(-1, -1)
        End Function

        ' A move by the user: the editor's value is written, LeaveCell may send the move elsewhere.
        Private Sub UserMove(nr As Integer, nc As Integer)
            Dim s As SheetView = ActiveSheet
            If nr = s.ActiveRow AndAlso nc = s.ActiveCol Then Return
            Dim changed As Boolean = CommitEditor()
            If changed Then RaiseEvent Change(Me, New ChangeEventArgs(root, editRow, editCol))
            Dim e As New LeaveCellEventArgs(root, s.ActiveRow, s.ActiveCol, nr, nc)
            RaiseEvent LeaveCell(Me, e)
            If e.Cancel OrElse e.NewRow < 0 OrElse e.NewColumn < 0 OrElse e.NewRow >= s.RowCount OrElse e.NewColumn >= s.ColumnCount Then Return
            MoveTo(e.NewRow, e.NewColumn, True)
        End Sub

        Friend Sub MoveTo(nr As Integer, nc As Integer, user As Boolean)
            Dim s As SheetView = ActiveSheet
            If s.RowCount = 0 OrElse s.ColumnCount = 0 Then s.ActiveRow = nr : s.ActiveCol = nc : Return
            nr = Math.Max(0, Math.Min(nr, s.RowCount - 1)) : nc = Math.Max(0, Math.Min(nc, s.ColumnCount - 1))
            If nr = s.ActiveRow AndAlso nc = s.ActiveCol AndAlso (editing OrElse Not EditModePermanent) Then Invalidate() : Return
            EndEditing(True)
            s.ActiveRow = nr : s.ActiveCol = nc
            If user Then ShowCell(nr, nc)
            Invalidate()
            If EditModePermanent AndAlso ContainsFocus Then BeginEditing(Nothing)
        End Sub

        ' What a key does: the code's key map first, then the usual keys.
        Private Function ActionFor(mode As InputMapMode, keyData As Keys) As Object
            Dim a As Object = maps(mode).Find(keyData)
            If a IsNot Nothing Then Return a
            Select Case keyData
                Case Keys.Tab : Return SpreadActions.MoveToNextColumnWrap
                Case Keys.Tab Or Keys.Shift : Return SpreadActions.MoveToPreviousColumnWrap
                Case Keys.Enter, Keys.Down : Return SpreadActions.MoveToNextRow
                Case Keys.Enter Or Keys.Shift, Keys.Up : Return SpreadActions.MoveToPreviousRow
                Case Keys.Right : Return SpreadActions.MoveToNextColumn
                Case Keys.Left : Return SpreadActions.MoveToPreviousColumn
            End Select
            Return Nothing
        End Function

        Private Function Perform(action As Object) As Boolean
            If action Is Nothing Then Return False
            If action Is SpreadActions.None Then Return True
            Dim s As SheetView = ActiveSheet
            If s Is Nothing OrElse s.RowCount = 0 Then Return True
            Dim p As Point = Target(action)
            If p.X >= 0 Then s.ClearSelection() : UserMove(p.Y, p.X)
            ' Past the last cell (or before the first) the edit ends and the focus goes on to the next control, as Tab does.
            If p.X < 0 AndAlso (action Is SpreadActions.MoveToNextColumnWrap OrElse action Is SpreadActions.MoveToPreviousColumnWrap) Then EndEditing(True) : FindForm().SelectNextControl(Me, action Is SpreadActions.MoveToNextColumnWrap, True, True, True)
            Return True
        End Function

        ' Keys from the editor that no handler took.
        Friend Function EditorKey(keyData As Keys) As Boolean
            If keyData = Keys.Escape Then
                editor.Text = editOrig : EndEditing(False) : Return True
            End If
            Return Perform(ActionFor(InputMapMode.WhenAncestorOfFocused, keyData))
        End Function

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Tab, Keys.Enter, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Escape : Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim s As SheetView = ActiveSheet
            If e.Handled OrElse s Is Nothing OrElse s.RowCount = 0 OrElse s.ColumnCount = 0 Then Return
            Dim r As Integer = s.ActiveRow, c As Integer = s.ActiveCol
            Select Case e.KeyData
                Case Keys.F2
                    BeginEditing(Nothing) : e.Handled = True
                Case Keys.Space
                    If TypeOf s.Data.CellTypeAt(r, c) Is CheckBoxCellType OrElse TypeOf s.Data.CellTypeAt(r, c) Is ButtonCellType Then CellButton(r, c) : e.Handled = True
                Case Keys.Delete
                    If Not s.Data.LockedAt(r, c) AndAlso s.Data.GetValue(r, c) IsNot Nothing Then
                        s.Data.SetValue(r, c, Nothing)
                        RaiseEvent Change(Me, New ChangeEventArgs(root, r, c))
                    End If
                    e.Handled = True
                Case Else
                    If Perform(ActionFor(InputMapMode.WhenFocused, e.KeyData)) Then e.Handled = True
            End Select
        End Sub

        ' Typing on a cell that is not being edited starts the editor with that character.
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse editing OrElse Char.IsControl(e.KeyChar) Then Return
            If BeginEditing(e.KeyChar.ToString()) Then e.Handled = True
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            ' Checked once the focus has settled: taking the editor away can pass the focus through the grid.
            If EditModePermanent AndAlso Not editing AndAlso Not ending Then
                BeginInvoke(New MethodInvoker(Sub()
                                                  If Focused AndAlso Not editing Then BeginEditing(Nothing)
                                              End Sub))
            End If
            Invalidate()
        End Sub
        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

        ' ---- mouse ----

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim s As SheetView = ActiveSheet
            If s Is Nothing Then Return
            If Not ContainsFocus Then Focus()
            Dim r, c As Integer
            Select Case HitTest(e.Location, r, c)
                Case Area.Data
                    Dim a As Point = s.Data.Anchor(r, c)
                    r = a.Y : c = a.X
                    If e.Button = MouseButtons.Left Then
                        If ModifierKeys = Keys.Shift Then
                            s.Selections.Clear()
                            s.AddSelection(Math.Min(r, s.ActiveRow), Math.Min(c, s.ActiveCol), Math.Abs(r - s.ActiveRow) + 1, Math.Abs(c - s.ActiveCol) + 1)
                        Else
                            If s.Selections.Count > 0 Then s.ClearSelection()
                            UserMove(r, c)
                            dragFrom = New Point(c, r)
                        End If
                        downCell = New Point(c, r)
                    End If
                    RaiseEvent CellClick(Me, New CellClickEventArgs(root, r, c, e.X, e.Y, e.Button, False, False))
                    If e.Button = MouseButtons.Left AndAlso s.ActiveRow = r AndAlso s.ActiveCol = c Then
                        Dim cb As ComboBoxCellType = TryCast(s.Data.CellTypeAt(r, c), ComboBoxCellType)
                        If cb IsNot Nothing Then
                            Dim rc As Rectangle = CellRect(r, c)
                            Dim onButton As Boolean = If(cb.ButtonAlign = ButtonAlign.Left, e.X < rc.X + 18, e.X > rc.Right - 18)
                            If onButton AndAlso (editing OrElse BeginEditing(Nothing)) AndAlso editor Is comboEd Then comboEd.DroppedDown = True
                        End If
                    End If
                    Invalidate()
                Case Area.ColHead
                    RaiseEvent CellClick(Me, New CellClickEventArgs(root, -1, c, e.X, e.Y, e.Button, True, False))
                    If e.Button = MouseButtons.Left AndAlso s.Data.Cols(c).AllowAutoSort Then
                        Dim asc As Boolean = s.Data.Cols(c).SortIndicator <> Model.SortIndicator.Ascending
                        Dim ea As New AutoSortingColumnEventArgs(c, asc)
                        RaiseEvent AutoSortingColumn(Me, ea)
                        If Not ea.Cancel Then s.AutoSort(c, asc)
                    End If
                Case Area.RowHead
                    If e.Button = MouseButtons.Left Then
                        UserMove(r, s.ActiveCol)
                        s.Selections.Clear()
                        s.AddSelection(r, -1, 1, -1)
                    End If
                    RaiseEvent CellClick(Me, New CellClickEventArgs(root, r, -1, e.X, e.Y, e.Button, False, True))
            End Select
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim s As SheetView = ActiveSheet
            If s Is Nothing OrElse e.Button <> MouseButtons.Left OrElse dragFrom.X < 0 Then Return
            Dim r, c As Integer
            If HitTest(e.Location, r, c) <> Area.Data OrElse (r = dragFrom.Y AndAlso c = dragFrom.X AndAlso s.Selections.Count = 0) Then Return
            s.Selections.Clear()
            s.AddSelection(Math.Min(r, dragFrom.Y), Math.Min(c, dragFrom.X), Math.Abs(r - dragFrom.Y) + 1, Math.Abs(c - dragFrom.X) + 1)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim s As SheetView = ActiveSheet
            Dim r, c As Integer
            Dim was As Point = downCell
            downCell = New Point(-1, -1) : dragFrom = New Point(-1, -1)
            If s Is Nothing OrElse e.Button <> MouseButtons.Left OrElse HitTest(e.Location, r, c) <> Area.Data Then Invalidate() : Return
            Dim a As Point = s.Data.Anchor(r, c)
            If a = was AndAlso s.ActiveRow = a.Y AndAlso s.ActiveCol = a.X Then CellButton(a.Y, a.X)
            Invalidate()
        End Sub

        ' A check box shows True, a nonzero number and the text "True" or "1" as checked.
        Private Shared Function IsChecked(v As Object) As Boolean
            If TypeOf v Is Boolean Then Return CBool(v)
            If TypeOf v Is String Then Return String.Equals(CStr(v), "True", StringComparison.OrdinalIgnoreCase) OrElse CStr(v) = "1"
            Return v IsNot Nothing AndAlso IsNumeric(v) AndAlso CDbl(v) <> 0
        End Function

        ' A click (or Space) on a check box toggles it before ButtonClicked; on a button it raises ButtonClicked.
        Private Sub CellButton(r As Integer, c As Integer)
            Dim s As SheetView = ActiveSheet
            Dim t As ICellType = s.Data.CellTypeAt(r, c)
            If s.Data.LockedAt(r, c) Then Return
            If TypeOf t Is CheckBoxCellType Then
                Dim v As Object = s.Data.GetValue(r, c)
                s.Data.SetValue(r, c, Not IsChecked(v))
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(r, c))
                RaiseEvent Change(Me, New ChangeEventArgs(root, r, c))
            ElseIf TypeOf t Is ButtonCellType Then
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(r, c))
            End If
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim r, c As Integer
            Select Case HitTest(e.Location, r, c)
                Case Area.Data
                    Dim a As Point = ActiveSheet.Data.Anchor(r, c)
                    RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(root, a.Y, a.X, e.X, e.Y, e.Button, False, False))
                    If Not editing AndAlso ActiveSheet.ActiveRow = a.Y AndAlso ActiveSheet.ActiveCol = a.X Then BeginEditing(Nothing)
                Case Area.ColHead
                    RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(root, -1, c, e.X, e.Y, e.Button, True, False))
                Case Area.RowHead
                    RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(root, r, -1, e.X, e.Y, e.Button, False, True))
            End Select
        End Sub

        ' ---- editing ----

        Private Function Editable(r As Integer, c As Integer) As Boolean
            Dim s As SheetView = ActiveSheet
            If s Is Nothing OrElse r < 0 OrElse c < 0 OrElse r >= s.RowCount OrElse c >= s.ColumnCount Then Return False
            Dim t As ICellType = s.Data.CellTypeAt(r, c)
            Return Not s.Data.LockedAt(r, c) AndAlso Not TypeOf t Is CheckBoxCellType AndAlso Not TypeOf t Is ButtonCellType AndAlso
                   s.Data.RowVisible(r) AndAlso s.Data.ColVisible(c)
        End Function

        ' Opens the editor on the active cell (with a first typed character, if any); EditModeOn follows.
        Private Function BeginEditing(first As String) As Boolean
            Dim s As SheetView = ActiveSheet
            If editing OrElse beginning OrElse ending OrElse s Is Nothing Then Return False
            Dim r As Integer = s.ActiveRow, c As Integer = s.ActiveCol
            If Not Editable(r, c) Then Return False
            beginning = True
            Try
                ShowCell(r, c)
                Dim t As ICellType = s.Data.CellTypeAt(r, c)
                Dim text As String = s.Data.GetText(r, c)
                If TypeOf t Is ComboBoxCellType Then
                    Dim cb As ComboBoxCellType = CType(t, ComboBoxCellType)
                    If comboEd Is Nothing Then comboEd = New FpCombo With {.Owner = Me} : AddHandler comboEd.LostFocus, AddressOf EditorLostFocus
                    comboEd.Items.Clear()
                    comboEd.Items.AddRange(cb.Items)
                    comboEd.DropDownStyle = If(cb.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                    comboEd.MaxDropDownItems = Math.Max(1, cb.MaxDrop)
                    comboEd.SelectedIndex = Array.IndexOf(cb.Items, text)
                    If cb.Editable Then comboEd.Text = text
                    editor = comboEd
                Else
                    If textEd Is Nothing Then textEd = New GeneralEditor With {.Owner = Me, .BorderStyle = Windows.Forms.BorderStyle.None} : AddHandler textEd.LostFocus, AddressOf EditorLostFocus
                    Dim eb As EditBaseCellType = TryCast(t, EditBaseCellType)
                    textEd.Multiline = eb IsNot Nothing AndAlso (eb.Multiline OrElse eb.WordWrap)
                    textEd.WordWrap = True
                    textEd.AcceptsReturn = textEd.Multiline
                    textEd.MaxLength = If(eb IsNot Nothing AndAlso eb.MaxLength > 0, eb.MaxLength, 32767)
                    textEd.NumericOnly = TypeOf t Is NumberCellType OrElse (eb IsNot Nothing AndAlso eb.CharacterSet = CellType.CharacterSet.Numeric)
                    textEd.Text = text
                    editor = textEd
                End If
                editor.Font = s.FontAt(s.Data, r, c)
                editor.BackColor = ColorAt(s.Data, r, c, True)
                editor.ForeColor = ColorAt(s.Data, r, c, False)
                editRow = r : editCol = c : editOrig = editor.Text
                editing = True
                PlaceEditor()
                Controls.Add(editor)
                editor.Focus()
                If TypeOf editor Is TextBox Then
                    Dim tb As TextBox = CType(editor, TextBox)
                    If first IsNot Nothing Then
                        tb.Text = first : tb.SelectionStart = tb.TextLength
                    ElseIf EditModeReplace Then
                        tb.SelectAll()
                    Else
                        tb.SelectionStart = tb.TextLength
                    End If
                ElseIf first IsNot Nothing AndAlso comboEd.DropDownStyle = ComboBoxStyle.DropDown Then
                    comboEd.Text = first : comboEd.SelectionStart = first.Length
                End If
            Finally
                beginning = False
            End Try
            RaiseEvent EditModeOn(Me, EventArgs.Empty)
            Return True
        End Function

        Private Sub PlaceEditor()
            If Not editing OrElse editor Is Nothing Then Return
            Dim rc As Rectangle = CellRect(editRow, editCol)
            Dim da As Rectangle = DataArea()
            If Not da.IntersectsWith(rc) Then
                editor.Location = New Point(-10000, -10000)
            Else
                rc = Rectangle.Inflate(rc, -1, -1)
                If editor Is textEd Then rc = New Rectangle(rc.X + 1, rc.Y + Math.Max(0, (rc.Height - editor.Font.Height - 2) \ 2), rc.Width - 2, If(textEd.Multiline, rc.Height - 2, editor.Font.Height + 2))
                editor.Bounds = rc
            End If
        End Sub

        ' Writes the editor's text into the cell; True when it changed.
        Private Function CommitEditor() As Boolean
            If Not editing Then Return False
            Dim s As SheetView = ActiveSheet
            Dim text As String = editor.Text
            If text = editOrig Then Return False
            editOrig = text
            ending = True
            Try
                s.Data.SetText(editRow, editCol, text)
            Finally
                ending = False
            End Try
            Return True
        End Function

        ' Closes the editor: its value is written (unless cancelled), EditModeOff is raised, then Change if the value changed.
        Friend Sub EndEditing(commit As Boolean)
            If Not editing OrElse ending Then Return
            Dim changed As Boolean = commit AndAlso CommitEditor()
            ending = True
            Try
                RaiseEvent EditModeOff(Me, EventArgs.Empty)
                Dim hadFocus As Boolean = editor.ContainsFocus
                editing = False
                If hadFocus Then Focus()
                Controls.Remove(editor)
            Finally
                ending = False
            End Try
            If changed Then RaiseEvent Change(Me, New ChangeEventArgs(root, editRow, editCol))
            Invalidate()
        End Sub

        ' The editor lost the focus to something outside the grid: the edit ends there.
        Private Sub EditorLostFocus(sender As Object, e As EventArgs)
            BeginInvoke(New MethodInvoker(Sub()
                                              If editing AndAlso Not ending AndAlso sender Is editor AndAlso Not ContainsFocus Then EndEditing(True)
                                          End Sub))
        End Sub
    End Class
End Namespace
