Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' The windows around the reports: search, the new-report choice, settings, qualified persons,
''' word lists and the database backup.
''' </summary>
<Collection("Program")>
Public Class WindowsTests

    ''' <summary>A new database with two qualified persons; the first is logged in.</summary>
    Private Sub LoggedIn()
        ' Two persons with IDs 1 and 2 and passwords pw1 and pw2; the tests log in as ID 1 and use
        ' ID 2 as the other person.
        UseNewDatabase()
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, 出力資格者氏名, 所属会, 登録番号, 電話番号, パスワード) VALUES (1, '山田太郎', '山田　太郎', '東京', '1234', '03-1111-2222', 'pw1')")
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, 出力資格者氏名, 所属会, 登録番号, 電話番号, パスワード) VALUES (2, '鈴木一郎', '鈴木　一郎', '東京', '5678', '03-3333-4444', 'pw2')")
        G_選択土地家屋調査士 = 1
        G_選択土地家屋調査士名 = "山田太郎"
        ' A unique backup folder path under the temp folder; the folder itself is not created
        ' here, so it is missing until a test creates it.
        G_DBバックアップパス = IO.Path.Combine(IO.Path.GetTempPath(), "bk" & Guid.NewGuid().ToString("N"))
    End Sub

    ''' <summary>A saved report with one detail row and one photo.</summary>
    Private Sub AddReport(ByVal id As Integer, ByVal number As String, ByVal day As String, ByVal kind As String, ByVal title As String, ByVal place As String, ByVal lot As String)
        ' The ID column is filled with the given id in all three tables, and the tests treat it as
        ' the owning person's ID: the person-deletion test counts every table by ID. The detail
        ' row is chapter 1 and the photo row chapter 7.
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書台帳 (ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号) VALUES (" & id & ", '" & number & "', '" & day & "', '" & kind & "', '" & title & "', '" & place & "', '" & lot & "')")
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書詳細 (ID, 報告書番号, 章, 項目, 行番号, 内容) VALUES (" & id & ", '" & number & "', 1, '事件名', 1, 'x')")
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書画像情報 (ID, 報告書番号, 章, 行番号, 表示順, ファイル名) VALUES (" & id & ", '" & number & "', 7, 1, 1, 'a.jpg')")
    End Sub

    ''' <summary>
    ''' Counts the rows matching a raw SQL condition; a Nothing table from the query counts as 0.
    ''' </summary>
    Private Function Count(ByVal table As String, ByVal where As String) As Integer
        Using dt As DataTable = Fun_GetTableDataMDB("SELECT * FROM " & table & " WHERE " & where)
            Return If(dt Is Nothing, 0, dt.Rows.Count)
        End Using
    End Function

    ''' <summary>
    ''' Column 0 of each list row, in grid order, joined by commas; an empty list gives an empty
    ''' string.
    ''' </summary>
    Private Function Listed(ByVal frm As frm調査報告書検索) As String
        Dim sh As SheetView = Grid(frm, "spr一覧")
        Return String.Join(",", Enumerable.Range(0, sh.RowCount).Select(Function(r) sh.Cells(r, 0).Text))
    End Function

    ''' <summary>
    ''' Finds a form the program opened itself, or Nothing when no form of type T is open.
    ''' </summary>
    Private Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault()
    End Function

    ' ---- search ----

    <Fact>
    Public Sub TheSearchListsTheLoggedInPersonsReportsAndOpensOneByDoubleClick()
        LoggedIn()
        AddReport(1, "2600001", "令和08年01月10日", "土地", "A地", "千代田区", "12-3")
        AddReport(1, "2600002", "令和08年02月10日", "建物", "B棟", "港区", "5")
        ' The other person's report shares number 2600001 and must appear neither among the number
        ' choices nor in the list.
        AddReport(2, "2600001", "令和08年01月10日", "土地", "他人", "千代田区", "1")
        Using frm As New frm調査報告書検索
            frm.Show()
            ' The number choices start with a blank entry, followed by the logged-in person's
            ' numbers in ascending order.
            Assert.Equal({"", "2600001", "2600002"}, Ctl(Of ComboBox)(frm, "cmb報告書番号1").Items.Cast(Of String).ToArray())
            Ctl(Of Button)(frm, "cmd検索").PerformClick()
            ' The list comes newest number first.
            Assert.Equal("2600002,2600001", Listed(frm))

            Dim spr As FpSpread = Ctl(Of FpSpread)(frm, "spr一覧")
            ' Row 1 is 2600001 because of that order; a point 5 pixels inside its column-3 cell is
            ' pressed, released and double-clicked as the grid would receive it.
            Dim cell As Drawing.Rectangle = CType(CallPrivate(spr, "CellRect", 1, 3), Drawing.Rectangle)
            Dim x As Integer = cell.X + 5, y As Integer = cell.Y + 5
            CallPrivate(spr, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
            CallPrivate(spr, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
            CallPrivate(spr, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, x, y, 0))
            ' The double-click opens the land report by itself, so the test finds it among the
            ' open forms instead of creating it.
            Using land As frm調査報告書_土地 = OpenForm(Of frm調査報告書_土地)()
                Assert.Equal("2600001", Ctl(Of TextBox)(land, "txt報告書番号").Text)
                Assert.Equal("A地", Ctl(Of TextBox)(land, "txtタイトル").Text)
                land.Close()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub EachSearchConditionNarrowsTheList()
        LoggedIn()
        AddReport(1, "2600001", "令和08年01月10日", "土地", "A地", "千代田区", "12-3")
        AddReport(1, "2600002", "令和08年02月10日", "建物", "B棟", "港区", "5")
        AddReport(1, "2600003", "令和08年03月10日", "区分建物", "Cマンション", "千代田区", "7")
        Using frm As New frm調査報告書検索
            frm.Show()
            ' Each search clears every condition first, so each assertion below tests one
            ' condition alone, or the two kinds together.
            Dim search As Func(Of Action, String) =
                Function(condition)
                    Ctl(Of Button)(frm, "cmdクリア").PerformClick()
                    condition()
                    Ctl(Of Button)(frm, "cmd検索").PerformClick()
                    Return Listed(frm)
                End Function
            ' cmb報告書番号2 is an upper bound and cmb報告書番号1 a lower one, each inclusive: 2600002 is
            ' kept both times.
            Assert.Equal("2600002,2600001", search(Sub() Ctl(Of ComboBox)(frm, "cmb報告書番号2").Text = "2600002"))
            Assert.Equal("2600003,2600002", search(Sub() Ctl(Of ComboBox)(frm, "cmb報告書番号1").Text = "2600002"))
            ' The date bounds work the same way: a start after the first report's date leaves it
            ' out, and an end before the second report's date keeps only the first.
            Assert.Equal("2600003,2600002", search(Sub() Ctl(Of GrapeCity.Win.Editors.GcDate)(frm, "imd報告年月日1").Text = "令和08年02月01日"))
            Assert.Equal("2600001", search(Sub() Ctl(Of GrapeCity.Win.Editors.GcDate)(frm, "imd報告年月日2").Text = "令和08年01月31日"))
            ' Unchecking a kind leaves its reports out; with two kinds unchecked only the 建物
            ' report remains.
            Assert.Equal("2600003,2600001", search(Sub() Ctl(Of CheckBox)(frm, "chk建物").Checked = False))
            Assert.Equal("2600002", search(Sub()
                                               Ctl(Of CheckBox)(frm, "chk土地").Checked = False
                                               Ctl(Of CheckBox)(frm, "chk区分建物").Checked = False
                                           End Sub))
            ' Title, place and lot match on part of the text: 12 matches 12-3 but neither 5 nor 7.
            Assert.Equal("2600003", search(Sub() Ctl(Of TextBox)(frm, "txtタイトル").Text = "マンション"))
            Assert.Equal("2600003,2600001", search(Sub() Ctl(Of TextBox)(frm, "txt所在").Text = "千代田"))
            Assert.Equal("2600001", search(Sub() Ctl(Of TextBox)(frm, "txt地番家屋番号").Text = "12"))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAReportRemovesItsDetailsAndPhotos()
        LoggedIn()
        AddReport(1, "2600001", "令和08年01月10日", "土地", "A地", "千代田区", "12-3")
        AddReport(1, "2600002", "令和08年02月10日", "建物", "B棟", "港区", "5")
        Using frm As New frm調査報告書検索
            frm.Show()
            Ctl(Of Button)(frm, "cmd検索").PerformClick()
            ' Row 1 holds 2600001, since the list runs newest first.
            Grid(frm, "spr一覧").SetActiveCell(1, 0)
            ' The confirmation names the selected number and is answered OK; afterwards only
            ' 2600002 is listed.
            Dim messages As List(Of String) = Click(frm, "cmd削除", "OK")
            Assert.Equal("報告書番号:2600001 の調査報告書を削除します。よろしいですか？", messages.Single())
            Assert.Equal("2600002", Listed(frm))
        End Using
        ' The deleted report's rows go from all three tables, while the other report keeps exactly
        ' one row in each.
        For Each table As String In {"調査報告書台帳", "調査報告書詳細", "調査報告書画像情報"}
            Assert.Equal(0, Count(table, "報告書番号 = '2600001'"))
            Assert.Equal(1, Count(table, "報告書番号 = '2600002'"))
        Next
    End Sub

    ' ---- a new report ----

    <Fact>
    Public Sub TheNewReportMenuOpensAReportOfTheKindChosen()
        LoggedIn()
        Using main As New mdiMain
            main.Show()
            ' The kind dialog is answered with its 建物 button; the building report then opens on a
            ' new number, the first one, since the database has no reports.
            WithDialog(Of frm種類選択)(Sub(dlg) dlg.cmd建物.PerformClick(), Sub() main.mnu新規作成.PerformClick())
            Using bld As frm調査報告書_建物 = OpenForm(Of frm調査報告書_建物)()
                Assert.NotNull(bld)
                Assert.Equal("2600001", Ctl(Of TextBox)(bld, "txt報告書番号").Text)
                bld.Close()
            End Using

            ' Closing the choice without a kind opens nothing, whatever was chosen before.
            WithDialog(Of frm種類選択)(Sub(dlg) dlg.Close(), Sub() main.mnu新規作成.PerformClick())
            ' With the choice closed and no kind picked, no building report is open.
            Assert.Null(OpenForm(Of frm調査報告書_建物)())
            main.Hide()
        End Using
    End Sub

    ' ---- settings ----

    <Fact>
    Public Sub EachSettingIsSavedAndReadBack()
        LoggedIn()
        Dim backup As String = IO.Path.Combine(IO.Path.GetTempPath(), "bk" & Guid.NewGuid().ToString("N"))
        Dim pictures As String = IO.Path.GetTempPath()
        Using frm As New frm環境設定
            frm.Show()
            ' A fresh database gives these defaults: no initial search, backup on, and 建物登記記録 as
            ' the first building document name.
            Assert.Equal("検索しない", Ctl(Of ComboBox)(frm, "cmb検索一覧初期表示").Text)
            Assert.True(Ctl(Of CheckBox)(frm, "chkバックアップ").Checked)
            Assert.Equal("建物登記記録", Grid(frm, "spr資料等名_建物").Cells(0, 1).Text)
            Ctl(Of ComboBox)(frm, "cmb検索一覧初期表示").Text = "すべて表示"
            Ctl(Of CheckBox)(frm, "chk最大化").Checked = True
            Ctl(Of CheckBox)(frm, "chk最適化").Checked = True
            Ctl(Of CheckBox)(frm, "chkバックアップ").Checked = False
            Ctl(Of CheckBox)(frm, "chk章省略").Checked = True
            Ctl(Of CheckBox)(frm, "chk報告年月日本日").Checked = True
            ' The two paths are set straight on their labels, which the form saves from.
            Ctl(Of Label)(frm, "lblバックアップパス").Text = backup
            Ctl(Of Label)(frm, "lbl画像選択パス").Text = pictures
            Grid(frm, "spr資料等名_土地").Cells(1, 1).Text = "閉鎖登記簿"
            Grid(frm, "spr資料等名_区分建物").Cells(2, 1).Text = "規約"
            ' An emptied document name must stay empty after saving rather than fall back to a
            ' default, as checked below.
            Grid(frm, "spr資料等名_建物").Cells(0, 1).Text = ""
            Assert.Equal("登録しました", Click(frm, "cmd登録", "OK").Single())
        End Using
        ' Saving creates the chosen backup folder.
        Assert.True(IO.Directory.Exists(backup))

        ' Clearing the globals and rereading the settings file through modMain's private reader
        ' shows that the paths come from the file.
        G_DBバックアップパス = ""
        G_画像選択パス = ""
        CallPrivate(GetType(modMain), "Sub_設定ファイル読込")
        Assert.Equal(backup, G_DBバックアップパス)
        Assert.Equal(pictures, G_画像選択パス)
        Using frm As New frm環境設定
            frm.Show()
            Assert.Equal("すべて表示", Ctl(Of ComboBox)(frm, "cmb検索一覧初期表示").Text)
            ' Order: maximize, optimize, backup, omit chapters, today as report date; only backup
            ' was turned off.
            Assert.Equal({True, True, False, True, True}, {Ctl(Of CheckBox)(frm, "chk最大化").Checked, Ctl(Of CheckBox)(frm, "chk最適化").Checked, Ctl(Of CheckBox)(frm, "chkバックアップ").Checked, Ctl(Of CheckBox)(frm, "chk章省略").Checked, Ctl(Of CheckBox)(frm, "chk報告年月日本日").Checked})
            Assert.Equal(backup, Ctl(Of Label)(frm, "lblバックアップパス").Text)
            Assert.Equal("閉鎖登記簿", Grid(frm, "spr資料等名_土地").Cells(1, 1).Text)
            Assert.Equal("規約", Grid(frm, "spr資料等名_区分建物").Cells(2, 1).Text)
            Assert.Equal("", Grid(frm, "spr資料等名_建物").Cells(0, 1).Text)
        End Using
        ' Row 1 of the land document names is stored under the key 資料等名_土地2, the key's number
        ' being the row index plus one.
        Assert.Equal("閉鎖登記簿", Fun_設定値取得("資料等名_土地2"))
    End Sub

    <Fact>
    Public Sub TheInitialListSettingDecidesWhatTheSearchWindowShowsAtFirst()
        LoggedIn()
        ' One report dated a year before today and one dated today, both written in the era format
        ' the program uses.
        AddReport(1, "2600001", Today.AddYears(-1).ToString("ggyy年MM月dd日", EraDates), "土地", "去年", "", "")
        AddReport(1, "2600002", Today.ToString("ggyy年MM月dd日", EraDates), "土地", "今年", "", "")
        For Each setting As String In {"検索しない", "すべて表示", "本年度のデータのみ表示"}
            Fun_設定値保存("検索一覧初期表示", setting)
            Using frm As New frm調査報告書検索
                frm.Show()
                ' 検索しない lists nothing, すべて表示 lists both newest first, and 本年度のデータのみ表示 keeps only
                ' today's report.
                Assert.Equal(If(setting = "検索しない", "", If(setting = "すべて表示", "2600002,2600001", "2600002")), Listed(frm))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub TheMainWindowBacksUpAtExitAsTheSettingsSay()
        LoggedIn()
        G_DBバックアップパス = IO.Path.Combine(IO.Path.GetTempPath(), "bk" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(G_DBバックアップパス)
        ' "1" under 終了時バックアップ turns on the backup at exit; the folder was created just before.
        Fun_設定値保存("終了時バックアップ", "1")
        Using main As New mdiMain
            main.Show()
            ' Closing the main window shows the backup notice, whose run button makes the copy.
            WithDialog(Of frmDB書類保存通知)(Sub(dlg) Ctl(Of Button)(dlg, "cmd実行").PerformClick(), Sub() main.Close())
        End Using
        ' The copy is named with today's date as yyyyMMdd followed by Report.mdb.
        Assert.True(IO.File.Exists(IO.Path.Combine(G_DBバックアップパス, Today.ToString("yyyyMMdd") & "Report.mdb")))
    End Sub

    <Fact>
    Public Sub ADocumentNameFromTheSettingsIsOfferedInANewLandReport()
        LoggedIn()
        Using frm As New frm環境設定
            frm.Show()
            ' The first land document name, saved through the settings window, is what a new land
            ' report offers.
            Grid(frm, "spr資料等名_土地").Cells(0, 1).Text = "登記記録（土地）"
            Click(frm, "cmd登録", "OK")
        End Using
        Using land = OpenReport(Of frm調査報告書_土地)("")
            ' It lands in column 3 of the first row of chapter 5.
            Assert.Equal("登記記録（土地）", Grid(land, "spr報告書05").Cells(0, 3).Text)
            land.Close()
        End Using
    End Sub

    ' ---- qualified persons ----

    <Fact>
    Public Sub QualifiedPersonsAreAddedAndEditedWithTheirPasswords()
        UseNewDatabase()
        ' No person is selected, as on the very first registration.
        G_選択土地家屋調査士 = 0
        Using frm As New frmユーザー情報登録
            frm.Show()
            Ctl(Of TextBox)(frm, "txt登録名").Text = "山田　太郎"
            Ctl(Of TextBox)(frm, "txt所属会").Text = "東京"
            Ctl(Of TextBox)(frm, "txt登録番号").Text = "1234"
            Ctl(Of TextBox)(frm, "txt電話番号").Text = "03-1111-2222"
            Ctl(Of TextBox)(frm, "txtパスワード").Text = "pw1"
            ' Choosing the corporation option saves 法人 as "1" in the settings, checked at the end.
            Ctl(Of RadioButton)(frm, "opt法人").Checked = True
            Click(frm, "cmd登録", "OK")

            Ctl(Of Button)(frm, "cmd資格者追加").PerformClick()
            ' Adding a person keeps the 所属会 typed for the previous one; the phone number is kept
            ' too, which is why the second row ends up with the first person's number.
            Assert.Equal("東京", Ctl(Of TextBox)(frm, "txt所属会").Text)
            Ctl(Of TextBox)(frm, "txt登録名").Text = "鈴木一郎"
            Ctl(Of TextBox)(frm, "txt登録番号").Text = "5678"
            Ctl(Of TextBox)(frm, "txtパスワード").Text = "pw2"
            Click(frm, "cmd登録", "OK")

            Ctl(Of TabControl)(frm, "tab土地家屋調査士").SelectedIndex = 0
            ' Back on the first person's tab, their stored password is shown again.
            Assert.Equal("pw1", Ctl(Of TextBox)(frm, "txtパスワード").Text)
            Ctl(Of TextBox)(frm, "txt電話番号").Text = "03-9999-0000"
            Click(frm, "cmd登録", "OK")
        End Using
        Using dt As DataTable = Fun_GetTableDataMDB("SELECT * FROM 土地家屋調査士台帳 ORDER BY ID")
            ' 資格者氏名 drops the full-width space typed in the registered name, while 出力資格者氏名 keeps
            ' it; only the first person's phone changed.
            Assert.Equal({"1|山田太郎|山田　太郎|03-9999-0000|pw1", "2|鈴木一郎|鈴木一郎|03-1111-2222|pw2"},
                         dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r("ID"), r("資格者氏名"), r("出力資格者氏名"), r("電話番号"), r("パスワード"))).ToArray())
        End Using
        Assert.Equal("1", Fun_設定値取得("法人"))
    End Sub

    <Fact>
    Public Sub RegistrationAsksForEmptyFieldsAndBeforeChangingAPassword()
        LoggedIn()
        Using frm As New frmユーザー情報登録
            frm.Show()
            Ctl(Of Button)(frm, "cmd資格者追加").PerformClick()
            Ctl(Of TextBox)(frm, "txt登録名").Text = "佐藤"
            ' A missing registration number stops the save with one message, and no row with the
            ' next ID, 3, appears.
            Assert.Equal("登録番号を入力してください", Click(frm, "cmd登録", "OK").Single())
            Assert.Equal(0, Count("土地家屋調査士台帳", "ID = 3"))

            Ctl(Of TabControl)(frm, "tab土地家屋調査士").SelectedIndex = 0
            Ctl(Of TextBox)(frm, "txtパスワード").Text = "new"
            ' Changing the logged-in person's password asks first; answering Cancel keeps pw1 in
            ' the database.
            Assert.Equal("登録済みのパスワードが変更されています。更新しますか？", Click(frm, "cmd登録", "Cancel").Single())
            Assert.Equal(1, Count("土地家屋調査士台帳", "ID = 1 AND パスワード = 'pw1'"))

            ' Another person's password is neither shown nor changed.
            Ctl(Of TabControl)(frm, "tab土地家屋調査士").SelectedIndex = 1
            Assert.False(Ctl(Of TextBox)(frm, "txtパスワード").Enabled)
            Assert.Equal("", Ctl(Of TextBox)(frm, "txtパスワード").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAPersonRemovesTheirReportsAndPhotosAfterTheRightPassword()
        LoggedIn()
        AddReport(1, "2600001", "令和08年01月10日", "土地", "A地", "", "")
        AddReport(2, "2600001", "令和08年01月10日", "土地", "B地", "", "")
        Dim messages As New List(Of String)
        Using frm As New frmユーザー情報削除
            ' The delete window is modal, so WithDialog works on it while ShowDialog runs; the
            ' dialog handed over is the same form as frm.
            WithDialog(Of frmユーザー情報削除)(
                       Sub(dlg)
                           ' The list holds one entry though two persons exist; it is person 2,
                           ' since pw1 is refused and pw2 leads to deleting ID 2.
                           Assert.Equal(1, Ctl(Of ComboBox)(frm, "cmb土地家屋調査士").Items.Count)
                           Ctl(Of ComboBox)(frm, "cmb土地家屋調査士").SelectedIndex = 0
                           Ctl(Of TextBox)(frm, "txtパスワード").Text = "pw1"
                           messages.AddRange(Click(frm, "cmd選択", "OK"))
                           Ctl(Of TextBox)(frm, "txtパスワード").Text = "pw2"
                           ' Answering No to the confirmation leaves the window open; Yes then
                           ' deletes.
                           messages.AddRange(Click(frm, "cmd選択", "No"))
                           Assert.True(frm.Visible)
                           messages.AddRange(Click(frm, "cmd選択", "Yes"))
                       End Sub,
                       Sub() frm.ShowDialog())
        End Using
        Assert.Equal("パスワードが間違っています", messages(0))
        Assert.StartsWith("この資格者を削除しますか？", messages(1))
        ' Every row with ID 2 goes, the person's own row and their reports, details and photos,
        ' while ID 1 keeps one row in each table.
        For Each table As String In {"土地家屋調査士台帳", "調査報告書台帳", "調査報告書詳細", "調査報告書画像情報"}
            Assert.Equal(0, Count(table, "ID = 2"))
            Assert.Equal(1, Count(table, "ID = 1"))
        Next
    End Sub

    ' ---- word lists ----

    <Fact>
    Public Sub TheLandCategoryListSavedIsTheOneTheProgramOffers()
        UseNewDatabase()
        Using frm As New frm報告書単語登録
            frm.Show()
            ' Choosing the kind by its text loads its words into the grid; the first two defaults
            ' are 宅地 and 公衆用道路.
            Ctl(Of ComboBox)(frm, "cmb種別").Text = "【土地】地目"
            Dim sh As SheetView = Grid(frm, "spr項目")
            Assert.Equal({"宅地", "公衆用道路"}, {sh.Cells(0, 0).Text, sh.Cells(1, 0).Text})
            sh.Cells(0, 0).Text = "宅地（特）"
            Assert.Equal("登録しました。", Click(frm, "cmd登録", "OK").Single())
        End Using
        ' The saved list puts a tab before each word, so it starts with a tab; the land-category
        ' reader returns the same string as the general reader for that kind.
        Assert.StartsWith(vbTab & "宅地（特）" & vbTab & "公衆用道路" & vbTab, Fun_地目リスト取得())
        Assert.Equal(Fun_項目リスト取得("【土地】地目"), Fun_地目リスト取得())
    End Sub

    <Fact>
    Public Sub WordsMovedAndRemovedAreSavedInTheirNewOrder()
        UseNewDatabase()
        Using frm As New frm報告書単語登録
            frm.Show()
            Ctl(Of ComboBox)(frm, "cmb種別").Text = "本人確認方法"
            Dim sh As SheetView = Grid(frm, "spr項目")
            ' This kind starts with ten rows.
            Assert.Equal(10, sh.RowCount)
            sh.Cells(0, 0).Text = "運転免許証"
            sh.Cells(1, 0).Text = "旅券"
            sh.Cells(3, 0).Text = "保険証"
            ' Row 3 is active when UP is pressed twice; the second click moves the same word
            ' again, so the active row follows it: 保険証 goes from row 3 to row 1, above 旅券.
            sh.SetActiveCell(3, 0)
            Ctl(Of Button)(frm, "cmdUP").PerformClick()
            Ctl(Of Button)(frm, "cmdUP").PerformClick()
            ' Row 0, 運転免許証, is selected and the delete handler is called directly, leaving 保険証 and
            ' then 旅券 at the top.
            sh.AddSelection(0, 0, 1, 1)
            frm.mnu行削除_Click(Nothing, EventArgs.Empty)
            Click(frm, "cmd登録", "OK")
        End Using
        ' Only those two words are saved, so the rows left blank are not written.
        Assert.Equal(vbTab & "保険証" & vbTab & "旅券", Fun_項目リスト取得("本人確認方法"))
    End Sub

    ' ---- backup ----

    <Fact>
    Public Sub TheBackupCopiesTheDatabaseIntoTheChosenFolderUnderTodaysName()
        LoggedIn()
        G_DBバックアップパス = IO.Path.Combine(IO.Path.GetTempPath(), "bk" & Guid.NewGuid().ToString("N"))
        Dim copy As String = IO.Path.Combine(G_DBバックアップパス, Today.ToString("yyyyMMdd") & "Report.mdb")
        Using frm As New frmDB書類保存通知
            frm.Show()
            ' The folder does not exist yet, so the run stops with a message; once the folder is
            ' created, the run succeeds.
            Assert.Equal("バックアップ先のパスが見つかりません。" & vbCrLf & "処理を中止しました。", Click(frm, "cmd実行", "OK").Single())
            IO.Directory.CreateDirectory(G_DBバックアップパス)
            Assert.Equal("バックアップが完了しました", Click(frm, "cmd実行", "OK").Single())
            ' Changing the database and running again replaces the same-day copy, so the final
            ' copy matches the database file byte for byte.
            Fun_ExcuteNonQuery("INSERT INTO 設定 (項目, 内容) VALUES ('後', '1')")
            Click(frm, "cmd実行", "OK")
        End Using
        Assert.Equal(IO.File.ReadAllBytes(G_DBPath), IO.File.ReadAllBytes(copy))
    End Sub

End Class
