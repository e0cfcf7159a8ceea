' Stand-in for DAO (Data Access Objects, Jet's COM library): the members the program calls, on the same SQLite file through the Jet provider.
Imports System.Data
Imports System.Data.Common
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace DAO

    Public Enum RecordsetTypeEnum
        dbOpenForwardOnly = 8
    End Enum

    ''' <summary>
    ''' Made when the program's globals load: it starts Jet (its OLE DB provider takes the name
    ''' "System.Data.OleDb") and holds its one workspace.
    ''' </summary>
    Public Class DBEngine

        Public ReadOnly Property Workspaces As New List(Of Workspace) From {New Workspace}

        Public Sub New()
            Jet.JetFactory.Register()
        End Sub

        ''' <summary>
        ''' Writes a compacted copy of SrcName to DstName, which must not exist yet, as Jet does.
        ''' </summary>
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String)
            Using db As New Database(SrcName), cmd As DbCommand = db.Connection.CreateCommand()
                cmd.CommandText = "VACUUM INTO ?"
                Dim prm As DbParameter = cmd.CreateParameter()
                prm.Value = DstName.Replace("\", "/")
                cmd.Parameters.Add(prm)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

    Public Class Workspace

        ''' <summary>
        ''' Options, ReadOnly and Connect (the "; pwd=..." password) are not needed: the SQLite file has none.
        ''' </summary>
        Public Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = Nothing,
                                     Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Connect As Object = Nothing) As Database
            Return New Database(Name)
        End Function

    End Class

    Public Class Database
        Implements IDisposable

        Private ReadOnly m_Conn As New Jet.JetConnection

        Friend ReadOnly Property Connection As Jet.JetConnection
            Get
                Return m_Conn
            End Get
        End Property

        Private Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Friend Sub New(ByVal name As String)
            Dim builder As New DbConnectionStringBuilder
            builder("Data Source") = name
            m_Conn.ConnectionString = builder.ConnectionString
            m_Conn.Open()
        End Sub

        Public ReadOnly Property TableDefs As List(Of TableDef)
            Get
                Return (From row As DataRow In Fill("SELECT name FROM sqlite_master WHERE type = 'table'").Rows
                        Select New TableDef With {.Name = CStr(row(0))}).ToList()
            End Get
        End Property

        ''' <summary>
        ''' A name without a space opens that table, as DAO does; anything else is SQL. Every type can be
        ''' read and edited.
        ''' </summary>
        Public Function OpenRecordset(ByVal Name As String, Optional ByVal [Type] As RecordsetTypeEnum = Nothing) As Recordset
            Dim sql As String = If(Name.Trim.Contains(" "), Name, "SELECT * FROM " & Name)
            Return New Recordset(Me, Regex.Match(sql, "\bFROM\s+([^\s,;()]+)", RegexOptions.IgnoreCase).Groups(1).Value, Fill(sql))
        End Function

        Public Sub Close()
            m_Conn.Dispose()
        End Sub

        Private Function Fill(ByVal sql As String) As DataTable
            Dim dt As New DataTable
            Using cmd As DbCommand = m_Conn.CreateCommand(), adapter As New Jet.JetDataAdapter With {.SelectCommand = cmd}
                cmd.CommandText = sql
                adapter.Fill(dt)
            End Using
            Return dt
        End Function

        Friend Sub Execute(ByVal sql As String, ByVal args As List(Of Object))
            Using cmd As DbCommand = m_Conn.CreateCommand()
                cmd.CommandText = sql
                For Each arg As Object In args
                    Dim param As DbParameter = cmd.CreateParameter()
                    param.Value = arg
                    cmd.Parameters.Add(param)
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

    Public Class TableDef
        Public Property Name As String
    End Class

    ''' <summary>
    ''' The rows read when it was opened. Edit or AddNew, then Field.Value writes, then Update writes the
    ''' row back to its table: an edited row is found by all its values as read.
    ''' </summary>
    Public Class Recordset

        Private ReadOnly m_Db As Database
        Private ReadOnly m_Table As String
        Private ReadOnly m_Rows As DataTable
        Private m_Pos As Integer
        Private m_New As DataRow

        Friend Sub New(ByVal db As Database, ByVal table As String, ByVal rows As DataTable)
            m_Db = db
            m_Table = table
            m_Rows = rows
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return m_Pos >= m_Rows.Rows.Count
            End Get
        End Property

        Public ReadOnly Property Fields(ByVal Name As String) As Field
            Get
                Return New Field(Me, Name)
            End Get
        End Property

        Friend ReadOnly Property Row As DataRow
            Get
                Return If(m_New, m_Rows.Rows(m_Pos))
            End Get
        End Property

        Public Sub MoveNext()
            m_Pos += 1
        End Sub

        Public Sub Edit()
        End Sub

        Public Sub AddNew()
            m_New = m_Rows.NewRow()
        End Sub

        Public Sub Update()
            Dim sets As New List(Of String)
            Dim args As New List(Of Object)
            Dim sql As String
            If m_New IsNot Nothing Then
                For Each col As DataColumn In m_Rows.Columns
                    If Not IsDBNull(m_New(col)) Then sets.Add(col.ColumnName) : args.Add(m_New(col))
                Next
                sql = "INSERT INTO " & m_Table & " (" & String.Join(", ", sets) & ") VALUES (" & String.Join(", ", sets.Select(Function(s) "?")) & ")"
                m_Rows.Rows.Add(m_New)
                m_New = Nothing
            Else
                Dim r As DataRow = m_Rows.Rows(m_Pos)
                Dim where As New List(Of String)
                For Each col As DataColumn In m_Rows.Columns
                    If Not r(col).Equals(r(col, DataRowVersion.Original)) Then sets.Add(col.ColumnName & " = ?") : args.Add(r(col))
                Next
                If sets.Count = 0 Then Return
                For Each col As DataColumn In m_Rows.Columns
                    where.Add(col.ColumnName & " IS ?") : args.Add(r(col, DataRowVersion.Original))
                Next
                sql = "UPDATE " & m_Table & " SET " & String.Join(", ", sets) & " WHERE " & String.Join(" AND ", where)
            End If
            m_Db.Execute(sql, args)
            m_Rows.AcceptChanges()
        End Sub

        Public Sub Close()
        End Sub

    End Class

    Public Class Field

        Private ReadOnly m_Rs As Recordset
        Private ReadOnly m_Name As String

        Friend Sub New(ByVal rs As Recordset, ByVal name As String)
            m_Rs = rs
            m_Name = name
        End Sub

        Public Property Value As Object
            Get
                Return m_Rs.Row(m_Name)
            End Get
            Set(ByVal value As Object)
                m_Rs.Row(m_Name) = If(value, DBNull.Value)
            End Set
        End Property

    End Class

End Namespace
