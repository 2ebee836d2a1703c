' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), a Windows DLL that Mono lacks
' (Mono's System.Data.OleDb throws "OleDb is not implemented"). It holds only the System.Data.OleDb
' members that the forms call; declared here, they bind ahead of System.Data's own. The work is
' handed on to SQLite through Mono.Data.Sqlite: the file named by Data Source is an SQLite database,
' made from the script beside it (same name, ending .sql) when it is missing. Jet's SQL is read as
' Jet reads it: ? parameters by position, datepart('m', column).
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private sqlite As Global.Mono.Data.Sqlite.SqliteConnection
        Public Property ConnectionString As String

        Public ReadOnly Property State As ConnectionState
            Get
                If sqlite Is Nothing Then Return ConnectionState.Closed
                Return sqlite.State
            End Get
        End Property

        ''' <summary>Throws when the connection is already open, as OleDb does.</summary>
        Public Sub Open()
            Engine().Open()
        End Sub

        Public Sub Close()
            If sqlite IsNot Nothing Then sqlite.Close()
        End Sub

        ''' <summary>
        ''' The SQLite connection to the Data Source file (written with backslashes, as on
        ''' Windows). The Jet password in the connection string belongs to no file here.
        ''' </summary>
        Friend Function Engine() As Global.Mono.Data.Sqlite.SqliteConnection
            If sqlite Is Nothing Then
                Dim file As String = ""
                For Each part In ConnectionString.Split(";"c)
                    Dim pair = part.Split(New Char() {"="c}, 2)
                    If pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then file = pair(1).Trim().Replace("\", "/")
                Next
                If Not IO.File.Exists(file) Then CreateDatabase(file)
                sqlite = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            End If
            Return sqlite
        End Function

        Private Shared Sub CreateDatabase(file As String)
            Using db As New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
                db.Open()
                Using script As New Global.Mono.Data.Sqlite.SqliteCommand(IO.File.ReadAllText(IO.Path.ChangeExtension(file, ".sql")), db)
                    script.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Engine As Global.Mono.Data.Sqlite.SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Friend Sub New(commandText As String, connection As OleDbConnection)
            Engine = New Global.Mono.Data.Sqlite.SqliteCommand(FromJet(commandText), connection.Engine())
            Parameters = New OleDbParameterCollection(Engine)
        End Sub

        ''' <summary>Jet's datepart('m', ...) in SQLite's words.</summary>
        Friend Shared Function FromJet(sql As String) As String
            Return Text.RegularExpressions.Regex.Replace(sql, "datepart\('m',\s*([^)]*)\)", "CAST(strftime('%m',$1) AS INTEGER)", Text.RegularExpressions.RegexOptions.IgnoreCase)
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly command As Global.Mono.Data.Sqlite.SqliteCommand

        Friend Sub New(command As Global.Mono.Data.Sqlite.SqliteCommand)
            Me.command = command
        End Sub

        ''' <summary>Jet binds ? parameters by position, whatever their name.</summary>
        Public Sub AddWithValue(parameterName As String, value As Object)
            command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Engine As New Global.Mono.Data.Sqlite.SqliteDataAdapter
        Public ReadOnly SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
            Engine.SelectCommand = SelectCommand.Engine
        End Sub

        ''' <summary>Opens a closed connection and closes it again; runs a DELETE too.</summary>
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Engine.Fill(dataSet, srcTable)
        End Function

        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            Return Engine.Update(dataSet, srcTable)
        End Function

        Public Sub Dispose()
            Engine.Dispose()
        End Sub
    End Class

    ''' <summary>Makes the INSERT and UPDATE commands that the adapter's Update runs.</summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly engine As Global.Mono.Data.Sqlite.SqliteCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            engine = New Global.Mono.Data.Sqlite.SqliteCommandBuilder(adapter.Engine)
        End Sub
    End Class

End Namespace
