' Stand-in for System.Data.OleDb: Mono's OleDb is not implemented and there is no Access engine,
' so these classes hand every call on to System.Data.SQLite over the same file. Only the members
' the program calls are here. As in OLE DB, parameters bind by position: "?" and "@name"
' placeholders alike take the parameters in the order they were added.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
    End Enum

    Public Class OleDbConnection
        Friend Inner As SQLiteConnection

        ''' <summary>Takes "Data Source=path" from an OLE DB connection string.</summary>
        Public Sub New(ByVal connectionString As String)
            ' Only Data Source is kept; Provider and every other keyword are dropped, unlike
            ' OleDb, which hands them to the named provider.
            Dim m = Regex.Match(connectionString, "Data Source=([^;]+)", RegexOptions.IgnoreCase)
            Inner = New SQLiteConnection("Data Source=" & m.Groups(1).Value.Trim())
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        ''' <summary>
        ''' The isolation level is ignored here, unlike OleDb, which asks the provider for it.
        ''' </summary>
        Public Function BeginTransaction(ByVal level As IsolationLevel) As OleDbTransaction
            Return New OleDbTransaction(Inner.BeginTransaction())
        End Function
    End Class

    Public Class OleDbTransaction
        Friend Inner As SQLiteTransaction

        Friend Sub New(ByVal t As SQLiteTransaction)
            Inner = t
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class OleDbParameter
        Public ParameterName As String
        Public Value As Object
    End Class

    Public Class OleDbParameterCollection
        Friend Items As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = name, .Value = value}
            Items.Add(p)
            Return p
        End Function

        Public Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            ' The type is ignored here, unlike OleDb, where the parameter keeps it; this one binds
            ' DBNull unless a Value is set later.
            Return AddWithValue(name, Nothing)
        End Function
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public Transaction As OleDbTransaction
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal con As OleDbConnection, Optional ByVal trans As OleDbTransaction = Nothing)
            CommandText = sql
            Connection = con
            Transaction = trans
        End Sub

        ''' <summary>Builds the SQLite command: named placeholders outside quotes become "?".</summary>
        Friend Function ToSQLite() As SQLiteCommand
            Dim sql = Regex.Replace(CommandText, "('[^']*')|@\w+", Function(m) If(m.Groups(1).Success, m.Value, "?"))
            Dim c As New SQLiteCommand(sql, Connection.Inner)
            If Transaction IsNot Nothing Then c.Transaction = Transaction.Inner
            For Each p In Parameters.Items
                c.Parameters.Add(New SQLiteParameter With {.Value = If(p.Value Is Nothing, DBNull.Value, p.Value)})
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return ToSQLite().ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return ToSQLite().ExecuteScalar()
        End Function

        ''' <summary>A statement that returns no rows is run to its end and its reader closed, as OLE DB does.</summary>
        Public Function ExecuteReader() As OleDbDataReader
            Dim r = ToSQLite().ExecuteReader()
            If r.FieldCount = 0 Then r.Close()
            Return New OleDbDataReader(r)
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Inner As SQLiteDataReader

        Friend Sub New(ByVal r As SQLiteDataReader)
            Inner = r
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return Inner(i)
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public SelectCommand As OleDbCommand

        Public Sub New(ByVal sql As String, ByVal con As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, con)
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            Return New SQLiteDataAdapter(SelectCommand.ToSQLite()).Fill(ds)
        End Function

        Public Function Fill(ByVal dt As DataTable) As Integer
            Return New SQLiteDataAdapter(SelectCommand.ToSQLite()).Fill(dt)
        End Function
    End Class
End Namespace
