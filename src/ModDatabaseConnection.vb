Imports System.Data.OleDb

Module ModDatabaseConnection

    Public vDBpath As String = ""
    Public conn As System.Data.Common.DbConnectionStringBuilder
    Public cn As OleDbConnection

    Public Sub OpenCon()
        Try

        Catch ex As Exception

        End Try

    End Sub

    Public Sub CloseCon()

    End Sub

    ''' <summary>
    ''' Only checks that both values are non-empty. Any non-empty pair returns True without
    ''' consulting the database, unlike DataAccess.Validation.
    ''' </summary>
    Public Function ValidateLogin(ByVal userName As String, ByVal password As String) As Boolean
        If (userName = "" Or password = "") Then
            ValidateLogin = False
            Exit Function
        End If
        ValidateLogin = True
    End Function


End Module
