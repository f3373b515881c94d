Imports Artinsoft.VB6.DB.ADO

Module modCentralRoutines

    Public gEmisnumber As Double
    Public gcaptureID As Integer
    Private rs As ADORecordSetHelper

    Public g_user As String = ""
    Public g_usercode As Integer = 8
    Public g_Centrename As String = ""

    Public Function ListItemKeyToId(ByRef Key As String) As String
        ListItemKeyToId = Mid(Key, 2)
    End Function

    '// Function for logging in DataLogTable
    Public Sub SaveLogData(ByRef vuser As String, ByRef vuserId As Integer, ByRef vtable As String, ByRef vemis As Double, ByRef vdate As Date)
        Try
            DataAccess.ExecuteNonResultQuery("Insert into DataLogTable(DataYear,UserName,USercode,DataTable,Natemis,EntryDate)VALUES('" & gYear & "','" & Replace(vuser, "'", "''") & "'," & vuserId & ",'" & Replace(vtable, "'", "''") & "'," & vemis & ",#" & vdate & "#)")
        Catch ex As Exception
        End Try
    End Sub

    Public Function MaintainSecurity() As Boolean
        Dim rsSec As New DataTable

        rsSec = DataAccess.ExecuteSQL("SELECT * FROM globalsec where usercode = " & g_usercode)

        If rsSec.Rows.Count >= 1 Then
            MaintainSecurity = True
        Else
            MaintainSecurity = False
        End If

    End Function

    '--Removing Zeros from Data Entry
    Sub RemoveZeros(ByRef vcol As Integer, ByRef vrow As Integer, ByRef vgrid As AxFPSpread.AxvaSpread)

    End Sub
    Public Sub setCaptureID(ByVal userCode As String)
        Dim rsSec As New DataTable
        rsSec = DataAccess.ExecuteSQL("SELECT * FROM globalsec where usercode = " & Val(userCode))

        For Each row As DataRow In rsSec.Rows
            gcaptureID = row("captureID")
        Next

    End Sub

    Public Function IsTextNumeric(ByVal TxtBx As TextBox) As Boolean
        Dim result As Integer = 0
        Return Integer.TryParse(TxtBx.Text.Trim, result)
    End Function

    Public Function YesNoToInt(ByVal cboBox As ComboBox) As Int16
        If cboBox.Text = "Yes" Then
            Return 1
        ElseIf cboBox.Text = "No" Then
            Return 2
        End If
        Return -1
    End Function

    Public Sub SetComboBox(ByVal cboBox As ComboBox, ByVal value As Int16)
        If value = 1 Then
            cboBox.Text = "Yes"
        ElseIf value = 2 Then
            cboBox.Text = "No"
        End If
    End Sub
End Module
