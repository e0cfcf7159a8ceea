Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' The unit-building report (frm調査報告書_区分建物): open, edit, save and reopen.
''' </summary>
<Collection("Program")>
Public Class UnitReportTests

    Private Shared Function NewForm(Optional ByVal number As String = "") As frm調査報告書_区分建物
        Dim frm As New frm調査報告書_区分建物
        frm.G_報告書番号 = number
        frm.Show()
        Return frm
    End Function

    Private Shared Sub UseDatabaseWithPerson()
        UseNewDatabase()
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, パスワード) VALUES (1, '山田太郎', 'pw')")
        G_選択土地家屋調査士 = 1
    End Sub

    <Fact>
    Public Sub Dump()
        UseDatabaseWithPerson()
        Using frm As frm調査報告書_区分建物 = NewForm()
            Using w As New IO.StreamWriter("/tmp/u/dump.txt")
                For Each spr As FpSpread In AllGrids(frm)
                    Dim sh = spr.Sheets(0)
                    w.WriteLine("== " & spr.Name & " " & sh.RowCount & "x" & sh.ColumnCount)
                    For r = 0 To sh.RowCount - 1
                        For c = 0 To sh.ColumnCount - 1
                            Dim cell = sh.Cells(r, c)
                            Dim ct = If(cell.CellType Is Nothing, "", cell.CellType.GetType().Name.Replace("CellType", ""))
                            If cell.Text <> "" OrElse Not cell.Locked OrElse ct <> "" Then w.WriteLine(r & "," & c & " [" & ct & If(cell.Locked, " L", "") & If(cell.RowSpan > 1 OrElse cell.ColumnSpan > 1, " span" & cell.RowSpan & "x" & cell.ColumnSpan, "") & "] " & cell.Text.Replace(vbLf, "/"))
                        Next
                    Next
                Next
            End Using
        End Using
    End Sub

    Private Shared Function AllGrids(ByVal frm As Form) As List(Of FpSpread)
        Dim names = {"spr報告書01_登記の目的", "spr報告書02_一棟の建物の形態", "spr報告書02_建物敷地", "spr報告書02_専有部分", "spr報告書03_登記名義人等", "spr報告書04_登記原因", "spr報告書05_資料", "spr報告書06_分析", "spr報告書07_現地の状況"}
        Return names.Select(Function(n) Ctl(Of FpSpread)(frm, n)).ToList()
    End Function

    Private Shared Function Editable(ByVal spr As FpSpread) As List(Of Tuple(Of Integer, Integer, Boolean))
        Dim cells As New List(Of Tuple(Of Integer, Integer, Boolean))
        Dim sh = spr.Sheets(0)
        For r = 0 To sh.RowCount - 1
            For c = 0 To sh.ColumnCount - 1
                Dim cell = sh.Cells(r, c)
                If cell.Locked OrElse TypeOf cell.CellType Is CellType.ButtonCellType Then Continue For
                cells.Add(Tuple.Create(r, c, TypeOf If(cell.CellType, sh.Columns(c).CellType) Is CellType.CheckBoxCellType))
            Next
        Next
        Return cells
    End Function

    <Fact>
    Public Sub Explore()
        UseDatabaseWithPerson()
        Dim number As String
        Dim filled As New Dictionary(Of String, String)
        Using frm As frm調査報告書_区分建物 = NewForm()
            number = frm.G_報告書番号
            For Each spr In AllGrids(frm)
                For Each t In Editable(spr)
                    Dim key = spr.Name & " " & t.Item1 & "," & t.Item2
                    If t.Item3 Then
                        spr.Sheets(0).Cells(t.Item1, t.Item2).Value = True
                        filled(key) = "True"
                    Else
                        spr.Sheets(0).Cells(t.Item1, t.Item2).Text = "v" & t.Item1 & "_" & t.Item2
                        filled(key) = "v" & t.Item1 & "_" & t.Item2
                    End If
                Next
            Next
            Assert.True(CBool(CallPrivate(frm, "Fun_調査報告書登録")))
        End Using
        Using frm As frm調査報告書_区分建物 = NewForm(number), w As New IO.StreamWriter("/tmp/u/explore.txt")
            For Each spr In AllGrids(frm)
                w.WriteLine("== " & spr.Name & " " & spr.Sheets(0).RowCount)
                For Each kv In filled.Where(Function(k) k.Key.StartsWith(spr.Name & " "))
                    Dim rc = kv.Key.Split(" "c)(1).Split(","c)
                    Dim cell = spr.Sheets(0).Cells(CInt(rc(0)), CInt(rc(1)))
                    Dim now = If(kv.Value = "True", CBool(If(cell.Value, False)).ToString, cell.Text)
                    If now <> kv.Value Then w.WriteLine(kv.Key & " want " & kv.Value & " got " & now)
                Next
            Next
        End Using
    End Sub

    ''' <summary>Raises an event of a grid as the grid does, so the form's joined handlers run.</summary>
    Private Shared Sub Raise(ByVal spr As FpSpread, ByVal name As String, ByVal e As EventArgs)
        Dim d = TryCast(GetType(FpSpread).GetField(name & "Event", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(spr), [Delegate])
        If d IsNot Nothing Then d.DynamicInvoke(spr, e)
    End Sub

    ''' <summary>Right-clicks a cell: the form's CellClick handler builds and shows its menu.</summary>
    Private Shared Function RightClick(ByVal frm As Form, ByVal spr As FpSpread, ByVal r As Integer, ByVal c As Integer) As ContextMenuStrip
        Raise(spr, "CellClick", New CellClickEventArgs(Nothing, r, c, 0, 0, MouseButtons.Right, False, False))
        Return DirectCast(frm.GetType().GetField("cms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), ContextMenuStrip)
    End Function

    <Fact>
    Public Sub Menus()
        UseDatabaseWithPerson()
        Using frm As frm調査報告書_区分建物 = NewForm(), w As New IO.StreamWriter("/tmp/u/menus.txt")
            For Each spr In AllGrids(frm)
                w.WriteLine("== " & spr.Name)
                For Each t In Editable(spr)
                    Dim cms = RightClick(frm, spr, t.Item1, t.Item2)
                    w.WriteLine(t.Item1 & "," & t.Item2 & ": " & String.Join(" ", cms.Items.Cast(Of ToolStripItem).Where(Function(i) TypeOf i Is ToolStripMenuItem).Select(Function(i) i.Text)))
                    cms.Close()
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Smoke()
        UseDatabaseWithPerson()
        Using frm As frm調査報告書_区分建物 = NewForm()
            Dim spr As FpSpread = Ctl(Of FpSpread)(frm, "spr報告書01_登記の目的")
            Console.WriteLine("rows " & spr.Sheets(0).RowCount & " cols " & spr.Sheets(0).ColumnCount)
            spr.Sheets(0).Cells(1, 0).Value = True
            Dim ok = CallPrivate(frm, "Fun_調査報告書登録")
            Console.WriteLine("saved " & ok.ToString)
            Dim dt = Fun_GetTableDataMDB("SELECT 章, 項目, 行番号, 内容 FROM 調査報告書詳細")
            For Each r As DataRow In dt.Rows
                Console.WriteLine(String.Join("|", r.ItemArray))
            Next
        End Using
    End Sub

End Class
