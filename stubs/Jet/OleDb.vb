' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which Mono does not implement.
' It is compiled into the program where the OS is not Windows and hands the work on to SQLite
' (Mono.Data.Sqlite), doing what Jet does for this program: |DataDirectory| and a backslash in
' Data Source, an error when the database file is missing, "select top N", [names], ? bound by
' position, and an error when a value does not fit its column (bdk.sql makes the table STRICT).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As New SqliteConnection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = ConnectionString
            Dim dataDirectory = If(AppDomain.CurrentDomain.GetData("DataDirectory"), AppDomain.CurrentDomain.BaseDirectory)
            Dim file = builder("Data Source").ToString().Replace("|DataDirectory|", dataDirectory & "\")
            file = IO.Path.GetFullPath(file.Replace("\"c, IO.Path.DirectorySeparatorChar))
            If Not IO.File.Exists(file) Then
                Throw New IO.FileNotFoundException("Could not find file '" & file & "'.", file)
            End If
            Inner.ConnectionString = "Data Source=" & file
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly inner As SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            inner = New SqliteCommand(JetSql.ToSqlite(cmdText), connection.Inner)
        End Sub

        ' SQLite binds each ? to the parameter at its position, whatever the parameter's name.
        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return inner.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return inner.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly selectText As String
        Private ReadOnly connection As OleDbConnection

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            selectText = JetSql.ToSqlite(selectCommandText)
            connection = New OleDbConnection(selectConnectionString)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return FillWith(Function(adapter) adapter.Fill(dataSet, srcTable))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillWith(Function(adapter) adapter.Fill(dataTable))
        End Function

        Private Function FillWith(ByVal fill As Func(Of SqliteDataAdapter, Integer)) As Integer
            connection.Open()
            Try
                Return fill(New SqliteDataAdapter(New SqliteCommand(selectText, connection.Inner)))
            Finally
                connection.Close()
            End Try
        End Function
    End Class

    Friend Module JetSql
        ' Jet's "select top N ..." is SQLite's "select ... limit N".
        Function ToSqlite(ByVal sql As String) As String
            Dim top = Text.RegularExpressions.Regex.Match(sql, "^\s*select\s+top\s+(\d+)\s+(.*)$",
                Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
            If top.Success Then
                Return "select " & top.Groups(2).Value & " limit " & top.Groups(1).Value
            End If
            Return sql
        End Function
    End Module

End Namespace
