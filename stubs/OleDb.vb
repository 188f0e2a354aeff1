' Stand-in for the Jet / OLE DB provider, which Mono does not implement. It is compiled into
' AIFMD.exe only when building off Windows, and holds just the OleDb types and members that the
' program calls. Each hands its work on to SQLite through Mono.Data.Sqlite: the database file
' named by the connection string is an SQLite file, made from AIFMD.sql beside it when it is
' missing. The code's ? placeholders are bound by position; Jet's "DELETE * FROM" and #MM/dd/yyyy#
' date literals are turned into their SQLite forms.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend Inner As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Dim m As Match = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            Dim path As String = m.Groups(1).Value.Replace("\", "/")
            If Not File.Exists(path) Then
                Dim schema As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(path), "AIFMD.sql")
                Using conn As New SqliteConnection("Data Source=" & path & ";Version=3")
                    conn.Open()
                    Using cmd As New SqliteCommand(File.ReadAllText(schema), conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            End If
            Inner = New SqliteConnection("Data Source=" & path & ";Version=3")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Inner.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbTransaction
        Friend Inner As SqliteTransaction

        Friend Sub New(ByVal transaction As SqliteTransaction)
            Inner = transaction
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend Inner As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            Inner = parameters
        End Sub

        ''' <summary>The name is dropped: SQLite binds the unnamed ? placeholders by position.</summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Dim p As New SqliteParameter()
            p.Value = value
            Inner.Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend Inner As New SqliteCommand()
        Private mConnection As OleDbConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            ' A null transaction throws here when its Inner is read, whereas the real OleDbCommand
            ' constructor accepts Nothing.
            Inner.Transaction = transaction.Inner
        End Sub

        Public Property CommandText() As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                value = Regex.Replace(value, "DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase)
                ' Only #M/d/yyyy# literals with a four-digit year are rewritten, month first, so
                ' #3/31/2024# reaches SQLite as the text '2024-03-31', whereas the real
                ' OleDbCommand hands its command text to the provider unchanged.
                Inner.CommandText = Regex.Replace(value, "#(\d{1,2})/(\d{1,2})/(\d{4})#",
                    Function(d) String.Format("'{0}-{1:00}-{2:00}'", d.Groups(3).Value, CInt(d.Groups(1).Value), CInt(d.Groups(2).Value)))
            End Set
        End Property

        Public Property CommandType() As CommandType
            Get
                Return Inner.CommandType
            End Get
            Set(ByVal value As CommandType)
                Inner.CommandType = value
            End Set
        End Property

        Public Property Connection() As OleDbConnection
            Get
                Return mConnection
            End Get
            Set(ByVal value As OleDbConnection)
                mConnection = value
                ' Setting Nothing throws here because value.Inner is read, while the real
                ' OleDbCommand accepts a null connection.
                Inner.Connection = value.Inner
            End Set
        End Property

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(Inner.Parameters)
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Private Inner As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Inner = New SqliteDataAdapter(selectCommand.Inner)
        End Sub

        Public Property MissingSchemaAction() As MissingSchemaAction
            Get
                Return Inner.MissingSchemaAction
            End Get
            Set(ByVal value As MissingSchemaAction)
                Inner.MissingSchemaAction = value
            End Set
        End Property

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Inner.Fill(dataSet)
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Inner.Fill(dataTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

End Namespace
