Imports System.Data.Common
Imports ZendaNex

''' <summary>
''' The database through the Jet stand-in, on an empty database made from the program's Data/Report.sql.
''' </summary>
Public Class DatabaseTests

    ''' <summary>
    ''' Making DAO's engine starts Jet, as the program's globals do: "System.Data.OleDb" is then the stand-in.
    ''' </summary>
    Shared Sub New()
        Dim engine As New DAO.DBEngine
    End Sub

    ''' <summary>
    ''' A new empty database of the program's shape. An empty file is an empty SQLite database, and the
    ''' Jet stand-in opens only files that exist, as Jet does.
    ''' </summary>
    Friend Shared Function NewDatabase() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mdb")
        IO.File.WriteAllBytes(path, New Byte() {})
        Dim schema As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../001_part/src/Data/Report.sql")
        Using dac As New DA11_MdbAccess(JetString(path))
            dac.Execute(IO.File.ReadAllText(schema))
        End Using
        Return path
    End Function

    ''' <summary>
    ''' The program's connection string, with the path written the Windows way as the program does.
    ''' </summary>
    Private Shared Function JetString(ByVal path As String) As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path.Replace("/", "\") & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
    End Function

    <Fact>
    Public Sub AStatementListRunsInOneTransactionAndRollsBackWhole()
        Using dac As New DA11_MdbAccess(JetString(NewDatabase()))
            Assert.Equal(2, dac.Execute(New List(Of String) From {
                "INSERT INTO 設定 (項目, 内容) VALUES ('法人', '1')",
                "UPDATE 設定 SET 内容 = '0' WHERE 項目 = '法人'"}))
            Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() dac.Execute(New List(Of String) From {
                "DELETE FROM 設定",
                "INSERT INTO 設定 (項目, 内容) VALUES ('章省略', '1')",
                "INSERT INTO 設定 (項目, 内容) VALUES ('章省略', '2')"}))
            Assert.Equal("DA01_GenericDBAccess:Execute 3件目エラー", ex.Message)
            Dim dt As DataTable = dac.GetData("SELECT 項目, 内容 FROM 設定")
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("0", dt.Rows(0)("内容"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteStarFromRemovesItsRows()
        Using dac As New DA11_MdbAccess(JetString(NewDatabase()))
            dac.Execute(New List(Of String) From {
                "INSERT INTO 項目 (種別, 表示順, 内容) VALUES ('建物種類', 1, '居宅')",
                "INSERT INTO 項目 (種別, 表示順, 内容) VALUES ('建物種類', 2, '店舗')",
                "INSERT INTO 項目 (種別, 表示順, 内容) VALUES ('屋根種類', 1, '瓦葺')"})
            Assert.Equal(2, dac.Execute("DELETE * FROM 項目 WHERE 種別 = '建物種類'"))
            Assert.Equal("瓦葺", dac.GetData("SELECT 内容 FROM 項目").Rows(0)("内容"))
        End Using
    End Sub

    <Fact>
    Public Sub LeftTakesCharactersAndQuotedTextStaysAsItIs()
        Using dac As New DA11_MdbAccess(JetString(NewDatabase()))
            dac.Execute(New List(Of String) From {
                "INSERT INTO 調査報告書詳細 (ID, 報告書番号, 章, 項目, 行番号, 内容) VALUES (1, '2400001', 2, '一棟_構造', 0, 'LEFT(a,1) と DELETE * FROM')",
                "INSERT INTO 調査報告書詳細 (ID, 報告書番号, 章, 項目, 行番号, 内容) VALUES (1, '2400001', 2, '専有_構造', 0, 'x')"})
            Dim dt As DataTable = dac.GetData("SELECT T2.内容 FROM 調査報告書詳細 AS T2 WHERE T2.ID = 1 AND LEFT(T2.項目,2) = '一棟' ")
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("LEFT(a,1) と DELETE * FROM", dt.Rows(0)("内容"))
        End Using
    End Sub

    <Fact>
    Public Sub ParametersAreBoundByPosition()
        Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("System.Data.OleDb")
        Dim params As New List(Of IDataParameter)
        For Each value As Object In {"報告年月日本日", "1"}
            Dim param As DbParameter = factory.CreateParameter()
            param.ParameterName = "@" & params.Count.ToString
            param.Value = value
            params.Add(param)
        Next
        Using dac As New DA01_GenericDBAccess(JetString(NewDatabase()), "System.Data.OleDb")
            Assert.Equal(1, dac.Execute("INSERT INTO 設定 (項目, 内容) VALUES (?, ?)", params))
            Assert.Equal("1", dac.GetData("SELECT 内容 FROM 設定 WHERE 項目 = '報告年月日本日'").Rows(0)("内容"))
        End Using
    End Sub

    <Fact>
    Public Sub AMissingFileFailsAndIsNotMade()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mdb")
        Using dac As New DA11_MdbAccess(JetString(path))
            Assert.ThrowsAny(Of Exception)(Sub() dac.GetData("SELECT * FROM 設定"))
        End Using
        Assert.False(IO.File.Exists(path))
    End Sub

    <Fact>
    Public Sub DaoSeesTheTablesAndWritesRowsBack()
        Dim path As String = NewDatabase()
        Dim db As DAO.Database = New DAO.DBEngine().Workspaces(0).OpenDatabase(path.Replace("/", "\"), False, False, "; pwd=DB_PASSWORD")
        Dim names As New List(Of String)
        For Each tdf As DAO.TableDef In db.TableDefs
            names.Add(tdf.Name)
        Next
        Assert.Contains("調査報告書詳細", names)
        Assert.Contains("土地家屋調査士台帳", names)
        Assert.Contains("調査報告書台帳", names)

        Dim rs As DAO.Recordset = db.OpenRecordset("土地家屋調査士台帳")
        Assert.True(rs.EOF)
        rs.AddNew()
        rs.Fields("ID").Value = 1
        rs.Fields("資格者氏名").Value = "山田太郎"
        rs.Update()
        rs.Close()
        rs = db.OpenRecordset("SELECT * FROM 土地家屋調査士台帳 WHERE ID = 1", DAO.RecordsetTypeEnum.dbOpenDynaset)
        Assert.False(rs.EOF)
        rs.Edit()
        rs.Fields("資格者氏名").Value = "山田花子"
        rs.Update()
        rs.Close()
        rs = db.OpenRecordset("土地家屋調査士台帳")
        Assert.Equal("山田花子", rs.Fields("資格者氏名").Value)
        rs.MoveNext()
        Assert.True(rs.EOF)
        db.Close()
    End Sub

End Class

''' <summary>
''' The database through the program's own helpers (mod共通関数), on G_DBPath as the program writes it.
''' Needs the reference to 001 and InternalsVisibleTo("Tests") in part.vbproj.
''' </summary>
<Collection("Program")>
Public Class DatabaseProgramTests

    Public Sub New()
        調査報告書作成ソフト.mod共通変数.G_DBPath = DatabaseTests.NewDatabase().Replace("/", "\")
    End Sub

    <Fact>
    Public Sub AQueryWithNoRowsGivesNothingAndAListRollsBackWhole()
        Assert.Null(調査報告書作成ソフト.mod共通関数.Fun_GetTableDataMDB("SELECT * FROM 土地家屋調査士台帳"))
        Assert.ThrowsAny(Of Exception)(Function() 調査報告書作成ソフト.mod共通関数.Fun_ExcuteNonQuery(New List(Of String) From {
            "INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名) VALUES (1, '山田太郎')",
            "INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名) VALUES (1, '山田花子')"}))
        Assert.Null(調査報告書作成ソフト.mod共通関数.Fun_GetTableDataMDB("SELECT * FROM 土地家屋調査士台帳"))
        Assert.Equal(2, 調査報告書作成ソフト.mod共通関数.Fun_ExcuteNonQuery(New List(Of String) From {
            "INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名) VALUES (1, '山田太郎')",
            "INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名) VALUES (2, '山田花子')"}))
        Assert.Equal(2, 調査報告書作成ソフト.mod共通関数.Fun_ExcuteNonQuery("DELETE * FROM 土地家屋調査士台帳"))
    End Sub

    <Fact>
    Public Sub ASettingIsSavedOnceAndReadBack()
        Assert.Equal("", 調査報告書作成ソフト.mod共通関数.Fun_設定値取得("起動時最大化"))
        調査報告書作成ソフト.mod共通関数.Fun_設定値保存("起動時最大化", "1")
        調査報告書作成ソフト.mod共通関数.Fun_設定値保存("起動時最大化", "0")
        Assert.Equal("0", 調査報告書作成ソフト.mod共通関数.Fun_設定値取得("起動時最大化"))
        Assert.Equal(1, 調査報告書作成ソフト.mod共通関数.Fun_GetTableDataMDB("SELECT * FROM 設定").Rows.Count)
    End Sub

End Class
