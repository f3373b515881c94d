' Stand-in for System.Data.OleDb with the Jet provider, which Mono does not implement and which does
' not exist here: a small replacement for the Jet engine that hands each statement on to SQLite
' through Mono.Data.Sqlite. The connection string's Data Source names a SQLite file (the program
' keeps its .mdb name). The Access SQL the program sends is turned into SQLite's: "DELETE * FROM"
' loses its "*" and #date# literals, which Jet reads month first whatever the machine's locale,
' become quoted ISO dates.
Imports Mono.Data.Sqlite
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String = ""
        Friend Database As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Sub Open()
            Dim settings As New Common.DbConnectionStringBuilder()
            settings.ConnectionString = ConnectionString
            Dim path As String = ""
            If settings.ContainsKey("Data Source") Then path = CStr(settings("Data Source"))
            If Not IO.File.Exists(path) Then
                Throw New OleDbException("Could not find file '" & path & "'.", -2147467259)
            End If
            Database = New SqliteConnection("Data Source=" & path & ";Version=3;")
            Database.Open()
        End Sub

        Public Sub Close()
            If Database IsNot Nothing Then Database.Close()
            Database = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    ' Runs its statement once, on the first FillSchema or Fill, and hands both the same result.
    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly commandText As String
        Private ReadOnly connection As OleDbConnection
        Private result As DataTable

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            commandText = selectCommandText
            connection = selectConnection
        End Sub

        Public Function FillSchema(ByVal dataTable As DataTable, ByVal schemaType As SchemaType) As DataTable
            dataTable.Merge(Run().Clone())
            Return dataTable
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            dataTable.Merge(Run())
            Return result.Rows.Count
        End Function

        Private Function Run() As DataTable
            If result Is Nothing Then
                Dim table As New DataTable()
                Try
                    Using command As New SqliteCommand(JetToSqlite(commandText), connection.Database)
                        Using adapter As New SqliteDataAdapter(command)
                            adapter.Fill(table)
                        End Using
                    End Using
                Catch ex As SqliteException
                    Throw OleDbException.From(ex)
                End Try
                result = table
            End If
            Return result
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            result = Nothing
        End Sub
    End Class

    ' Runs its statement with its parameters, given in order for the ? marks.
    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly commandText As String
        Private ReadOnly connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            commandText = cmdText
            Me.connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using command As New SqliteCommand(JetToSqlite(commandText), connection.Database)
                For Each value As Object In Parameters.Values
                    command.Parameters.Add(New SqliteParameter() With {.Value = value})
                Next
                Try
                    Return command.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw OleDbException.From(ex)
                End Try
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbException
        Inherits Runtime.InteropServices.ExternalException

        Public Sub New(ByVal message As String, ByVal errorCode As Integer)
            MyBase.New(message, errorCode)
        End Sub

        ' Jet's code for a missing table is the one the program looks for.
        Friend Shared Function From(ByVal ex As SqliteException) As OleDbException
            Return New OleDbException(ex.Message, If(ex.Message.Contains("no such table"), -2147217865, -2147467259))
        End Function
    End Class

    Friend Module JetSql

        ' Rewrites the Access forms SQLite lacks, outside quoted strings.
        Function JetToSqlite(ByVal sql As String) As String
            sql = Regex.Replace(sql, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim parts As String() = Regex.Split(sql, "('(?:[^']|'')*')")
            For i As Integer = 0 To parts.Length - 1 Step 2
                parts(i) = Regex.Replace(parts(i), "#([^#]+)#", Function(m) "'" & Date.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'")
            Next
            Return String.Join("", parts)
        End Function
    End Module
End Namespace
