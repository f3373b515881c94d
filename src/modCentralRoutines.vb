Imports Artinsoft.VB6.DB.ADO

Module modCentralRoutines

    Public gEmisnumber As Double
    Public gcaptureID As Integer
    Private rs As ADORecordSetHelper

    Public g_user As String = ""
    ''' <summary>
    ''' Validation overwrites this on a successful login, and MaintainSecurity looks the user up by
    ''' its current value.
    ''' </summary>
    Public g_usercode As Integer = 8
    Public g_Centrename As String = ""

    ''' <summary>
    ''' Taken once when the module is first used, so it does not change while the program keeps
    ''' running.
    ''' </summary>
    Public gYear As Integer = Year(Today)
    Public gProvCD As String = ""
    Public gStatus As Integer = 0
    Public gApplicationName As String = "PELBELIO"
    Public gDBName As String = "PELBELIO.mdb"
    Public gCentreEMISNo As String = ""

    '// A page that hands over to another calls setStatus before Close, so its FormClosing does not end the program
    Public Sub setStatus()
        gStatus = 1
    End Sub

    Public Sub resetStatus()
        gStatus = 0
    End Sub

    Public Function ListItemKeyToId(ByRef Key As String) As String
        ' Drops the first character: "K12" gives "12", and a key of one character or none gives
        ' "".
        ListItemKeyToId = Mid(Key, 2)
    End Function

    '// Function for logging in DataLogTable
    Public Sub SaveLogData(ByRef vuser As String, ByRef vuserId As Integer, ByRef vtable As String, ByRef vemis As Double, ByRef vdate As Date)
        Try
            ' Quotes in text values are doubled. The date is formatted month-first with the
            ' invariant culture inside # delimiters, the form Jet reads. Any failure is swallowed,
            ' so logging never interrupts the caller.
            DataAccess.ExecuteNonResultQuery("Insert into DataLogTable(DataYear,UserName,USercode,DataTable,Natemis,EntryDate)VALUES('" & gYear & "','" & Replace(vuser, "'", "''") & "'," & vuserId & ",'" & Replace(vtable, "'", "''") & "'," & vemis & ",#" & vdate.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#)")
        Catch ex As Exception
        End Try
    End Sub

    Public Function MaintainSecurity() As Boolean
        Dim rsSec As DataTable

        rsSec = DataAccess.ExecuteSQL("SELECT * FROM globalsec where usercode = " & g_usercode)

        ' Returns True when at least one globalsec row has the current g_usercode.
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
        Dim rsSec As DataTable
        ' Val turns non-numeric text into 0, so the query always compares against a number.
        rsSec = DataAccess.ExecuteSQL("SELECT * FROM globalsec where usercode = " & Val(userCode))

        ' The last matching row wins; with no rows, gcaptureID keeps its previous value.
        For Each row As DataRow In rsSec.Rows
            gcaptureID = row("captureID")
        Next

    End Sub

    Public Function IsTextNumeric(ByVal TxtBx As TextBox) As Boolean
        Dim result As Integer = 0
        ' The text is trimmed and must fit an Int32: " 42 " passes, while "12.5" and out-of-range
        ' values fail.
        Return Integer.TryParse(TxtBx.Text.Trim, result)
    End Function

    '// Keeps only the digits typed in the box
    Public Sub TextIsInteger(ByVal TxtBx As TextBox)
        Dim digits As String = ""
        For Each ch As Char In TxtBx.Text
            If Char.IsDigit(ch) Then digits &= ch
        Next
        ' Text is reassigned only when something was removed, and the caret is then moved to the
        ' end. A repeated call from a TextChanged handler then finds no change and stops.
        If digits <> TxtBx.Text Then
            TxtBx.Text = digits
            TxtBx.SelectionStart = digits.Length
        End If
    End Sub

    '// Keeps the digits, one decimal point and a leading minus
    Public Sub TextIsDouble(ByVal TxtBx As TextBox)
        Dim kept As String = ""
        For Each ch As Char In TxtBx.Text
            ' Worked example: "-1.2.3a" becomes "-1.23". A minus sign is kept only as the first
            ' kept character, so "5-" becomes "5".
            If Char.IsDigit(ch) Or (ch = "." And Not kept.Contains(".")) Or (ch = "-" And kept = "") Then kept &= ch
        Next
        If kept <> TxtBx.Text Then
            TxtBx.Text = kept
            TxtBx.SelectionStart = kept.Length
        End If
    End Sub

    '// A telephone or fax number has ten digits and starts with 0
    Public Function isTelNumber(ByVal number As String) As Boolean
        ' In Like, # matches one digit, so exactly ten characters are needed: "0123456789" passes,
        ' "012 345 6789" fails.
        Return number Like "0#########"
    End Function

    ''' <summary>
    ''' Returns 1 for "Yes", 2 for "No" and -1 for any other text; SetComboBox maps the same codes
    ''' back.
    ''' </summary>
    Public Function YesNoToInt(ByVal cboBox As ComboBox) As Int16
        If cboBox.Text = "Yes" Then
            Return 1
        ElseIf cboBox.Text = "No" Then
            Return 2
        End If
        Return -1
    End Function

    Public Sub SetComboBox(ByVal cboBox As ComboBox, ByVal value As Int16)
        ' Values other than 1 and 2 leave the box's text unchanged.
        If value = 1 Then
            cboBox.Text = "Yes"
        ElseIf value = 2 Then
            cboBox.Text = "No"
        End If
    End Sub
End Module
