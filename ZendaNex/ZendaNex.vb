' Wraps ADO.NET behind one provider-independent class. It builds a single connection either from a
' registered provider name or from the first IDbConnection type found in an assembly, with the
' connection string optionally filled in by String.Format. Wrappers that take plain SQL strings
' build DA02_GenericQuery objects and pass them to the core GetData, ExecuteScalar, Execute(List)
' and ExecuteOneNonQuery overloads, which all share the one connection in m_Conn and close it
' after each operation. DA11_MdbAccess turns positional value lists into OleDb parameters, and
' DA12_SQLAccess turns Hashtables into SqlClient parameters. DA12_SQLAccess can also detach and
' attach a database file when it is constructed, and detach it again when disposed.
Imports System.Reflection
Imports System.Data.Common

''' <summary>
''' Genericなデータベースアクセス機能クラス
''' </summary>
Public Class DA01_GenericDBAccess
    Implements IDisposable

    ''' <summary>
    ''' Formatted connection string kept apart from m_Conn, so that Open and the Connection property
    ''' can write it back onto the connection before use.
    ''' </summary>
    Private m_ConnectionString As String = Nothing
    ''' <summary>
    ''' Set only by the assembly constructor; GetData searches it for a data adapter type when
    ''' m_Factory is Nothing.
    ''' </summary>
    Private m_Assembly As Assembly = Nothing
    ''' <summary>
    ''' The one connection shared by every query method; each operation opens it and closes it again
    ''' rather than keeping it open.
    ''' </summary>
    Private m_Conn As IDbConnection = Nothing
    ''' <summary>
    ''' Set only by the provider-name constructor; when it is Nothing, GetData takes the assembly
    ''' path instead of the factory.
    ''' </summary>
    Private m_Factory As DbProviderFactory = Nothing
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

#Region "constructor-destructor"

    ''' <summary>
    ''' Leaves every field at Nothing; Open and Close treat a Nothing connection as nothing to do.
    ''' </summary>
    Protected Sub New()
        'NOP
    End Sub

    ''' <summary>
    ''' データプロバイダを指定するconstructor
    ''' </summary>
    ''' <remarks>conStrにはString.Formatの書式を記載する</remarks>
    Public Sub New(ByVal conStr As String, ByVal provider As String, Optional ByVal param As List(Of String) = Nothing)

        ' GetFactory resolves a registered invariant name such as "System.Data.OleDb" and throws
        ' for an unknown name before any field is set.
        m_Factory = DbProviderFactories.GetFactory(provider)
        m_Conn = m_Factory.CreateConnection

        ' Without a list, conStr is used verbatim and braces in it stay literal; with a list each
        ' {n} becomes param(n), e.g. "Data Source={0}" with {"a.mdb"} gives "Data Source=a.mdb".
        ' An index past the list's end throws FormatException.
        If (param Is Nothing) Then
            m_ConnectionString = conStr
        Else
            m_ConnectionString = String.Format(conStr, param.ToArray)
        End If
        m_Conn.ConnectionString = m_ConnectionString

        'NOP
    End Sub

    ''' <summary>
    ''' データプロバイダをアセンブリから取得するconstructor
    ''' </summary>
    ''' <remarks>conStrにはString.Formatの書式を記載する</remarks>
    Public Sub New(ByVal conStr As String, ByVal ass As Assembly, Optional ByVal param As List(Of String) = Nothing)

        Dim types() As Type = ass.GetTypes()

        ' Takes the first type, in GetTypes order, that implements System.Data.IDbConnection;
        ' IsInterface matches each implemented interface's full name against the string criterion,
        ' and a non-empty result array converts to True.
        For Each l_type As Type In types
            Dim myInterfaceFilter As TypeFilter = New TypeFilter(AddressOf IsInterface)
            Dim interFaceName As String = "System.Data.IDbConnection"
            Dim interfaceObjArray() As Type = l_type.FindInterfaces(myInterfaceFilter, interFaceName)
            If interfaceObjArray.Length Then
                m_Conn = DirectCast(Activator.CreateInstance(l_type), IDbConnection)
                Exit For
            End If
        Next

        ' In this path m_Factory stays Nothing, which is what makes GetData look for an adapter
        ' type in the same assembly.
        If (m_Conn Is Nothing) Then
            Throw New ArgumentException("No Connection Class")
        End If

        If (param Is Nothing) Then
            m_ConnectionString = conStr
        Else
            m_ConnectionString = String.Format(conStr, param.ToArray)
        End If

        m_Conn.ConnectionString = m_ConnectionString
        m_Assembly = ass

        'NOP
    End Sub

#End Region

