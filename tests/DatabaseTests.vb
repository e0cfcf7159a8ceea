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
        Dim schema As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../調査報告書作成ソフト/Data/Report.sql")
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

End Class
