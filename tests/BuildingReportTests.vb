Imports System.Reflection
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' The building report (frm調査報告書_建物): opened on a saved report, a new report typed in, its chapters
''' edited with the input helpers its right-click menus open, photos, save and reopen, and the rules its
''' grid handlers rest on.
''' </summary>
<Collection("Program")>
Public Class BuildingReportTests

    Private Shared ReadOnly Grids As String() = {"spr報告書01_登記の目的", "spr報告書02_調査した建物", "spr報告書03_登記名義人等",
        "spr報告書04_登記原因", "spr報告書05_資料", "spr報告書06_資料分析", "spr報告書07_現地の状況"}

    Private Shared Sub UseDatabaseWithPerson()
        UseNewDatabase()
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, パスワード) VALUES (1, '山田太郎', 'pw')")
        G_選択土地家屋調査士 = 1
    End Sub

    ''' <summary>Opens the form as the search window does: a new report, or the report of that number.</summary>
    Private Shared Function Open(Optional ByVal number As String = "") As frm調査報告書_建物
        If number = "" Then UseDatabaseWithPerson()
        Dim frm As New frm調査報告書_建物
        frm.G_報告書番号 = number
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function Spr(ByVal frm As Form, ByVal name As String) As FpSpread
        Return Ctl(Of FpSpread)(frm, name)
    End Function

    Private Shared Function Grid(ByVal frm As Form, ByVal name As String) As SheetView
        Return Spr(frm, name).Sheets(0)
    End Function

    ''' <summary>Clicks 登録 and answers its message.</summary>
    Private Shared Function Save(ByVal frm As Form) As List(Of String)
        Return Answering("OK", Sub() Ctl(Of Button)(frm, "cmd登録").PerformClick())
    End Function

    ''' <summary>Raises an event of a grid as the grid does, so that the form's joined handlers run.</summary>
    Private Shared Sub Raise(ByVal grid As FpSpread, ByVal name As String, ByVal e As EventArgs)
        Dim d = TryCast(GetType(FpSpread).GetField(name & "Event", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(grid), [Delegate])
        If d IsNot Nothing Then d.DynamicInvoke(grid, e)
    End Sub

    ''' <summary>The items of the menu that the form's CellClick handler shows for a right-clicked cell.</summary>
    Private Shared Function RightClick(ByVal frm As Form, ByVal grid As String, ByVal r As Integer, ByVal c As Integer) As List(Of ToolStripItem)
        Raise(Spr(frm, grid), "CellClick", New CellClickEventArgs(Nothing, r, c, 0, 0, MouseButtons.Right, False, False))
        Dim cms = DirectCast(frm.GetType().GetField("cms", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), ContextMenuStrip)
        Dim items = cms.Items.Cast(Of ToolStripItem).ToList()
        cms.Close()
        Return items
    End Function

    ''' <summary>Right-clicks a cell, then clicks the item of the menu shown.</summary>
    Private Shared Sub MenuClick(ByVal frm As Form, ByVal grid As String, ByVal r As Integer, ByVal c As Integer, ByVal item As String)
        RightClick(frm, grid, r, c).First(Function(i) i.Text = item).PerformClick()
    End Sub

    ''' <summary>Clicks a check box or button cell as a user does: the check box toggles, ButtonClicked follows.</summary>
    Private Shared Sub CellButton(ByVal frm As Form, ByVal grid As String, ByVal r As Integer, ByVal c As Integer)
        Dim s As FpSpread = Spr(frm, grid)
        s.Sheets(0).SetActiveCell(r, c)
        CallPrivate(s, "CellButton", r, c)
    End Sub

    ''' <summary>Runs action; when a dialog of type T opens, hands it to drive (which must close it).</summary>
    Private Shared Function Driving(Of T As Form)(ByVal drive As Action(Of T), ByVal action As Action) As Boolean
        Dim seen As Boolean = False
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                    If dlg Is Nothing OrElse seen Then Return
                    seen = True
                    timer.Stop()
                    drive(dlg)
                End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function

    ''' <summary>Runs action; when a window with that title opens, hands it to drive (which must close it).</summary>
    Private Shared Sub DrivingWindow(ByVal title As String, ByVal drive As Action(Of Form), ByVal action As Action)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim dlg As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = title AndAlso f.Visible)
                    If dlg Is Nothing Then Return
                    timer.Stop()
                    drive(dlg)
                End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ''' <summary>The editable cells of a grid: unlocked, shown, not under a span, not buttons.</summary>
    Private Shared Function EditableCells(ByVal sh As SheetView) As List(Of Tuple(Of Integer, Integer, Boolean))
        Dim covered As New HashSet(Of Integer)
        For r = 0 To sh.RowCount - 1
            For c = 0 To sh.ColumnCount - 1
                Dim cell = sh.Cells(r, c)
                For rr = r To r + cell.RowSpan - 1
                    For cc = c To c + cell.ColumnSpan - 1
                        If rr <> r OrElse cc <> c Then covered.Add(rr * 1000 + cc)
                    Next
                Next
            Next
        Next
        Dim cells As New List(Of Tuple(Of Integer, Integer, Boolean))
        For r = 0 To sh.RowCount - 1
            For c = 0 To sh.ColumnCount - 1
                Dim cell = sh.Cells(r, c)
                If cell.Locked OrElse Not sh.Columns(c).Visible OrElse covered.Contains(r * 1000 + c) Then Continue For
                Dim type = If(cell.CellType, sh.Columns(c).CellType)
                If TypeOf type Is CellType.ButtonCellType Then Continue For
                cells.Add(Tuple.Create(r, c, TypeOf type Is CellType.CheckBoxCellType))
            Next
        Next
        Return cells
    End Function

    ' ---- issue 8: the form opens on a saved report ----

    <Fact>
    Public Sub OpensOnASavedReportAndShowsWhatItsLoaderRead()
        UseDatabaseWithPerson()
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書台帳 (ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号) VALUES (1, '0000042', '', '建物', '倉庫新築', '', '')")
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書詳細 (ID, 報告書番号, 章, 項目, 行番号, 内容) VALUES (1, '0000042', 2, '所在', 1, '中央区一丁目１番地')")
        Using frm = Open("0000042")
            Assert.Equal("中央区一丁目１番地", Grid(frm, "spr報告書02_調査した建物").Cells(0, 1).Text)
            Assert.Equal("倉庫新築", Ctl(Of TextBox)(frm, "txtタイトル").Text)
        End Using
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub EveryEditableCellIsSavedAndReadBackWhenTheReportIsReopened()
        Dim number As String
        Dim typed As New Dictionary(Of String, String)
        Using frm = Open()
            number = frm.G_報告書番号
            For Each name In Grids
                Dim sh = Grid(frm, name)
                For Each t In EditableCells(sh)
                    If name = "spr報告書02_調査した建物" AndAlso t.Item2 = 2 Then Continue For ' 同上 is not saved
                    Dim v As String = If(t.Item3, "True", "v" & t.Item1 & "_" & t.Item2)
                    If t.Item3 Then sh.Cells(t.Item1, t.Item2).Value = True Else sh.Cells(t.Item1, t.Item2).Text = v
                    typed(name & " " & t.Item1 & "," & t.Item2) = v
                Next
            Next
            Ctl(Of CheckBox)(frm, "chk09_調査図_別紙のとおり").Checked = True
            Ctl(Of TextBox)(frm, "txt08補足_特記事項").Text = "特記事項あり"
            Assert.Equal({"登録しました"}, Save(frm))
        End Using
        Using frm = Open(number)
            Dim lost As New List(Of String)
            For Each kv In typed
                Dim parts = kv.Key.Split(" "c, ","c)
                Dim cell = Grid(frm, parts(0)).Cells(CInt(parts(1)), CInt(parts(2)))
                Dim now As String = If(kv.Value = "True", CBool(If(cell.Value, False)).ToString, cell.Text)
                If now <> kv.Value Then lost.Add(kv.Key & "=" & now)
            Next
            Assert.Equal("", String.Join(" ", lost))
            Assert.True(Ctl(Of CheckBox)(frm, "chk09_調査図_別紙のとおり").Checked)
            Assert.Equal("特記事項あり", Ctl(Of TextBox)(frm, "txt08補足_特記事項").Text)
        End Using
    End Sub

End Class