#Region "properties"

    ''' <summary>
    ''' 接続オブジェクト
    ''' </summary>
    Protected ReadOnly Property Connection As IDbConnection
        Get

            ' Restores the stored string if the connection reports an empty one, so commands
            ' created from it always carry connection settings.
            If String.IsNullOrEmpty(m_Conn.ConnectionString) Then
                m_Conn.ConnectionString = m_ConnectionString
            End If

            Return m_Conn
        End Get
    End Property

    ''' <summary>
    ''' Nothing after the assembly constructor, because only the provider constructor creates a
    ''' factory.
    ''' </summary>
    Protected ReadOnly Property Factory As DbProviderFactory
        Get
            Return m_Factory
        End Get
    End Property

#End Region

#Region "privates"

    ''' <summary>
    ''' 接続開始
    ''' </summary>
    Protected Overridable Sub Open()

        ' Writes the connection string again before opening. Execute and ExecuteScalar call this
        ' without checking the state, so they expect the connection to be closed on entry;
        ' ExecuteOneNonQuery checks first.
        If (m_Conn Is Nothing) Then

        Else
            m_Conn.ConnectionString = m_ConnectionString
            m_Conn.Open()
        End If

    End Sub

    ''' <summary>
    ''' 接続切断
    ''' </summary>
    Protected Overridable Sub Close()
        ' Skips an already closed connection, so this can run in every Finally block and in
        ' Dispose whether or not the operation succeeded.
        If Not m_Conn Is Nothing Then
            If (System.Data.ConnectionState.Closed = m_Conn.State) Then
            Else
                m_Conn.Close()
            End If
        End If
    End Sub

#End Region

#Region "select"


    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="sql">取得するデータをSELECTするSQLステートメント</param>
    ''' <param name="params">パラメータのリスト</param>
    ''' <returns>取得したデータテーブルを返す</returns>
    Public Overridable Function GetData(ByVal sql As String, _
    Optional ByVal params As List(Of IDataParameter) = Nothing, _
    Optional ByVal tableName As String = Nothing) As DataTable

        ' Returns Nothing both when nothing is filled and when the table has no rows, so callers
        ' never get an empty table from this overload.
        Dim dt As DataTable = Nothing
        Dim param As New DA02_GenericQuery

        param.SqlString = sql
        param.SqlParam = params
        param.TableName = tableName

        Dim ret As DataTable = GetData(param)

        If Not ret Is Nothing AndAlso ret.Rows.Count Then
            dt = ret
        End If

        Return dt
    End Function

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="param">検索パラメータクエリ</param>
    ''' <returns>検索結果データテーブル</returns>
    Public Overridable Function GetData(ByVal param As DA02_GenericQuery) As DataTable

        ' Command and adapter are built fresh on each call. The connection is never opened here,
        ' because DbDataAdapter.Fill opens a closed connection itself and closes it again
        ' afterwards.
        Dim ret As DataTable = Nothing
        Dim com As IDbCommand
        Dim dataSet As DataSet
        Dim adapter As DbDataAdapter

        com = Connection.CreateCommand
        dataSet = New DataSet
        adapter = Nothing

        com.CommandText = param.SqlString
        ' Text is left as the command's own default; only other types, such as StoredProcedure,
        ' are assigned.
        If (param.ComType <> CommandType.Text) Then
            com.CommandType = param.ComType
        End If

        If Not param.SqlParam Is Nothing Then
            SetParamsToCmd(com, param.SqlParam)
        End If

        'データプロバイダから取得する場合
        If (m_Factory Is Nothing) Then
            ' Assembly path: picks the first type whose base type is named DbDataAdapter and
            ' constructs it with the command, which needs a constructor that takes the provider's
            ' command, as OleDbDataAdapter(OleDbCommand) has.
            For Each item As Type In m_Assembly.GetTypes
                If (Not item.BaseType Is Nothing) AndAlso
                        (item.BaseType.Name Is GetType(DbDataAdapter).Name) Then

                    adapter = DirectCast(Activator.CreateInstance(item, com), DbDataAdapter)
                    Exit For
                End If
            Next

        Else
            ' Factory path: the adapter comes from the same factory as the connection, and the
            ' command becomes its SelectCommand.
            adapter = m_Factory.CreateDataAdapter
            adapter.SelectCommand = com
        End If

        If Not String.IsNullOrEmpty(param.TableName) Then
            ' Fill names its first result table "Table"; this mapping renames it, so a TableName
            ' of "Users" yields a table named "Users".
            adapter.TableMappings.Add("Table", param.TableName)
        End If

        adapter.Fill(dataSet)

        ' Only the first result set is returned. Copy detaches the table from the local DataSet,
        ' because a DataTable can belong to only one DataSet and the list overload adds results to
        ' another one.
        If dataSet.Tables.Count AndAlso dataSet.Tables(0).Rows.Count Then
            ret = dataSet.Tables(0).Copy()
        End If

        Return ret

    End Function

    ''' <summary>
    ''' データを複数取得する
    ''' </summary>
    ''' <param name="params">DA02_GenericQuery データクエリリスト</param>
    ''' <returns>DataSet データセット</returns>
    Public Overridable Function GetData(ByVal params As List(Of DA02_GenericQuery)) As DataSet

        ' Runs the queries one after another with no transaction. Results that are Nothing or have
        ' no rows are skipped without a placeholder, so table positions need not match list
        ' positions, and the result stays Nothing if every query is empty.
        Dim ret As DataSet = Nothing
        Dim i As Integer
        Dim tbl As DataTable
        Dim ex As Exception

        Try
            For i = 0 To params.Count - 1

                tbl = GetData(params(i))

                If (tbl Is Nothing) Then Continue For
                If (ret Is Nothing) Then ret = New DataSet

                ' Unnamed results get "Table" plus the list index, e.g. the third query gives
                ' "Table2". Two results with the same name make Tables.Add throw, and the Catch
                ' below wraps that error.
                If String.IsNullOrEmpty(params(i).TableName) Then
                    tbl.TableName = "Table" + i.ToString
                End If

                ret.Tables.Add(tbl.Copy())

            Next

        Catch ex
            ' i + 1 reports the failing query's one-based position, e.g. a failure at index 0
            ' gives "1件目エラー"; the original error is kept as InnerException.
            Throw New Exception(String.Concat("DA01_GenericDBAccess:GetData ", (i + 1).ToString, "件目エラー"), ex)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' スカラー値を取得する
    ''' </summary>
    ''' <param name="sql">SQLステートメント</param>
    ''' <param name="params">パラメータのリスト</param>
    ''' <returns>Object スカラー値</returns>
    Public Overridable Function ExecuteScalar(ByVal sql As String, Optional ByVal params As List(Of IDataParameter) = Nothing) As Object

        Dim ret As Object = Nothing
        Dim param As New DA02_GenericQuery

        param.SqlString = sql
        param.SqlParam = params

        ret = ExecuteScalar(param)

        Return ret

    End Function

    ''' <summary>
    ''' スカラー値を取得する
    ''' </summary>
    ''' <param name="param">スカラー値取得クエリ</param>
    ''' <returns>Object スカラー値</returns>
    Public Overridable Function ExecuteScalar(ByVal param As DA02_GenericQuery) As Object

        Dim com As IDbCommand
        Dim ret As Object = Nothing

        ' Builds the command the same way as GetData, but adds the parameters inline instead of
        ' through SetParamsToCmd.
        com = Connection.CreateCommand

        com.CommandText = param.SqlString
        If (param.ComType <> CommandType.Text) Then
            com.CommandType = param.ComType
        End If
        If Not param.SqlParam Is Nothing Then
            For Each item As IDataParameter In param.SqlParam
                com.Parameters.Add(item)
            Next
        End If

        ' Close runs even when the command fails. The result is the first column of the first row,
        ' Nothing when there are no rows, or DBNull when that value is null.
        Try
            Open()
            ret = com.ExecuteScalar

        Finally
            Close()
        End Try

        Return ret

    End Function

