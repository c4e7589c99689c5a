' Stand-in for System.Data.OleDb with the Jet 4.0 provider, which Mono does not implement: only the
' members lorviNor and lorviNorSetup call, written from their callers. Declared in source, it shadows
' the framework's namespace; Mono.Data.Sqlite does the work, so the .eDB files are SQLite databases
' and the SQL the programs pass goes to SQLite unchanged.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Db As SqliteConnection

        ' Only "Data Source=<path>" is taken from the Jet string. SQLite opens the file natively, where
        ' MONO_IOMAP does not reach, so the backslashes the programs join paths with become "/".
        ' FailIfMissing keeps Jet's behaviour: a missing file is an error, not a new empty database.
        Public Sub New(connectionString As String)
            Dim eDPath = ""
            For Each eDPart In connectionString.Split(";"c)
                If eDPart.Trim.StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then eDPath = eDPart.Substring(eDPart.IndexOf("="c) + 1).Trim
            Next
            Db = New SqliteConnection("Data Source=" & eDPath.Replace("\", "/") & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Db.State
            End Get
        End Property

        Public Sub Open()
            Db.Open()
        End Sub

        Public Sub Close()
            Db.Close()
        End Sub

        Public Function GetSchema(collectionName As String, restrictionValues As String()) As DataTable
            Return Db.GetSchema(collectionName, restrictionValues)
        End Function
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Db As New SqliteCommand

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            Db.CommandText = cmdText
            If connection IsNot Nothing Then Db.Connection = connection.Db
        End Sub

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Db.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Db.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Db As New SqliteDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Db.SelectCommand = New OleDbCommand(selectCommandText, selectConnection).Db
        End Sub

        ' As with any DbDataAdapter, Fill and Update open a closed connection and close it again.
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Db.Fill(dataSet, srcTable)
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Return Db.Fill(dataTable)
        End Function

        Public Function Update(dataTable As DataTable) As Integer
            Return Db.Update(dataTable)
        End Function
    End Class

    ' Builds the adapter's INSERT, UPDATE and DELETE commands from its SELECT; the table needs a
    ' primary key for UPDATE and DELETE.
    Public Class OleDbCommandBuilder
        Private ReadOnly Db As SqliteCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            Db = New SqliteCommandBuilder(adapter.Db)
        End Sub

        Public Property QuotePrefix As String
            Get
                Return Db.QuotePrefix
            End Get
            Set(value As String)
                Db.QuotePrefix = value
            End Set
        End Property

        Public Property QuoteSuffix As String
            Get
                Return Db.QuoteSuffix
            End Get
            Set(value As String)
                Db.QuoteSuffix = value
            End Set
        End Property
    End Class

End Namespace
