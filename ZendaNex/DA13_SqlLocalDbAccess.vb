' Adds two shared helpers to a SQL access class whose construction is left entirely to its base
' class. The helpers run the SqlLocalDb command-line tool to start or stop a named LocalDB
' instance, keep no state and need no object.
Imports ZendaNex.DBConstant
Imports ZendaNex.DBSqlAccess

''' <summary>
'''     DA13_SqlLocalDbAccess 是 ACCESS 的子类別，修正 ACCESS 無法直接連線十一版以上 SQL 
'''     及 SQL 速度優化 ( LOCALDB + DB F I L E )
''' </summary>
''' <remarks>
'''     [03/01/2015]
''' </remarks>
Public Class DA13_SqlLocalDbAccess : Inherits ZendaNex.DA12_SQLAccess

#Region " Defines, Enumerations, Structures, Interfaces "
#End Region

#Region " Variables, Constant Declarations, Property Procedures "

    Private m_AbsAttachDbPath As String

#End Region

#Region " Exception Classes "
#End Region

#Region " EventArgs Classes "
#End Region

#Region " Event Procedures And Other Event Handling "
#End Region

#Region " Constructors and Destructors "

    ''' <summary>
    ''' Passes the connection string, parameter list and attach path unchanged to the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal conStr As String,
                    Optional ByVal param As List(Of String) = Nothing,
                    Optional ByVal attachDbPath As String = Nothing)
        MyBase.New(conStr:=conStr, param:=param, attachDbPath:=attachDbPath)
    End Sub

    ''' <summary>
    ''' Sends server, login, attach path and database values unchanged to the matching base
    ''' constructor.
    ''' </summary>
    Public Sub New(
                    ByVal datasource As String,
                    ByVal uid As String,
                    ByVal pwd As String,
                    Optional ByVal absAttachDbPath As String = Nothing,
                    Optional ByVal initcat As String = Nothing,
                    Optional ByVal dbname As String = Nothing
                   )

        MyBase.New(datasource:=datasource, uid:=uid, pwd:=pwd,
                   absAttachDbPath:=absAttachDbPath, initcat:=initcat, dbname:=dbname)

    End Sub

#End Region

#Region " Methods / Functions "

    Public Shared Sub StartLocalDb(ByVal instance As String)
        Dim info As New ProcessStartInfo
        ' Quotes keep a tool folder containing spaces as one file name.
        info.FileName = """" + IO.Path.Combine(SQLSVR_SQLCMD_PATH, "SqlLocalDb.exe") + """"
        info.Arguments = " start " + instance
        info.UseShellExecute = False
        info.CreateNoWindow = True
        Using proc As Process = Process.Start(info)
            ' Waits for the tool to exit, so the start command has completed before the caller
            ' continues.
            proc.WaitForExit()
            proc.Close()
        End Using
    End Sub

    Public Shared Sub StopLocalDb(ByVal instance As String)
        Dim info As New ProcessStartInfo
        info.FileName = """" + IO.Path.Combine(SQLSVR_SQLCMD_PATH, "SqlLocalDb.exe") + """"
        info.Arguments = " stop " + instance
        info.UseShellExecute = False
        info.CreateNoWindow = True
        ' Does not wait: disposing releases only the process handle, so the stop may still be
        ' running on return.
        Using proc As Process = Process.Start(info)
        End Using
    End Sub

#End Region

End Class