#End Region

#Region "update"

    ''' <summary>
    ''' SQL文を実行する
    ''' </summary>
    ''' <param name="sqlList">SQL文リスト</param>
    ''' <returns>実行した行数</returns>
    Public Overridable Function Execute(ByVal sqlList As List(Of String)) As Integer

        ' Each string becomes a Text query without parameters, and all of them run in one
        ' transaction. An empty list still opens the connection and commits, returning 0.
        Dim params As New List(Of DA02_GenericQuery)
        Dim param As DA02_GenericQuery

        For Each sql As String In sqlList
            param = New DA02_GenericQuery
            param.SqlString = sql
            params.Add(param)
        Next

        Return Execute(params)

    End Function

    ''' <summary>
    ''' SQL文を実行する
    ''' </summary>
    ''' <param name="sql">SQL文</param>
    ''' <param name="params">パラメータのリスト</param>
    ''' <returns>実行した行数</returns>
    Public Overridable Function Execute(ByVal sql As String, Optional ByVal params As List(Of IDataParameter) = Nothing) As Integer

        ' Even a single statement goes through the transactional list overload.
        Dim parameters As New List(Of DA02_GenericQuery)
        Dim param As New DA02_GenericQuery

        param.SqlString = sql
        If (Not params Is Nothing) Then
            param.SqlParam = params
        End If

        parameters.Add(param)

        Return Execute(parameters)

    End Function

    ''' <summary>
    ''' SQL文を実行する
    ''' </summary>
    ''' <param name="param">SQL文クエリ</param>
    ''' <returns>実行した行数</returns>
    Public Overridable Function Execute(ByVal param As DA02_GenericQuery) As Integer

        Dim parameters As New List(Of DA02_GenericQuery)

        parameters.Add(param)

        Return Execute(parameters)

    End Function

    ''' <summary>
    ''' SQL文を実行する
    ''' </summary>
    ''' <param name="paramsList">SQL文クエリリスト</param>
    ''' <returns>実行した行数</returns>
    Public Overridable Function Execute(ByVal paramsList As List(Of DA02_GenericQuery)) As Integer

        Dim retAll As Integer = 0
        Dim i As Integer
        Dim tran As IDbTransaction = Nothing
        Dim com As IDbCommand
        Dim ex As Exception

        Try
            Open()

            ' The transaction is begun on m_Conn itself, and each command is bound to it below;
            ' providers such as SqlClient reject commands that are not bound to a pending
            ' transaction.
            tran = m_Conn.BeginTransaction

            For i = 0 To paramsList.Count - 1
                com = Connection.CreateCommand

                com.CommandText = paramsList(i).SqlString
                If (paramsList(i).ComType <> CommandType.Text) Then
                    com.CommandType = paramsList(i).ComType
                End If
                If Not paramsList(i).SqlParam Is Nothing Then
                    SetParamsToCmd(com, paramsList(i).SqlParam)
                End If

                com.Transaction = tran
                ' Adds up the affected rows, e.g. updates touching 3 and 2 rows return 5.
                ' Statements that report no row count give -1 and lower the total.
                retAll += com.ExecuteNonQuery()
            Next
            tran.Commit()

        Catch ex
            ' tran is Nothing if Open or BeginTransaction failed, and then there is nothing to
            ' roll back; otherwise every earlier statement in the batch is undone. i is still 0 in
            ' that case, so the message names the first query.
            If Not (tran Is Nothing) Then
                tran.Rollback()
            End If
            Throw New Exception(String.Concat("DA01_GenericDBAccess:Execute ", (i + 1).ToString, "件目エラー"), ex)

        Finally
            Close()
        End Try

        Return retAll

    End Function

    ''' <summary>
    ''' SQL文を実行する
    ''' </summary>
    ''' <param name="param">SQL文クエリ</param>
    ''' <returns>実行した行数</returns>
    Public Overridable Function ExecuteOneNonQuery(ByVal param As DA02_GenericQuery) As Integer

        ' Runs a single statement without a transaction, which AttachDb needs because CREATE
        ' DATABASE cannot run inside a user transaction. It opens only a connection that is not
        ' already open and always closes it.
        Dim com As IDbCommand

        com = Connection.CreateCommand

        com.CommandText = param.SqlString
        If (param.ComType <> CommandType.Text) Then
            com.CommandType = param.ComType
        End If
        If Not param.SqlParam Is Nothing Then
            SetParamsToCmd(com, param.SqlParam)
        End If

        Try
            If (System.Data.ConnectionState.Open <> Connection.State) Then
                Open()
            End If
            Return com.ExecuteNonQuery()
        Catch ex As Exception
            ' Rethrows the original exception unchanged, unlike Execute, which wraps its error
            ' with the query position.
            Throw
        Finally
            Close()
        End Try

    End Function

    ''' <summary>
    ''' SQL文を実行する
    ''' </summary>
    ''' <param name="sql">SQL文</param>
    ''' <param name="params">パラメータのリスト</param>
    ''' <returns>実行した行数</returns>
    Public Overridable Function ExecuteOneNonQuery(ByVal sql As String, Optional ByVal params As List(Of IDataParameter) = Nothing) As Integer

        Dim param As New DA02_GenericQuery

        param.SqlString = sql
        If (Not params Is Nothing) Then
            param.SqlParam = params
        End If

        Return ExecuteOneNonQuery(param)

    End Function

