' Shows one school's staff counts for the current year and capture in the gridStaff spreadsheet
' and writes them back to tbl_StaffCount. The Load event fills the grid through GetStaffData.
' Editing a cell turns cmdSave yellow, and that colour is the only unsaved-changes flag the
' navigation and print buttons check. saveStaffData deletes the stored records for the school,
' year and capture, then inserts one record per filled cell, and GetStaffData maps those codes
' back to the same cells. Navigation buttons call setStatus before Close, and FormClosing exits
' the whole application when gStatus is 0.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports Artinsoft.VB6.DB.ADO
Friend Class frmGeneralInfo
	Inherits System.Windows.Forms.Form
	Private visualControls() As String = New String() {"components", "ToolTipMain", "gridStaff", "gridVolStaff", "Frame1", "cmdNext", "cmdSave", "cmdMenu", "cmdPrevious", "cmdPrintPage", "lblEnter", "lblTab", "Frame2", "commandButtonHelper1"}

	''' <summary>
	''' Claims the shared default instance only while none exists, either because DefInstance is
	''' building it or because this form is the program's start-up type.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		' False is passed because the Handles clauses already wire Activated and Closed, and
		' AddHandler would subscribe them a second time.
		ReLoadForm(False)
	End Sub

	''' <summary>
	''' Form_Load runs once in the constructor and again here.
	''' </summary>
	Public Overloads Shared Function CreateInstance() As frmGeneralInfo
		Dim theInstance As New frmGeneralInfo()
		theInstance.Form_Load()
		Return theInstance
	End Function

	Sub ReLoadForm(ByVal addEvents As Boolean)
		Form_Load()
		If addEvents Then
			AddHandler Me.Activated, AddressOf frmGeneralInfo_Activated
			AddHandler Me.Closed, AddressOf frmGeneralInfo_Closed
		End If
	End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmGeneralInfo
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Rebuilds the form whenever the cached one is missing or disposed, so a closed form is
	''' replaced on next access; the flag tells the constructor to store itself.
	''' </summary>
	Public Shared Property DefInstance() As frmGeneralInfo
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = CreateInstance()
				m_InitializingDefInstance = False
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmGeneralInfo)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	Dim rs As ADORecordSetHelper
	
	''' <summary>
	''' The prompt asks whether to exit without saving, so No saves and logs before moving on, while
	''' Yes moves on and discards the edits; every path opens frmLearnerControl.
	''' </summary>
	Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
		If cmdSave.BackColor = System.Drawing.Color.Yellow Then
			If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
				Call saveStaffData()
                ' Each save is logged against tbl_StaffCount with the current user, school and
                ' time.
                Call SaveLogData(g_user, g_usercode, "tbl_StaffCount", gEmisnumber, Now)
				cmdSave.BackColor = DefaultBackColor
				Cursor = System.Windows.Forms.Cursors.Arrow
				frmLearnerControl.Show() 'frmGeneralinfo next form
                setStatus()
                Me.Close()
                Exit Sub
            Else
                frmLearnerControl.Show() 'frmGeneralinfo next form
                setStatus()
                Me.Close()
                Exit Sub
            End If
        Else
            frmLearnerControl.Show() 'frmGeneralinfo next form
            setStatus()
            Me.Close()
            Exit Sub
        End If

    End Sub
    
    
    ''' <summary>
    ''' Same save prompt as cmdNext, but it goes back to frmGeneralInfo2.
    ''' </summary>
    Private Sub cmdPrevious_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrevious.Click
        If cmdSave.BackColor = System.Drawing.Color.Yellow Then
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                Call saveStaffData()
                Call SaveLogData(g_user, g_usercode, "tbl_StaffCount", gEmisnumber, Now)
                cmdSave.BackColor = DefaultBackColor
                Cursor = System.Windows.Forms.Cursors.Arrow
                frmGeneralInfo2.Show()
                setStatus()
                Me.Close()
            Else
                frmGeneralInfo2.Show()
                setStatus()
                Me.Close()
            End If
        Else
            frmGeneralInfo2.Show()
            setStatus()
            Me.Close()
        End If


	End Sub
	
	''' <summary>
	''' Same save prompt, returning to frmSelectSchool.
	''' </summary>
	Private Sub cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMenu.Click
        If cmdSave.BackColor = System.Drawing.Color.Yellow Then
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                Call saveStaffData()
                Call SaveLogData(g_user, g_usercode, "tbl_StaffCount", gEmisnumber, Now)
                cmdSave.BackColor = DefaultBackColor
                Cursor = System.Windows.Forms.Cursors.Arrow
                frmSelectSchool.Show()
                setStatus()
                Me.Close()
                Exit Sub
            Else
                frmSelectSchool.Show()
                setStatus()
                Me.Close()
            End If
        Else
            frmSelectSchool.Show()
            setStatus()
            Me.Close()
        End If

    End Sub
	
	Private Sub cmdPrintPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintPage.Click
		If cmdSave.BackColor = System.Drawing.Color.Yellow Then
			' No reloads the stored data before printing, so the printout leaves out unsaved
			' edits; Yes prints the grid as edited. Neither path clears the yellow flag.
			If MsgBox("You have NOT saved your data. Are you sure you want to print this page without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
				Call GetStaffData()
				Cursor = System.Windows.Forms.Cursors.WaitCursor
				gridStaff.PrintSheet()
				Cursor = System.Windows.Forms.Cursors.Arrow
				Exit Sub
			Else
				Cursor = System.Windows.Forms.Cursors.WaitCursor
				gridStaff.PrintSheet()
				Cursor = System.Windows.Forms.Cursors.Arrow
				
			End If
        Else
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            gridStaff.PrintSheet()
            Cursor = System.Windows.Forms.Cursors.Arrow
        End If
    End Sub
    
    
    ''' <summary>
    ''' Reloading after the save makes the grid show exactly what was stored, so cells entered as 0
    ''' come back blank.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Call saveStaffData()
        Call SaveLogData(g_user, g_usercode, "tbl_StaffCount", gEmisnumber, Now)
        Call GetStaffData()
        cmdSave.BackColor = DefaultBackColor
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
    
    
    ''' <summary>
    ''' Replaces rather than updates: all records for the school, year and capture are deleted
    ''' first, so any cell left empty or 0 ends up with no record.
    ''' </summary>
    Private Sub saveStaffData()
        Dim sql As String
        Dim quant As String
        Dim rowctr As Integer
        Dim colctr As Integer
        Dim staffcat As Integer
        Dim asgn As Integer
        Dim assgn As Integer
        Dim emplType As Integer
        Dim GenderCD As Integer
        
        ''delete existing staff data for the school first
        DataAccess.ExecuteNonResultQuery("Delete * from tbl_StaffCount where NatEmis = " & gEmisnumber & "  and  dataYear =" & gYear & " and captureCD = " & gcaptureID)
                                
        ' Rows 5 to 10 by columns 4 to 11 hold the paid staff block. Row pairs pick the category
        ' (5–6 → 1, 7–8 → 2, 9–10 → 3), and the odd or even row within a pair gives 1 or 2 in the
        ' GenderCD column.
        For rowctr = 5 To 10
            For colctr = 4 To 11
                                
                Select Case rowctr
                    Case 5, 6
                        staffcat = 1 'Permanent Staff (Lecturer)
                        If rowctr = 5 Then assgn = 1
                        If rowctr = 6 Then assgn = 2
                    Case 7, 8
                        staffcat = 2 'Permanent Staff (Management)
                        If rowctr = 7 Then assgn = 1
                        If rowctr = 8 Then assgn = 2
                    Case 9, 10
                        staffcat = 3 'Permanent Staff (Support)
                        If rowctr = 9 Then assgn = 1
                        If rowctr = 10 Then assgn = 2
                End Select
                
                ' Columns alternate 1 and 2 for AppointmentnatureCD, pairs of columns give
                ' DurationCD, and the left or right half gives RemunerationCD.
                Select Case colctr
                    Case 4, 6, 8, 10
                        GenderCD = 1 'Male
                    Case 5, 7, 9, 11
                        GenderCD = 2 'Female
                End Select
                
                Select Case colctr
                    Case 4, 5, 8, 9
                        emplType = 1 'Full Time
                    Case 6, 7, 10, 11
                        emplType = 2 'Part Time
                End Select
                
                Select Case colctr
                    Case 4, 5, 6, 7
                        asgn = 1 'Govt
                    Case 8, 9, 10, 11
                        asgn = 2 'Others
                End Select
                
                ' The control reads the cell at its current Col and Row, so both must be set
                ' before Value is read.
                gridStaff.Col = colctr
                gridStaff.Row = rowctr
                quant = gridStaff.Value.ToString
                ' Zero and empty cells are skipped, so only counts above zero are inserted.
                If quant = "0" Then
                Else
                    If quant = "" Then
                    Else
                        ' The variables land in columns other than their names suggest: assgn goes
                        ' to GenderCD, asgn to RemunerationCD, emplType to DurationCD and GenderCD
                        ' to AppointmentnatureCD. For example, row 8 and column 10 insert category
                        ' 2, GenderCD 2, RemunerationCD 2, DurationCD 2 and AppointmentnatureCD 1,
                        ' which GetStaffData puts back at column 10, row 8. Val turns non-numeric
                        ' text into 0.
                        sql = "Insert into tbl_StaffCount(NatEMIS,StaffcategoryCD,GenderCD,RemunerationCD,DurationCD,AppointmentnatureCD,datayear,quantity,captureCD)VALUES(" & gEmisnumber & "," & staffcat & "," & assgn & "," & asgn & "," & emplType & "," & GenderCD & "," & gYear & "," & Val(quant) & "," & gcaptureID & ")"
                       
                        DataAccess.ExecuteNonResultQuery(sql)
                                                
                    End If

                End If
            Next colctr
        Next rowctr
        ' Volunteers use only column 4 of rows 14 to 19, with the same category pairs and odd/even
        ' gender as the paid block.
        For rowctr = 14 To 19
            Select Case rowctr
                Case 14, 15
                    staffcat = 1 'Volunteers (Lecturer)
                    If rowctr = 14 Then assgn = 1
                    If rowctr = 15 Then assgn = 2
                Case 16, 17
                    staffcat = 2 'Volunteers (Management)
                    If rowctr = 16 Then assgn = 1
                    If rowctr = 17 Then assgn = 2
                Case 18, 19
                    staffcat = 3 'Volunteers (Support)
                    If rowctr = 18 Then assgn = 1
                    If rowctr = 19 Then assgn = 2
            End Select
            
            gridStaff.Col = 4
            gridStaff.Row = rowctr
            quant = gridStaff.Value.ToString
            If quant = "0" Then
            Else
                If quant = "" Then
                Else
                    ' RemunerationCD 3 marks a volunteer record and is the value GetStaffData
                    ' tests to send it back to the volunteer rows; duration and appointment nature
                    ' are stored as 0.
                    sql = "Insert into tbl_StaffCount(NatEMIS,StaffcategoryCD,GenderCD,RemunerationCD,DurationCD,AppointmentnatureCD,datayear,quantity,captureCD)VALUES(" & gEmisnumber & "," & staffcat & "," & assgn & ", 3, 0, 0," & gYear & "," & Val(quant) & "," & gcaptureID & ")"
                    
                    DataAccess.ExecuteNonResultQuery(sql)
                                        
                End If

            End If
        Next rowctr
    End Sub
	
	''' <summary>
	''' Records this form as the active form in the shared ActivateHelper.
	''' </summary>
	Private Sub frmGeneralInfo_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then
			Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
		End If
	End Sub
	
	Private Sub Form_Load()
	End Sub
	
	Private Sub gridStaff_KeyDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_KeyDownEvent)
	End Sub
	
	Private Sub frmGeneralInfo_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		Call Artinsoft.VB6.Utils.MemoryHelper.ReleaseMemory()
	End Sub
	
	''' <summary>
	''' The grid is filled each time the form loads, which is after the constructor and after
	''' CreateInstance.
	''' </summary>
	Private Sub frmGeneralInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Call GetStaffData()
	End Sub
	
	''' <summary>
	''' Reverses saveStaffData's mapping from record codes back to grid cells.
	''' </summary>
	Private Sub GetStaffData()
		Dim row As DataRow
		Dim rs As DataTable
        Dim lrow As Integer
        Dim lcol As Integer

        ' Both filled blocks are cleared first, so cells whose records are gone don't keep their
        ' old values.
        gridStaff.ClearRange(4, 5, 12, 11, True)
        gridStaff.ClearRange(4, 14, 4, 20, True)


        ' Same school, year and capture filter as the delete in saveStaffData.
        rs = DataAccess.ExecuteSQL("Select * from tbl_staffcount where NatEmis = " & CInt(gEmisnumber) & "  and  dataYear =" & gYear & " and captureCD = " & gcaptureID)

        For Each row In rs.Rows
            ' Any RemunerationCD other than 3 goes to the paid block. If a record's codes match no
            ' case, lrow or lcol keep the previous record's values, or 0 for the first record.
            If row("remunerationCD") <> 3 Then
                Select Case row.Item("staffcategoryCD")
                    Case 1 'permanent staff
                        If row.Item("genderCd") = 1 Then lrow = 5
                        If row.Item("genderCd") = 2 Then lrow = 6
                    Case 2 'management staff
                        If row.Item("genderCd") = 1 Then lrow = 7
                        If row.Item("genderCd") = 2 Then lrow = 8
                    Case 3 'support staff
                        If row.Item("genderCd") = 1 Then lrow = 9
                        If row.Item("genderCd") = 2 Then lrow = 10
                    ' saveStaffData never writes staffcategoryCD 4 or RemunerationCD 0, so these
                    ' branches only matter for records stored by other code.
                    Case 4 'other staff
                        lrow = 14
                End Select

                Select Case row.Item("remunerationCD")
                    Case 1 'permanent staff
                        Select Case row.Item("DurationCD")
                            Case 1 'govt
                                If row.Item("appointmentnaturecd") = 1 Then lcol = 4
                                If row.Item("appointmentnaturecd") = 2 Then lcol = 5
                            Case 2 'others:
                                If row.Item("appointmentnaturecd") = 1 Then lcol = 6
                                If row.Item("appointmentnaturecd") = 2 Then lcol = 7
                        End Select
                    Case 2  'acting staff
                        Select Case row.Item("DurationCD")
                            Case 1 'govt
                                If row.Item("appointmentnaturecd") = 1 Then lcol = 8
                                If row.Item("appointmentnaturecd") = 2 Then lcol = 9
                            Case 2 'others:
                                If row.Item("appointmentnaturecd") = 1 Then lcol = 10
                                If row.Item("appointmentnaturecd") = 2 Then lcol = 11
                        End Select
                    Case 0 'volunteers
                        If row.Item("genderCd") = 1 Then lcol = 11
                        If row.Item("genderCd") = 2 Then lcol = 12
                End Select
                ' SetText takes column first, then row.
                gridStaff.SetText(lcol, lrow, row("quantity"))
            Else
                Select Case row.Item("staffcategoryCD")
                    Case 1 'permanent staff
                        If row.Item("genderCd") = 1 Then lrow = 14
                        If row.Item("genderCd") = 2 Then lrow = 15
                    Case 2 'management staff
                        If row.Item("genderCd") = 1 Then lrow = 16
                        If row.Item("genderCd") = 2 Then lrow = 17
                    Case 3 'support staff
                        If row.Item("genderCd") = 1 Then lrow = 18
                        If row.Item("genderCd") = 2 Then lrow = 19
                End Select


                ' A stored volunteer quantity of 0 leaves the cell blank, matching how
                ' saveStaffData skips zeros.
                If row.Item("quantity").ToString <> "0" Then
                    gridStaff.SetText(4, lrow, row.Item("quantity"))

                End If

            End If
        Next row

	End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage

    End Sub

    Friend WithEvents pd As New System.Drawing.Printing.PrintDocument

    Private Sub gridStaff_ClickEvent(ByVal sender As Object, ByVal e As AxFPSpread._DSpreadEvents_ClickEvent) Handles gridStaff.ClickEvent

    End Sub

    Private Sub frmGeneralInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub frmGeneralInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing the form while gStatus is 0 ends the whole application, unless the close came
        ' from Application.Exit itself, which would otherwise call it again. Otherwise resetStatus
        ' is called.
        If gStatus = 0 And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
        Else
            resetStatus()
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Any edit in the grid sets the yellow flag that the Next, Previous, Menu and Print buttons
    ''' check; only a save resets it.
    ''' </summary>
    Private Sub gridStaff_EditChange(ByVal sender As Object, ByVal e As AxFPSpread._DSpreadEvents_EditChangeEvent) Handles gridStaff.EditChange
        cmdSave.BackColor = System.Drawing.Color.Yellow
    End Sub
End Class
