Imports System.Data.OleDb
Imports Artinsoft.VB6.DB.ADO

Module DataAccess

    ''' <summary>
    ''' Each method below builds its connection string from the current value of this path, so it
    ''' must be set before any of them runs.
    ''' </summary>
    Public dbPath As String = ""
    ''' <summary>
    ''' The initializer reads dbPath when the module is first used, while it is still empty, so
    ''' OpenConn replaces this connection string before opening.
    ''' </summary>
    Public cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + dbPath + "")

    ''' <summary>
    ''' Opens the shared cn and does not rethrow on failure; it only shows a message, so callers
    ''' must check cn.State. A second call while cn is already open also fails, because Open on an
    ''' open connection throws.
    ''' </summary>
    Public Sub OpenConn()
        Try
            cn.ConnectionString = ConnectionString(dbPath)
            cn.Open()
        Catch ex As Exception
            MsgBox("Could not Establish a Connection with the Database")
        End Try
    End Sub

    Private Function ConnectionString(ByVal db_path As String) As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & db_path
    End Function

    Public Function ExecuteSQL(ByVal command As String) As DataTable
        ' Each call opens its own connection, separate from the shared cn, so queries do not
        ' depend on OpenConn having run.
        Dim connection As New OleDbConnection()
        connection.ConnectionString = ConnectionString(dbPath)
        Dim data_adapter As New OleDbDataAdapter(command, connection)
        Dim data_table As New DataTable

        Try
            connection.Open()
            ' The schema is loaded before the rows, so the table gets the source's column types
            ' and keys before Fill adds data.
            data_adapter.FillSchema(data_table, SchemaType.Source)
            data_adapter.Fill(data_table)
            data_adapter.Dispose()
        Catch db_ex As OleDbException When db_ex.ErrorCode = -2147217865
            MsgBox("Cannot find source table in database to execute command.")
            Throw
        Catch ex As Exception
            ' The size error is recognised only by this text inside the provider's message.
            If InStr(ex.Message, "(2 GB)") > 0 Then
                MsgBox("Table exceeds maximum Access size (2GB) or not enough temporary space on disk.")
                Throw
            Else
                MsgBox("Error executing command " & command)
                Throw ex
            End If
        Finally
            ' Runs on success and after each rethrow, so the connection is closed on every path.
            connection.Close()
        End Try
        Return data_table
    End Function
    ''' <summary>
    ''' The statement runs through the same adapter path as ExecuteSQL. For an INSERT or UPDATE,
    ''' Fill executes it and the table stays empty and is thrown away. Unlike ExecuteSQL, other
    ''' errors are rethrown without a message.
    ''' </summary>
    Public Sub ExecuteNonResultQuery(ByVal command As String)
        Dim connection As New OleDbConnection
        connection.ConnectionString = ConnectionString(dbPath)
        Dim data_adapter As New OleDbDataAdapter(command, connection)
        Dim data_table As New DataTable
        Try
            connection.Open()
            data_adapter.FillSchema(data_table, SchemaType.Source)
            data_adapter.Fill(data_table)
            data_adapter.Dispose()
        Catch db_ex As OleDbException When db_ex.ErrorCode = -2147217865
            MsgBox("Cannot find source table in database to execute command.")
            Throw
        Catch ex As Exception
            If InStr(ex.Message, "(2 GB)") > 0 Then
                MsgBox("Table exceeds maximum Access size (2GB) or not enough temporary space on disk.")
                Throw
            Else
                Throw ex
            End If
        Finally
            connection.Close()
        End Try
    End Sub

    '// Runs a statement whose values are given as parameters, in the order of its ? marks
    Public Sub ExecuteCommand(ByVal command As String, ByVal ParamArray values As Object())
        ' Errors are not caught here and go to the caller; Using closes the connection either way.
        Using connection As New OleDbConnection(ConnectionString(dbPath))
            connection.Open()
            Using sqlCommand As New OleDbCommand(command, connection)
                For Each value As Object In values
                    ' OleDb binds parameters by position, so the name "?" is ignored. An empty
                    ' values array adds none.
                    sqlCommand.Parameters.AddWithValue("?", value)
                Next
                sqlCommand.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Validation(ByRef username As String, ByRef password As String) As Boolean
        Dim match As Boolean = False
        Dim sqlStr As String
        Dim data_table As DataTable
        Dim rowuserPassword As String = ""
        Dim rowuserCode As String = ""

        ' Doubling each quote keeps a name such as O'Neil inside the string literal.
        sqlStr = "SELECT usercode, userpassword FROM globalsec WHERE username = '" & Replace(username, "'", "''") & "'"
        data_table = ExecuteSQL(sqlStr)

        ' If several rows match, the last row's values win, and setCaptureID runs once per row.
        For Each row As DataRow In data_table.Rows
            rowuserPassword = row("userpassword")
            rowuserCode = row("usercode")
            modCentralRoutines.setCaptureID(rowuserCode)
        Next

        ' The stored password is decoded with the user's code as key, then compared exactly with
        ' what was typed.
        If rowuserPassword <> "" Or rowuserCode <> "" Then
            Encode_Decode_Password(rowuserPassword, rowuserCode)
        End If
        If data_table.Rows.Count = 0 Or rowuserPassword <> password Then ' Unknown user or incorrect password entered
            match = False
            rowuserCode = 0
            ' Because both are ByRef, a failed login also clears the caller's username and
            ' password.
            username = ""
            password = ""
        Else
            match = True ' Password Correct
            g_usercode = rowuserCode
        End If
        Return match
    End Function

    Public Function verifyUser(ByRef username As String) As Boolean
        Dim result As Boolean = False
        Dim sqlStr As String
        Dim data_table As DataTable

        ' The result is True when at least one row has this name; username is not changed.
        sqlStr = "SELECT username FROM globalsec WHERE username = '" & Replace(username, "'", "''") & "'"
        data_table = ExecuteSQL(sqlStr)
        If data_table.Rows.Count > 0 Then
            result = True
        End If
        Return result
    End Function

    'subroutine for encoding and decoding Access passwords
    Public Sub Encode_Decode_Password(ByRef password As String, ByVal UserCode As Long)
        Dim alphabetIndex As Integer
        Dim cyphervalue As Integer

        ' Both encoding and decoding run through this same loop.
        For index As Integer = 1 To Len(password)

            cyphervalue = Asc(Mid(password, index, 1))
            ' Maps each character to 0–63: '0'–'9' to 0–9, '?', '@' and 'A'–'Z' to 10–37, 'a'–'z'
            ' to 38–63. Any other character is left as it is and does not advance the key.
            Select Case cyphervalue
                Case 48 To 57
                    alphabetIndex = cyphervalue - 48
                Case 63 To 90
                    alphabetIndex = cyphervalue - 53
                Case 97 To 122
                    alphabetIndex = cyphervalue - 59
                Case Else
                    alphabetIndex = -1
            End Select
            If alphabetIndex >= 0 Then
                ' The key advances once per mapped character. UserCode is ByVal, so the caller's
                ' value is unchanged. With the same code the key sequence repeats, and XOR undoes
                ' itself, so running the routine twice restores the text.
                UserCode = (UserCode * 69 + 47) Mod 32768
                ' Worked example: with UserCode 1 and '0', the key becomes 116, whose low six bits
                ' are 52. Then 0 Xor 52 = 52, and 52 + 59 = 111, which is 'o'. Decoding 'o' gives
                ' 52 Xor 52 = 0, which is '0'.
                alphabetIndex = alphabetIndex Xor (UserCode And 63)

                ' Both operands are below 64, so the result is always 0–63 and one case always
                ' applies.
                Select Case alphabetIndex
                    Case 0 To 9
                        cyphervalue = alphabetIndex + 48
                    Case 10 To 37
                        cyphervalue = alphabetIndex + 53
                    Case 38 To 63
                        cyphervalue = alphabetIndex + 59
                End Select
                Mid(password, index, 1) = Chr(cyphervalue)
            End If
        Next index

    End Sub

End Module