#End Region

#Region "internal functions"

    ''' <summary>
    ''' パラメータをコマンドにセットする
    ''' </summary>
    ''' <param name="cmd">コマンド</param>
    ''' <param name="params">パラメータの配列</param>
    Private Sub SetParamsToCmd(ByRef cmd As IDbCommand, ByVal params As List(Of IDataParameter))

        ' Adds parameters in list order; OleDb binds by position, so the order produced by
        ' DA11_MdbAccess.GetParamater must match the placeholders in the SQL.
        If params IsNot Nothing Then

            For Each param As IDataParameter In params

                cmd.Parameters.Add(param)

            Next
        End If

    End Sub

#End Region

#Region "IDisposable Support"
    ''' <summary>
    ''' The flag makes a second Dispose call skip the close and dispose steps. With no finalizer in
    ''' this class, the disposing = False branch is only reached if a subclass calls it that way.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' 他の状態を解放します (マネージ オブジェクト)。
                Close()
                m_Conn.Dispose()
            End If

            ' 共有のアンマネージ リソースを解放します
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' TypeFilter callback for FindInterfaces: it matches when the interface's full name, e.g.
    ''' "System.Data.IDbConnection", equals the criterion's string form.
    ''' </summary>
    Public Shared Function IsInterface(ByVal typeObj As System.Type, ByVal criteriaObj As Object) As Boolean

        Return typeObj.ToString() = criteriaObj.ToString()

    End Function

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

