Imports ZendaNex

Public Class ZendaNexTests
    Private Const Sqlite As String = "Mono.Data.Sqlite"

    Private Function NewDb() As DA01_GenericDBAccess
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db")
        Dim db As New DA01_GenericDBAccess("Data Source={0};Version=3", Sqlite, New List(Of String)({path}))
        db.Execute("CREATE TABLE t (a INTEGER PRIMARY KEY)")
        Return db
    End Function

    <Fact>
    Public Sub PlaceholdersInTheConnectionStringAreFilledAndAQueryWithNoRowsGivesNothing()
        Using db As DA01_GenericDBAccess = NewDb()
            Assert.Null(db.GetData("SELECT a FROM t"))
            db.Execute("INSERT INTO t VALUES (1)")
            Assert.Equal(1, db.GetData("SELECT a FROM t").Rows.Count)
        End Using
    End Sub
End Class
