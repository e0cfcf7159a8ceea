Imports System.Windows.Forms
Imports 調査報告書作成ソフト

''' <summary>
''' The start: the database check, the first registration and the login.
''' </summary>
<Collection("Program")>
Public Class StartTests

    ''' <summary>
    ''' Reaches modMain's private database check through reflection; the Object it returns is turned
    ''' into the check's True or False verdict.
    ''' </summary>
    Private Function MdbCheck(ByVal path As String) As Boolean
        Return CBool(CallPrivate(GetType(modMain), "Fun_不動産MDBチェック", path))
    End Function

    <Fact>
    Public Sub TheDatabaseCheckTakesOnlyTheProgramsDatabase()
        Dim good As String = DatabaseTests.NewDatabase()
        Assert.True(MdbCheck(good))

        ' A path that does not exist must fail the check with exactly one message box, which
        ' Answering closes with OK.
        Dim messages As List(Of String) = Answering("OK", Sub() Assert.False(MdbCheck(good & ".missing")))
        Assert.Equal("選択したファイルは存在しません。もう一度ご確認の上選択して下さい。", messages.Single())

        ' A temporary file holding plain text exists but cannot be opened as a database, so the
        ' check fails with a connection-failure message; only that phrase must appear in it.
        Dim foreign As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(foreign, "not a database")
        messages = Answering("OK", Sub() Assert.False(MdbCheck(foreign)))
        Assert.Contains("接続に失敗しました", messages.Single())
    End Sub

    <Fact>
    Public Sub TheFirstRegistrationIsAskedForUntilAQualifiedPersonExists()
        Dim path As String = UseNewDatabase()
        ' A freshly made database has no row in 土地家屋調査士台帳, so the check is False; one inserted row
        ' turns it True.
        Assert.False(CBool(CallPrivate(GetType(modMain), "Fun_資格者存在判定", path)))
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, パスワード) VALUES (1, '山田太郎', 'pw')")
        Assert.True(CBool(CallPrivate(GetType(modMain), "Fun_資格者存在判定", path)))
    End Sub

    <Fact>
    Public Sub LoginTakesTheRightPasswordAndRefusesAWrongOne()
        UseNewDatabase()
        Using frm As New frmログイン
            frm.Show()
            Assert.Equal(-1, frm.cmb土地家屋調査士.SelectedIndex)
        End Using
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, パスワード) VALUES (7, '山田太郎', 'pw')")
        ' Reset to 0 so the assertions below show that only the right password sets the selected
        ' person.
        G_選択土地家屋調査士 = 0
        Using frm As New frmログイン
            frm.Show()
            frm.cmb土地家屋調査士.SelectedIndex = 0
            frm.txtパスワード.Text = "wrong"
            Dim messages As List(Of String) = Answering("OK", Sub() Ctl(Of Button)(frm, "cmd選択").PerformClick())
            Assert.Equal("パスワードが間違っています", messages.Single())
            Assert.Equal(0, G_選択土地家屋調査士)

            frm.txtパスワード.Text = "pw"
            Ctl(Of Button)(frm, "cmd選択").PerformClick()
            ' The global takes the row's ID, 7, not the combo index 0.
            Assert.Equal(7, G_選択土地家屋調査士)
            Assert.Equal("山田太郎", G_選択土地家屋調査士名)
        End Using
    End Sub

End Class