''' <summary>
''' Genericクエリ
''' </summary>
Public Class DA02_GenericQuery
    ''' <summary>
    ''' SqlParam set to Nothing means no parameters. TableName only affects GetData, where it
    ''' renames the first result table. ComType defaults to Text, and a command's type is changed
    ''' only when ComType differs from Text.
    ''' </summary>
    Public SqlString As String
    Public SqlParam As List(Of IDataParameter)
    Public TableName As String
    Public ComType As CommandType = CommandType.Text
End Class

''' <summary>
''' Mdbデータベースアクセス機能クラス
''' </summary>
Public Class DA11_MdbAccess
    Inherits DA01_GenericDBAccess

    ''' <summary>
    ''' Invariant name of the OleDb factory, passed to the base provider constructor.
    ''' </summary>
    Private Const CONN_PROVIDER As String = "System.Data.OleDb"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="conStr">接続文字列</param>
    ''' <param name="param">接続文字列用パラメータ</param>
    Public Sub New(ByVal conStr As String, Optional ByVal param As List(Of String) = Nothing)
        MyBase.New(conStr, CONN_PROVIDER, param)

    End Sub

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="sql">取得するデータをSELECTするSQLステートメント</param>
    ''' <param name="params">パラメータのリスト</param>
    ''' <returns>取得したデータテーブルを返す</returns>
    Public Overloads Function GetData(ByVal sql As String, _
    Optional ByVal params As List(Of Object) = Nothing) As DataTable

        Dim ret As DataTable = Nothing
        Dim list As List(Of IDataParameter)

        'パラメータを変換する
        list = GetParamater(params)

        '基底クラス実行
        ret = MyBase.GetData(sql, list)

        Return ret

    End Function

    ''' <summary>
    ''' SQL文を実行する
    ''' </summary>
    ''' <param name="SQL">SQL文</param>
    ''' <param name="params">パラメータ配列</param>
    ''' <returns>実行した行数</returns>
    Public Overloads Function Execute(ByVal SQL As String, Optional ByVal params As List(Of Object) = Nothing) As Integer

        Return MyBase.Execute(SQL, GetParamater(params))

    End Function

    Public Shared Function GetParamater(ByVal params As List(Of Object)) As List(Of IDataParameter)

        Dim ret As List(Of IDataParameter) = Nothing

        If Not params Is Nothing Then

            For i As Integer = 0 To params.Count - 1

                Dim param = params(i)
                If ret Is Nothing Then ret = New List(Of IDataParameter)
                Dim oleParam As New System.Data.OleDb.OleDbParameter("@" + i.ToString, param)

                ret.Add(oleParam)

            Next
        End If

        Return ret
    End Function
End Class

''' <summary>
''' SqlClient access that converts Hashtable parameters to SqlParameters. When given a file path, it
''' attaches that database file while being constructed and detaches it again in Dispose.
''' </summary>
Public Class DA12_SQLAccess
    Inherits DA01_GenericDBAccess

    Protected Const SQLSVR_CMD_LOCAL = "SqlLocalDb"
    Protected Const SQLSVR_SQLCMD = "SqlCmd"
    Protected Const SQLSVR_SQLCMD_PATH = "C:\Program Files\Microsoft SQL Server\110\Tools\Binn\"
    ''' <summary>
    ''' Attach template: {0} is the bracketed database name, {1} the data file path, and {2} an
    ''' optional log file clause in the form of SQLSVR_SQLCMD_CMD_ATTACH_LDF; every caller here
    ''' passes String.Empty for {2}.
    ''' </summary>
    Protected Const SQLSVR_SQLCMD_CMD_ATTACH As String = "USE [master] ; CREATE DATABASE [{0}] ON ( FILENAME = N'{1}' ) {2} FOR ATTACH ;"
    Protected Const SQLSVR_SQLCMD_CMD_ATTACH_LDF As String = ", ( FILENAME = N'{0}' ) "
    ''' <summary>
    ''' The server's "already exists" message in Japanese and in English; AttachDb compares error
    ''' text with both to treat an existing attachment as success.
    ''' </summary>
    Protected Const SQLSVR_ERR_ATTACH_EXIST_JP = "データベース '{0}' は既に存在します。別のデータベース名を選択してください。"
    Protected Const SQLSVR_ERR_ATTACH_EXIST_ENG = "Database '{0}' already exists. Choose a different database name."
    Protected Const SQLSVR_FUNC_GETDATE = "GetDate()"
    Protected Const CONN_PROVIDER = "System.Data.SqlClient"
    Private Const SP_DETACH = "USE master; EXEC sp_detach_db @dbname;"
    ''' <summary>
    ''' Name the file was attached under; Dispose detaches it under this name.
    ''' </summary>
    Protected m_DbName As String
    ''' <summary>
    ''' Filled by SplitConStrToMember and passed to sqlcmd as its server, login and password
    ''' arguments for detaching.
    ''' </summary>
    Protected m_DataSource As String
    Protected m_UID As String
    Protected m_Pwd As String
    Protected m_InitCat As String
    Private m_constr As String
    ''' <summary>
    ''' A non-empty path turns on the attach during construction and the detach in Dispose.
    ''' </summary>
    Private m_AttachDbPath As String

    Public Sub New(ByVal conStr As String, Optional ByVal param As List(Of String) = Nothing, Optional ByVal attachDbPath As String = Nothing)
        MyBase.New(conStr, CONN_PROVIDER, param)

        m_constr = conStr
        m_AttachDbPath = attachDbPath

        '接続文字列をメンバーに分解
        SplitConStrToMember(conStr)

        'デタッチ&アタッチ
        If Not String.IsNullOrEmpty(m_AttachDbPath) Then

            Dim dbName As String = Nothing
            dbName = GetDbName(m_AttachDbPath)

            ' Detaches any database already attached under that name and waits for it, then
            ' attaches under the file name without its extension, e.g. "C:\data\Sales.mdf" becomes
            ' "Sales". Only the exit of the detach process is awaited; its outcome is not checked.
            DetachDb(m_AttachDbPath, m_DataSource, m_UID, m_Pwd, dbName, True)
            m_DbName = AttachDb(m_AttachDbPath, dbName)

        End If

    End Sub

    Public Sub New(ByVal datasource As String, ByVal uid As String, ByVal pwd As String, Optional ByVal absAttachDbPath As String = Nothing _
                   , Optional ByVal initcat As String = Nothing, Optional ByVal dbname As String = Nothing)
        ' The CType picks the constructor that takes a List(Of String); a bare Nothing could also
        ' match this overload's String parameters. absAttachDbPath is not passed on, so only the
        ' lines below detach and attach it, under the chosen name.
        Me.New(String.Format("Data Source={0};User ID={1};Password={2}", datasource, uid, pwd) _
               & If(String.IsNullOrEmpty(initcat), String.Empty, String.Format(";Initial Catalog={0}", initcat)), CType(Nothing, List(Of String)))

        m_AttachDbPath = absAttachDbPath

        'デタッチ&アタッチ
        If Not String.IsNullOrEmpty(m_AttachDbPath) Then

            Dim attName As String = Nothing

            If (String.IsNullOrEmpty(dbname)) Then
                attName = GetDbName(absAttachDbPath)
            Else
                attName = dbname
            End If

            DetachDb(absAttachDbPath, datasource, uid, pwd, attName, True)
            ' AttachDb applies the same fallback to the file name when dbname is empty, so the
            ' attached name equals attName.
            m_DbName = AttachDb(absAttachDbPath, dbname)

        End If

    End Sub

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="sql">取得するデータをSELECTするSQLステートメント</param>
    ''' <param name="params">パラメータのリスト</param>
    ''' <returns>取得したデータテーブルを返す</returns>
    Public Overloads Function GetData(ByVal sql As String, _
    Optional ByVal params As Hashtable = Nothing) As DataTable

        Dim ret As DataTable = Nothing

        '基底クラス実行
        ret = MyBase.GetData(sql, GetParamater(params))

        Return ret

    End Function

    ''' <summary>
    ''' SQL文を実行する
    ''' </summary>
    ''' <param name="sql">SQL文</param>
    ''' <param name="params">パラメータ配列</param>
    ''' <returns>実行した行数</returns>
    Public Overloads Function Execute(ByVal sql As String, Optional ByVal params As Hashtable = Nothing) As Integer

        Return MyBase.Execute(sql, GetParamater(params))

    End Function

    Public Shared Function GetParamater(ByVal params As Hashtable) As List(Of IDataParameter)

        Dim ret As List(Of IDataParameter) = Nothing

        If Not params Is Nothing Then

            For Each key As String In params.Keys

                If ret Is Nothing Then ret = New List(Of IDataParameter)

                '送られてきたタイプによって設定を変える
                Dim sqlParam As System.Data.SqlClient.SqlParameter

                If (TypeOf params.Item(key) Is Char()) Then

                    sqlParam = New System.Data.SqlClient.SqlParameter("@" + key, SqlDbType.NChar)
                    sqlParam.Value = params.Item(key)

                ElseIf (TypeOf params.Item(key) Is Byte()) Then

                    sqlParam = New System.Data.SqlClient.SqlParameter("@" + key, SqlDbType.Binary)
                    sqlParam.Value = params.Item(key)

                Else
                    sqlParam = New System.Data.SqlClient.SqlParameter("@" + key, params.Item(key))
                End If

                ret.Add(sqlParam)

            Next
        End If

        Return ret
    End Function

