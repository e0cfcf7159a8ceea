Imports System.Reflection
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' What the tests share: a new database of the program's shape, the program's forms opened, clicked and
''' their grids used as a user does, the program's private members, and answers to the message boxes and
''' dialogs the program shows.
''' </summary>
Friend Module TestSupport

    ''' <summary>Points the program at a new empty database made from Data/Report.sql.</summary>
    Friend Function UseNewDatabase() As String
        G_DBPath = DatabaseTests.NewDatabase()
        Return G_DBPath
    End Function

    ''' <summary>A new database with one qualified person, 山田太郎 (ID 1), logged in.</summary>
    Friend Sub UseDatabaseWithPerson()
        UseNewDatabase()
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, パスワード) VALUES (1, '山田太郎', 'pw')")
        G_選択土地家屋調査士 = 1
    End Sub

    ''' <summary>
    ''' Opens a report form as the search window does: on the report of that number, or on a new report where
    ''' number is "". Without a number, a new database with a logged-in person comes first.
    ''' </summary>
    Friend Function OpenReport(Of T As {Form, New})(Optional ByVal number As String = Nothing) As T
        If number Is Nothing Then UseDatabaseWithPerson()
        Dim frm As New T
        GetType(T).GetField("G_報告書番号", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(frm, If(number, ""))
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Dates in the Japanese era calendar, as the program writes them.</summary>
    Friend Function EraDates() As Globalization.DateTimeFormatInfo
        Dim era As Globalization.DateTimeFormatInfo = New Globalization.CultureInfo("ja-JP").DateTimeFormat
        era.Calendar = New Globalization.JapaneseCalendar
        Return era
    End Function

    ''' <summary>Calls a private member of one of the program's classes or modules.</summary>
    Friend Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Dim inst As Object = If(TypeOf target Is Type, Nothing, target)
        Return t.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Static Or BindingFlags.Instance).Invoke(inst, args)
    End Function

    ''' <summary>A control of a form by its name.</summary>
    Friend Function Ctl(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
        Return DirectCast(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A control of a form by its name, the tab holding it brought to the front as a user does before using it.</summary>
    Friend Function OnTab(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
        Dim c As T = Ctl(Of T)(frm, name)
        Dim page As Control = c
        Do Until page Is Nothing OrElse TypeOf page Is TabPage
            page = page.Parent
        Loop
        If page IsNot Nothing Then DirectCast(page.Parent, TabControl).SelectedTab = page
        Return c
    End Function

    ''' <summary>
    ''' Clicks a button of the form, on its tab page as a user does. Given an answer, every message box that
    ''' opens meanwhile is answered with the button of that text; returns the messages.
    ''' </summary>
    Friend Function Click(ByVal frm As Form, ByVal name As String, Optional ByVal answer As String = Nothing) As List(Of String)
        Dim button As Button = OnTab(Of Button)(frm, name)
        If answer IsNot Nothing Then Return Answering(answer, Sub() button.PerformClick())
        button.PerformClick()
        Return New List(Of String)
    End Function

    ''' <summary>
    ''' Runs action while every message box that opens is answered with the button of that text, or with the
    ''' button otherwise where it has none of that text. Returns the messages in the order they came.
    ''' </summary>
    Friend Function Answering(ByVal button As String, ByVal action As Action, Optional ByVal otherwise As String = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If frm.GetType().Name <> "MessageBoxForm" Then Continue For
                        Dim text As String = CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
                        If texts.Count > 0 AndAlso texts(texts.Count - 1) Is text Then Continue For
                        texts.Add(text)
                        Dim buttons As List(Of Button) = frm.Controls.OfType(Of Button).ToList()
                        Dim answer As Button = If(buttons.FirstOrDefault(Function(b) b.Text = button), buttons.First(Function(b) b.Text = otherwise))
                        answer.PerformClick()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' Runs action; when a dialog of type T opens (shown, and passing which where given), hands it to onOpen,
    ''' which must close it. A failure in onOpen closes the dialog and is thrown once action ends.
    ''' Returns whether the dialog opened.
    ''' </summary>
    Friend Function WithDialog(Of T As Form)(ByVal onOpen As Action(Of T), ByVal action As Action, Optional ByVal which As Func(Of T, Boolean) = Nothing) As Boolean
        Dim seen As Boolean = False
        Dim failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (which Is Nothing OrElse which(f)))
                    If dlg Is Nothing OrElse seen Then Return
                    seen = True
                    timer.Stop()
                    Try
                        onOpen(dlg)
                    Catch ex As Exception
                        failure = ex
                        dlg.Close()
                    End Try
                End Sub
            timer.Start()
            action()
        End Using
        If failure IsNot Nothing Then Throw failure
        Return seen
    End Function

    ' ---- grids ----

    ''' <summary>A grid of a form by its name.</summary>
    Friend Function Spr(ByVal frm As Form, ByVal name As String) As FpSpread
        Return Ctl(Of FpSpread)(frm, name)
    End Function

    ''' <summary>The sheet of a grid of a form by the grid's name.</summary>
    Friend Function Grid(ByVal frm As Form, ByVal name As String) As SheetView
        Return Spr(frm, name).Sheets(0)
    End Function

    ''' <summary>The items of the menu the form shows for a grid (its field cms); the menu is closed again.</summary>
    Friend Function MenuItems(ByVal frm As Form) As List(Of ToolStripItem)
        Dim cms = DirectCast(frm.GetType().GetField("cms", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), ContextMenuStrip)
        Dim items = cms.Items.Cast(Of ToolStripItem).ToList()
        cms.Close()
        Return items
    End Function

    ''' <summary>
    ''' The items of the menu that the form's CellClick handler shows for a right-clicked cell: the grid's
    ''' CellClick event is raised as the grid does, so that the form's joined handlers run.
    ''' </summary>
    Friend Function RightClick(ByVal frm As Form, ByVal grid As String, ByVal r As Integer, ByVal c As Integer) As List(Of ToolStripItem)
        Dim s As FpSpread = Spr(frm, grid)
        Dim d = TryCast(GetType(FpSpread).GetField("CellClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(s), [Delegate])
        If d IsNot Nothing Then d.DynamicInvoke(s, New CellClickEventArgs(Nothing, r, c, 0, 0, MouseButtons.Right, False, False))
        Return MenuItems(frm)
    End Function

    ''' <summary>Right-clicks a cell, then clicks the item of the menu shown.</summary>
    Friend Sub MenuClick(ByVal frm As Form, ByVal grid As String, ByVal r As Integer, ByVal c As Integer, ByVal item As String)
        RightClick(frm, grid, r, c).First(Function(i) i.Text = item).PerformClick()
    End Sub

    ''' <summary>Clicks a check box or button cell as a user does: the check box toggles, ButtonClicked follows.</summary>
    Friend Sub CellButton(ByVal frm As Form, ByVal grid As String, ByVal r As Integer, ByVal c As Integer)
        Dim s As FpSpread = Spr(frm, grid)
        s.Sheets(0).SetActiveCell(r, c)
        CallPrivate(s, "CellButton", r, c)
    End Sub

    ''' <summary>The editable cells of a grid (row, column, whether a check box): unlocked, shown, not under a span, not buttons.</summary>
    Friend Function EditableCells(ByVal sh As SheetView) As List(Of Tuple(Of Integer, Integer, Boolean))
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

End Module
