' Stand-in for the Microsoft Jet 4.0 OLE DB provider (System.Data.OleDb): Jet's work done on an SQLite file by Mono.Data.Sqlite.
Imports System.Collections
Imports System.Data
Imports System.Data.Common
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Jet

    ''' <summary>
    ''' The factory that DbProviderFactories.GetFactory("System.Data.OleDb") gives once Register has run.
    ''' </summary>
    Public NotInheritable Class JetFactory
        Inherits DbProviderFactory

        ''' <summary>
        ''' Only connections, commands, data adapters and parameters are overridden here.
        ''' CreateCommandBuilder and CreateConnectionStringBuilder keep DbProviderFactory's result
        ''' of Nothing, where OleDbFactory returns OleDb objects.
        ''' </summary>
        Public Shared ReadOnly Instance As New JetFactory

        ''' <summary>
        ''' Puts this factory in the place of the framework's "System.Data.OleDb", whose OleDb Mono does not
        ''' implement. A config file cannot do it: the framework's own providers come before any config entry
        ''' of the same invariant name. DAO's DBEngine calls this when it is made, which the program's globals
        ''' do before any database access (mod共通変数.DAODBEngine_definst).
        ''' </summary>
        Friend Shared Sub Register()
            DbProviderFactories.GetFactoryClasses()
            Dim table As DataTable = DirectCast(GetType(DbProviderFactories).GetField("_providerTable", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), DataTable)
            SyncLock table
                Dim row As DataRow = table.Rows.Find("System.Data.OleDb")
                If row IsNot Nothing Then table.Rows.Remove(row)
                table.Rows.Add("Jet on SQLite", "Stand-in for the Jet 4.0 OLE DB provider", "System.Data.OleDb", GetType(JetFactory).AssemblyQualifiedName)
            End SyncLock
        End Sub

        Public Overrides Function CreateConnection() As DbConnection
            Return New JetConnection
        End Function

        Public Overrides Function CreateCommand() As DbCommand
            Return New JetCommand
        End Function

        Public Overrides Function CreateDataAdapter() As DbDataAdapter
            Return New JetDataAdapter
        End Function

        ''' <summary>
        ''' Gives a SqliteParameter, where OleDbFactory gives an OleDbParameter.
        ''' </summary>
        Public Overrides Function CreateParameter() As DbParameter
            Return New SqliteParameter
        End Function

    End Class

    ''' <summary>
    ''' Takes the Jet connection string: only Data Source counts. Provider and the database password are
    ''' ignored, as Jet does for a file that has none. A missing file fails to open, as with Jet.
    ''' </summary>
    Public Class JetConnection
        Inherits DbConnection

        Private m_ConnectionString As String = ""
        Friend ReadOnly Inner As New SqliteConnection

        Public Overrides Property ConnectionString As String
            Get
                Return m_ConnectionString
            End Get
            Set(ByVal value As String)
                m_ConnectionString = If(value, "")
                Dim jet As New DbConnectionStringBuilder With {.ConnectionString = m_ConnectionString}
                Dim sqlite As New DbConnectionStringBuilder
                If jet.ContainsKey("Data Source") Then
                    ' The program writes Windows paths (G_DBPath & "\Data\Report.mdb").
                    sqlite("Data Source") = CStr(jet("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
                    sqlite("FailIfMissing") = "True"
                End If
                Inner.ConnectionString = sqlite.ConnectionString
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Inner.DataSource
            End Get
        End Property

        ''' <summary>
        ''' Reports the SQLite library's version, not the Jet provider's.
        ''' </summary>
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Inner.ChangeDatabase(databaseName)
        End Sub

        Public Overrides Sub Open()
            Inner.Open()
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        ''' <summary>
        ''' The transaction returned is SQLite's own. Its Connection is the inner SqliteConnection,
        ''' not this JetConnection, unlike OleDbTransaction.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return Inner.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New JetCommand With {.Connection = Me}
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>
    ''' Runs its SQL on SQLite, rewritten where Jet SQL differs, with its parameters bound by position
    ''' to the ? placeholders, whatever their names.
    ''' </summary>
    Public Class JetCommand
        Inherits DbCommand

        ' The two Jet forms the program sends that SQLite refuses: DELETE * FROM and LEFT(x, n).
        ' Quoted text is matched first and left as it is.
        Private Shared ReadOnly JetOnly As New Regex("('[^']*')|^(\s*DELETE)\s*\*|\bLEFT\s*\(([^,()']+),", RegexOptions.IgnoreCase)

        Private ReadOnly m_Parameters As New JetParameterCollection

        Public Overrides Property CommandText As String
        ''' <summary>
        ''' Starts at 0 and is never passed to the SQLite command, so no timeout applies.
        ''' OleDbCommand defaults to 30 seconds.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer
        ''' <summary>
        ''' Stored but never read, so every command runs as text. OleDbCommand also acts on
        ''' StoredProcedure and TableDirect.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Protected Overrides Property DbConnection As DbConnection
        Protected Overrides Property DbTransaction As DbTransaction

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Friend Shared Function Translate(ByVal sql As String) As String
            Return JetOnly.Replace(sql, Function(m As Match) If(m.Groups(1).Success, m.Value,
                                                              If(m.Groups(2).Success, m.Groups(2).Value,
                                                                 "substr(" & m.Groups(3).Value & ",1,")))
        End Function

        Private Function Inner() As SqliteCommand
            Dim cmd As SqliteCommand = DirectCast(DbConnection, JetConnection).Inner.CreateCommand()
            cmd.CommandText = Translate(CommandText)
            cmd.Transaction = DirectCast(DbTransaction, SqliteTransaction)
            For Each p As IDataParameter In m_Parameters
                cmd.Parameters.Add(New SqliteParameter With {.Value = p.Value})
            Next
            Return cmd
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return Inner().ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Inner()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = Inner()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' Does nothing, unlike OleDbCommand.Cancel, which tries to stop a running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New SqliteParameter
        End Function

    End Class

    ''' <summary>
    ''' Holds any provider's parameters (OleDbParameter included) in the order they were added.
    ''' </summary>
    Public Class JetParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly m_List As New List(Of DbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return m_List
            End Get
        End Property

        ''' <summary>
        ''' Takes any DbParameter, where OleDbParameterCollection accepts only OleDbParameter
        ''' objects.
        ''' </summary>
        Public Overrides Function Add(ByVal value As Object) As Integer
            m_List.Add(DirectCast(value, DbParameter))
            Return m_List.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            m_List.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            DirectCast(m_List, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return m_List.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return m_List.IndexOf(TryCast(value, DbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return m_List.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            m_List.Insert(index, DirectCast(value, DbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            m_List.Remove(DirectCast(value, DbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            m_List.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            m_List.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return m_List(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return m_List(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            m_List(index) = value
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            m_List(IndexOf(parameterName)) = value
        End Sub

    End Class

    Public Class JetDataAdapter
        Inherits DbDataAdapter
    End Class

End Namespace