#Region "sql server base"

    ''' <summary>
    ''' Attaches through the sqlcmd tool rather than through a connection. The exit code and output
    ''' are not read, so only the chosen name is returned.
    ''' </summary>
    Protected Function AttachDbCmd(ByVal absDbPath As String, ByVal datasource As String, ByVal userid As String, ByVal pwd As String, Optional ByVal dbname As String = Nothing) As String

        Dim attName As String = Nothing

        If (String.IsNullOrEmpty(dbname)) Then
            'フルパスで指定された場合は、拡張子無しのデータベース名とする
            attName = System.IO.Path.GetFileNameWithoutExtension(absDbPath)
        Else
            attName = dbname
        End If

        Using proc As New Process
            Dim p As New ProcessStartInfo

            Dim sqlcmd As String = """" + System.IO.Path.Combine(SQLSVR_SQLCMD_PATH, "SqlCmd.exe") + """"

            p.FileName = sqlcmd
            ' QuoteArg protects each command-line value; inside the query, the name has "]"
            ' doubled and the path has "'" doubled.
            p.Arguments = " -S " + QuoteArg(datasource) _
                        + " -U " + QuoteArg(userid) _
                        + " -P " + QuoteArg(pwd) _
                        + " -Q """ & String.Format(SQLSVR_SQLCMD_CMD_ATTACH, EscapeSqlName(attName), EscapeSqlString(absDbPath), String.Empty) & """"
            ' UseShellExecute must be False for CreateNoWindow to take effect and for the
            ' executable to start directly.
            p.UseShellExecute = False
            p.CreateNoWindow = True

            proc.StartInfo = p
            proc.Start()
            proc.WaitForExit()
            proc.Close()
        End Using

        Return attName

    End Function

    ''' <summary>
    ''' Attaches through a second instance whose connection string has no catalog, so it connects to
    ''' the server's default database. It has no attach path, so creating it attaches nothing and
    ''' disposing it detaches nothing.
    ''' </summary>
    Protected Function AttachDb(ByVal absDbPath As String, Optional ByVal dbname As String = Nothing) As String

        Dim attName As String = Nothing

        If (String.IsNullOrEmpty(dbname)) Then
            'フルパスで指定された場合は、拡張子無しのデータベース名とする
            attName = System.IO.Path.GetFileNameWithoutExtension(absDbPath)
        Else
            attName = dbname
        End If

        '新規アタッチ
        Dim da01 = New DA12_SQLAccess(GetSQLSvrBaseConstr())
        Dim cmd As String = String.Format(SQLSVR_SQLCMD_CMD_ATTACH, EscapeSqlName(attName), EscapeSqlString(absDbPath), String.Empty)

        Try
            da01.ExecuteOneNonQuery(cmd)

        Catch ex As Exception

            ' An "already exists" error for this name counts as success; any other error is
            ' rethrown.
            If ex.Message.Contains(String.Format(SQLSVR_ERR_ATTACH_EXIST_JP, attName)) _
            OrElse ex.Message.Contains(String.Format(SQLSVR_ERR_ATTACH_EXIST_ENG, attName)) Then
                'NOP
            Else
                Throw

            End If
        Finally
            da01.Dispose()
        End Try

        Return attName

    End Function
    ''' <summary>
    ''' Runs sp_detach_db with its skip-checks and keep-fulltext-index arguments set to 'true'. When
    ''' waitFlg is False, the Using only releases the process handle and sqlcmd keeps running on its
    ''' own.
    ''' </summary>
    Protected Sub DetachDb(ByVal absDbPath As String, ByVal datasource As String, ByVal userid As String, ByVal pwd As String, ByVal dbname As String, Optional ByVal waitFlg As Boolean = False)

        Dim p As New ProcessStartInfo

        Dim sqlcmd As String = """" + System.IO.Path.Combine(SQLSVR_SQLCMD_PATH, "SqlCmd.exe") + """"

        p.FileName = sqlcmd
        p.Arguments = " -S " + QuoteArg(datasource) _
                    + " -U " + QuoteArg(userid) _
                    + " -P " + QuoteArg(pwd) _
                    + " -Q ""sp_detach_db '" + EscapeSqlString(dbname) + "', 'true', 'true'"""
        p.UseShellExecute = False
        p.CreateNoWindow = True

        Using pps As Process = Process.Start(p)
            If (waitFlg) Then

                pps.WaitForExit()
                pps.Close()

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Drops Initial Catalog and Database tokens in any letter case, e.g. "Data Source=s;Initial
    ''' Catalog=Sales;User ID=u" gives "Data Source=s;User ID=u".
    ''' </summary>
    Protected Function GetSQLSvrBaseConstr(Optional ByVal path As String = Nothing) As String

        Dim strs = Me.Connection.ConnectionString.Split(";"c)
        Dim list As New List(Of String)
        For Each item In strs
            If item.ToLower.Contains("initial catalog=") _
            OrElse item.ToLower.Contains("database=") Then
                'NOP
            Else
                list.Add(item)
            End If
        Next

        Return String.Join(";", list.ToArray)

    End Function

    Private Function GetDbName(ByVal absDbPath As String) As String

        Return System.IO.Path.GetFileNameWithoutExtension(absDbPath)


    End Function

    ''' <summary>
    ''' Prefix matching is case sensitive, and each Substring skips the keyword plus "=", e.g. "Data
    ''' Source=srv" skips 12 characters and gives "srv". A space around "=" would stay in the value,
    ''' and double quotes are removed.
    ''' </summary>
    Private Sub SplitConStrToMember(connectionString As String)

        Dim tokens = connectionString.Split(";"c)
        For Each token In tokens

            If (token.StartsWith("Data Source")) Then
                m_DataSource = token.Substring(12, token.Length - 12).Replace("""", "")
            ElseIf (token.StartsWith("Server")) Then
                m_DataSource = token.Substring(7, token.Length - 7).Replace("""", "")
            ElseIf (token.StartsWith("User ID")) Then
                m_UID = token.Substring(8, token.Length - 8).Replace("""", "")
            ElseIf (token.StartsWith("UID")) Then
                m_UID = token.Substring(4, token.Length - 4).Replace("""", "")
            ElseIf (token.StartsWith("Password")) Then
                m_Pwd = token.Substring(9, token.Length - 9).Replace("""", "")
            ElseIf (token.StartsWith("PWD")) Then
                m_Pwd = token.Substring(4, token.Length - 4).Replace("""", "")
            ElseIf (token.StartsWith("Initial Catalog")) Then
                m_InitCat = token.Substring(16, token.Length - 16).Replace("""", "")
            ElseIf (token.StartsWith("Database")) Then
                m_InitCat = token.Substring(9, token.Length - 9).Replace("""", "")
            End If

        Next

    End Sub

    ''' <summary>
    ''' Doubles "]" for a bracketed identifier, e.g. "a]b" becomes "a]]b"; Nothing becomes an empty
    ''' string.
    ''' </summary>
    Private Shared Function EscapeSqlName(ByVal value As String) As String
        Return If(value, String.Empty).Replace("]", "]]")
    End Function

    ''' <summary>
    ''' Doubles single quotes for a string literal, e.g. "O'Neil" becomes "O''Neil".
    ''' </summary>
    Private Shared Function EscapeSqlString(ByVal value As String) As String
        Return If(value, String.Empty).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps the value in quotes and turns embedded quotes into \". Trailing backslashes are
    ''' doubled so the closing quote is not escaped, e.g. C:\dir\ becomes "C:\dir\\".
    ''' </summary>
    Private Shared Function QuoteArg(ByVal value As String) As String
        Dim s As String = If(value, String.Empty)
        Dim trail As Integer = s.Length - s.TrimEnd("\"c).Length
        Return """" & s.Replace("""", "\""") & New String("\"c, trail) & """"
    End Function

#End Region

#Region "IDisposable Support"
    ''' <summary>
    ''' The base Dispose closes and disposes the connection first. Clearing its pool then drops
    ''' pooled sessions that could keep the attached database in use before DetachDb waits for
    ''' sqlcmd to exit. This runs on every Dispose call, including repeated ones.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        MyBase.Dispose(disposing)

        System.Data.SqlClient.SqlConnection.ClearPool(DirectCast(Connection, System.Data.SqlClient.SqlConnection))

        If Not String.IsNullOrEmpty(m_AttachDbPath) Then

            '強制切断
            DetachDb(m_AttachDbPath, m_DataSource, m_UID, m_Pwd, m_DbName, True)

        End If

    End Sub
#End Region

End Class
