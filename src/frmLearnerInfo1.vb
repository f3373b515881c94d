' Loads, shows, prints and saves the current school's male learner counts for one year and capture
' in gridLearners, with ages in rows 3-44 and levels in columns 3-10. On load, getLearnerInfo1
' clears the grid and fills it from tbl_LearnerAges and tbl_LearnerEnrolment, then EnumerateYear
' writes birth years into column 1. Any cell edit turns cmdSave yellow, and the navigation and
' print handlers test that colour to decide whether there is unsaved data. Saving checks balance
' row 47, may ask for confirmation, then calls saveLearnerInfo1, writes a log entry and restores
' the default colour. Navigation shows the next form, calls setStatus and closes this one, and
' FormClosing reads gStatus to choose between exiting the application and calling resetStatus.
Option Strict Off
Option Explicit On
Imports Artinsoft.VB6.DB
Partial Friend Class frmLearnerInfo1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' The shared default instance. DefInstance creates it on first use and again whenever the
	''' current one has been disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmLearnerInfo1
	''' <summary>
	''' True only while DefInstance's getter runs CreateInstance, so the constructor can adopt the
	''' object being built as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Private visualControls() As String = New String() {"components", "ToolTipMain", "cmdPrintPage", "cmdPrevious", "cmdMenu", "cmdSave", "cmdNext", "lblTab", "lblEnter", "Frame2", "gridLearners", "Frame1", "commandButtonHelper1"}
	Dim rowDiff As Integer = 0

    Public Shared Property DefInstance() As frmLearnerInfo1
        Get
            ' A disposed default instance is replaced instead of returned, so callers never get a
            ' closed form back.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmLearnerInfo1)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' The first object becomes the default instance in two cases: when DefInstance builds it, or
    ''' when this type declares the program's entry point. Any failure in the reflection check is
    ''' swallowed, and the object is then just not the default.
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
        ' False because Activated and Closed are already attached through Handles clauses. Passing
        ' True would attach them a second time, and each handler would then run twice per event.
        ReLoadForm(False)
    End Sub

    Public Shared Function CreateInstance() As frmLearnerInfo1
        Dim theInstance As New frmLearnerInfo1()
        ' Form_Load also runs in the constructor through ReLoadForm, so anything added to it would
        ' run twice for instances made here.
        theInstance.Form_Load()
        Return theInstance
    End Function

    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        Form_Load()
        If addEvents Then
            AddHandler Activated, AddressOf frmLearnerInfo1_Activated
            AddHandler Closed, AddressOf frmLearnerInfo1_Closed
        End If
    End Sub
	
    Private Sub cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMenu.Click
		If cmdSave.BackColor = Color.Yellow Then
			If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then 
                ' Answering No here means save first, then leave. Every cell in the balance row 47,
                ' columns 3-10, has to be 0 for the save to go ahead without a further prompt. A cell
                ' CInt cannot read counts as 0, and the loop stops at the first non-zero cell.
                Dim j As Integer = 47
                Dim Item As Integer
                Dim flag As Boolean
                For Column As Integer = 3 To 10
                    gridLearners.Row = j
                    gridLearners.Col = Column
                    Try
                        Item = CInt(gridLearners.Value)
                    Catch ex As Exception
                        Item = 0
                    End Try
                    If Item = 0 Then
                        flag = True
                    Else
                        flag = False
                        Exit For
                    End If
                Next Column
                If flag Then
                    saveLearnerInfo1()
                Else
                    If MsgBox("Your totals do not balance the control table. Are you sure you want to continue?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                        saveLearnerInfo1()
                    Else
                        ' Declining the imbalance prompt leaves the form open with nothing saved
                        ' and no navigation.
                        Exit Sub
                    End If
                End If

                ' The log entry is written only on the save path, after saveLearnerInfo1 has run.
                Call SaveLogData(g_user, g_usercode, "tbl_LearnerAges - Male", gEmisnumber, Now)
                ' Restoring the default colour clears the unsaved marker that
                ' gridLearners_EditChange sets.
                Me.cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
                Me.Cursor = System.Windows.Forms.Cursors.Arrow
                ' setStatus runs before Close, so whatever it sets is already in place when
                ' frmLearnerInfo1_FormClosing reads gStatus.
                frmSelectSchool.Show()
                Call setStatus()
                Me.Close()
            Else
                frmSelectSchool.Show()
                Call setStatus()
                Me.Close()
            End If
        Else
            frmSelectSchool.Show()
            Call setStatus()
            Me.Close()
        End If
        
    End Sub
	
	''' <summary>
	''' Same save-then-leave logic as cmdMenu_Click, with the same row 47 check, but it moves on to
	''' frmLearnerInfo12.
	''' </summary>
	Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
		If cmdSave.BackColor = Color.Yellow Then
			If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then 
                Dim j As Integer = 47
                Dim Item As Integer
                Dim flag As Boolean
                For Column As Integer = 3 To 10
                    gridLearners.Row = j
                    gridLearners.Col = Column
                    Try
                        Item = CInt(gridLearners.Value)
                    Catch ex As Exception
                        Item = 0
                    End Try
                    If Item = 0 Then
                        flag = True
                    Else
                        flag = False
                        Exit For
                    End If
                Next Column
                If flag Then
                    saveLearnerInfo1()
                Else
                    If MsgBox("Your totals do not balance the control table. Are you sure you want to continue?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                        saveLearnerInfo1()
                    Else
                        Exit Sub
                    End If
                End If
                Call SaveLogData(g_user, g_usercode, "tbl_LearnerAges - Male", gEmisnumber, Now)
                Me.cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
                Me.Cursor = System.Windows.Forms.Cursors.Arrow
				frmLearnerInfo12.Show()
                Call setStatus()
                Me.Close()
            Else
				frmLearnerInfo12.Show()
                Call setStatus()
                Me.Close()
			End If
        Else
            frmLearnerInfo12.Show()
            Call setStatus()
            Me.Close()
        End If
	End Sub
	
    ''' <summary>
    ''' Same save-then-leave logic as cmdMenu_Click, but it returns to frmLearnerControl.
    ''' </summary>
    Private Sub cmdPrevious_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrevious.Click
        If cmdSave.BackColor = Color.Yellow Then
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then 
                Dim j As Integer = 47
                Dim Item As Integer
                Dim flag As Boolean
                For Column As Integer = 3 To 10
                    gridLearners.Row = j
                    gridLearners.Col = Column
                    Try
                        Item = CInt(gridLearners.Value)
                    Catch ex As Exception
                        Item = 0
                    End Try
                    If Item = 0 Then
                        flag = True
                    Else
                        flag = False
                        Exit For
                    End If
                Next Column
                If flag Then
                    saveLearnerInfo1()
                Else
                    If MsgBox("Your totals do not balance the control table. Are you sure you want to continue?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                        saveLearnerInfo1()
                    Else
                        Exit Sub
                    End If
                End If
                Call SaveLogData(g_user, g_usercode, "tbl_LearnerAges - Male", gEmisnumber, Now)
                Me.cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
                Me.Cursor = System.Windows.Forms.Cursors.Arrow
                frmLearnerControl.Show()
                Call setStatus()
                Me.Close()
            Else
				frmLearnerControl.Show()
                Call setStatus()
                Me.Close()
            End If
        Else
            frmLearnerControl.Show()
            Call setStatus()
            Me.Close()
        End If
	End Sub
	
    ''' <summary>
    ''' Answering No reloads the stored data, which discards the grid edits, and prints that.
    ''' Answering Yes prints the grid as edited. This path never saves, and the reload does not
    ''' change cmdSave's colour.
    ''' </summary>
    Private Sub cmdPrintPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintPage.Click
        If cmdSave.BackColor = Color.Yellow Then
            If MsgBox("You have NOT saved your data. Are you sure you want to print this page without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                getLearnerInfo1()
                EnumerateYear()
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                gridLearners.PrintSheet()
                Me.Cursor = System.Windows.Forms.Cursors.Arrow
            Else
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                gridLearners.PrintSheet()
                Me.Cursor = System.Windows.Forms.Cursors.Arrow
            End If
        Else
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            gridLearners.PrintSheet()
            Me.Cursor = System.Windows.Forms.Cursors.Arrow
        End If
    End Sub
	
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        ' The Save button and the navigation buttons check the balance row 47. The save goes ahead
        ' without a prompt only when all of columns 3-10 in that row are 0.
        Dim j As Integer = 47
        Dim Item As Integer
        Dim flag As Boolean
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        For Column As Integer = 3 To 10
            gridLearners.Row = j
            gridLearners.Col = Column
            Try
                Item = CInt(gridLearners.Value)
            Catch ex As Exception
                Item = 0
            End Try
            If Item = 0 Then
                flag = True
            Else
                flag = False
                Exit For
            End If
        Next Column
        If flag Then
            saveLearnerInfo1()
        Else
            If MsgBox("Your totals do not balance the control table. Are you sure you want to continue?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                saveLearnerInfo1()
            Else
                Me.Cursor = System.Windows.Forms.Cursors.Arrow
                Exit Sub
            End If
        End If
        Call SaveLogData(g_user, g_usercode, "tbl_LearnerAges - Male", gEmisnumber, Now)
        Me.cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Replaces this centre's male counts for the year and capture: deletes its stored rows, then
    ''' inserts one row per grid cell in rows 3-44, columns 3-10 that is neither "0" nor empty. Such
    ''' cells get no row, and loading leaves them cleared.
    ''' </summary>
    Private Sub saveLearnerInfo1()
        Dim YearOfBirth As Integer
        Dim AgeInYears As Integer
        Dim Value As String
        ' Gender code 1 is used for every insert. It matches the gendercd = 1 filter in the delete
        ' here and in the load queries in getLearnerInfo1.
        Dim GenderCD As Integer = 1
        Dim LevelCD As Integer

        AgeInYears = 15
        YearOfBirth = gYear - AgeInYears
        ' The delete must come before the inserts. Otherwise a second save would add duplicates
        ' next to the rows already stored.
        DataAccess.ExecuteNonResultQuery("Delete * from tbl_LearnerAges where NatEMis = " & CInt(gEmisnumber) & " and gendercd = 1 and ProvinceCD = " & gProvCD & " and datayear = " & gYear & " and captureCD = " & gcaptureID)
        For Row As Integer = 3 To 44 Step 1
            For Column As Integer = 3 To 10 Step 1
                ' Worked example: column 3 gives LevelCD 1, and column 10 gives LevelCD 8.
                LevelCD = Column - 2
                gridLearners.Col = Column
                gridLearners.Row = Row
                Value = gridLearners.Value.ToString

                ' A cell holding "0" or nothing gets no row. Any other text is stored through Val,
                ' so "12" becomes 12.
                If Value <> "0" Then
                    If Value <> "" Then
                        ' LevelCd is the column minus 2, so columns 3-10 give 1-8. Row 3 stores
                        ' age 15 with birth year gYear - 15, and row 44 stores age 56.
                        DataAccess.ExecuteNonResultQuery("Insert Into tbl_LearnerAges(NatEMis,ProvinceCD,CaptureCD,LevelCd,GenderCD,YearofBirth,AgeinYears,Cellvalue,Datayear)VALUES(" & gEmisnumber & "," & gProvCD & "," & gcaptureID & "," & LevelCD & "," & GenderCD & "," & YearOfBirth & "," & AgeInYears & "," & Val(Value) & "," & gYear & ")")
                    End If
                End If
            Next Column
            ' Each row is one year older. For example, with gYear 2010, row 3 is age 15 born 1995,
            ' and row 10 is age 22 born 1988.
            YearOfBirth = YearOfBirth - 1
            AgeInYears = AgeInYears + 1
        Next Row

    End Sub
	
    ''' <summary>
    ''' Records this form as ActivateHelper's active form whenever it becomes active and is not
    ''' already recorded.
    ''' </summary>
    Private Sub frmLearnerInfo1_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
    End Sub

    Private Sub Form_Load()
	End Sub

    ''' <summary>
    ''' Any edit marks the page as unsaved. That yellow is what the navigation, print and menu
    ''' handlers test.
    ''' </summary>
    Private Sub gridLearners_EditChange(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_EditChangeEvent) Handles gridLearners.EditChange
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub gridLearners_KeyDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_KeyDownEvent) Handles gridLearners.KeyDownEvent

    End Sub

    Private Sub gridLearners_RightClick(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_RightClickEvent) Handles gridLearners.RightClick

    End Sub

    ''' <summary>
    ''' Calls MemoryHelper.ReleaseMemory each time the form closes.
    ''' </summary>
    Private Sub frmLearnerInfo1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Artinsoft.VB6.Utils.MemoryHelper.ReleaseMemory()
    End Sub

    ''' <summary>
    ''' Data is loaded first and birth years second. EnumerateYear only reads column 12 and writes
    ''' column 1, and ClearRange in getLearnerInfo1 touches neither.
    ''' </summary>
    Private Sub frmLearnerInfo1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        getLearnerInfo1()
        EnumerateYear()
    End Sub

    ''' <summary>
    ''' For each row 3-44, reads the age text in column 12 and writes gYear minus that age into
    ''' column 1. Text shorter than 4 characters is taken as the age itself. Longer text uses the
    ''' two characters from index 2, so a 4-character text such as "ab15" gives 15. CInt throws if
    ''' the chosen characters are not numeric.
    ''' </summary>
    Private Sub EnumerateYear()
        Dim recordHolder As String = ""
        Dim age As Integer = 0

        For Row As Integer = 3 To 44 Step 1
            recordHolder = ""
            age = 0
            gridLearners.Row = Row
            gridLearners.Col = 12
            recordHolder = gridLearners.Value.ToString

            ' Example: "15" with gYear 2010 gives 1995 in column 1.
            If (recordHolder.Length < 4) Then
                age = CInt(recordHolder)
            Else
                age = CInt(recordHolder.Substring(2, 2))
            End If

            recordHolder = CStr(gYear - age)
            gridLearners.SetText(1, Row, recordHolder)
        Next Row

        ' Rows 3 and 44 are the open-ended ends of the range, so their birth years get "=>" and
        ' "<=" prefixes, for example "=>1995". Column 1 is rewritten from column 12 before the
        ' prefix is added, so repeated calls, as from the print path, do not stack the markers.
        gridLearners.Col = 1
        gridLearners.Row = 3
        recordHolder = "=>" & gridLearners.Value.ToString
        gridLearners.SetText(1, 3, recordHolder)

        gridLearners.Col = 1
        gridLearners.Row = 44
        recordHolder = "<=" & gridLearners.Value.ToString
        gridLearners.SetText(1, 44, recordHolder)

    End Sub

    ''' <summary>
    ''' Fills the grid from stored rows. Each tbl_LearnerAges row goes to column LevelCd + 2 and row
    ''' AgeinYears - 12. For example, age 20 at level 4 lands in row 8, column 6, which is the
    ''' reverse of the mapping in saveLearnerInfo1. Enrolment values for each level go to row 46 in
    ''' the same column.
    ''' </summary>
    Private Sub getLearnerInfo1()
        Dim AllValues As DataTable
        Dim ageRow As DataRow
        Dim enrolmentRow As DataRow
        Dim cRow As Integer
        Dim cCol As Integer

        ' Clears columns 3-11 in rows 3-47 first, so cells with no stored row show empty rather
        ' than keeping values from an earlier load.
        gridLearners.ClearRange(3, 3, 11, 47, True)

        ' Unlike the delete in saveLearnerInfo1, this query does not filter on ProvinceCD.
        AllValues = DataAccess.ExecuteSQL("Select * from tbl_LearnerAges where NatEMIS = " & gEmisnumber & " and gendercd = 1 and  captureCD = " & gcaptureID & " and datayear = " & gYear)
        For Each ageRow In AllValues.Rows
            cCol = CInt(ageRow("LevelCd")) + 2
            cRow = CInt(ageRow("AgeinYears")) - 12
            'Grid 1 (One)
            gridLearners.SetText(cCol, cRow, ageRow("Cellvalue"))
        Next ageRow

        AllValues = DataAccess.ExecuteSQL("SELECT * FROM tbl_LearnerEnrolment " & _
                                          "WHERE NatEMIS = " & gEmisnumber & " and datayear = " & gYear & " and captureCD = " & gcaptureID & " and gendercd = 1")

        For Each enrolmentRow In AllValues.Rows
            cCol = CInt(enrolmentRow("LevelCd")) + 2
            ' Row 46 holds only the enrolment figures. Row 47, which the save handlers check, is
            ' read but never written by this form's code.
            cRow = 46
            gridLearners.SetText(cCol, cRow, enrolmentRow("Cellvalue"))
        Next enrolmentRow
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub gridLearners_ClickEvent(ByVal sender As System.Object, ByVal e As AxFPSpread._DSpreadEvents_ClickEvent) Handles gridLearners.ClickEvent


    End Sub

    Private Sub frmLearnerInfo1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frmLearnerInfo1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' If gStatus is 0 and the close did not come from Application.Exit, the whole application
        ' shuts down; otherwise resetStatus runs. The CloseReason check stops the close that
        ' Application.Exit triggers on this form from calling Application.Exit again.
        If gStatus = 0 And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()

        Else
            Call resetStatus()

        End If
    End Sub

    ''' <summary>
    ''' Prints a single page. The grid is copied to a bitmap at its on-screen size and drawn
    ''' unscaled at (15, 15), so any part beyond the page edge is cut off.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage_1(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim bm As New Bitmap(gridLearners.Width, gridLearners.Height)
        gridLearners.DrawToBitmap(bm, New Rectangle(0, 0, gridLearners.Width, gridLearners.Height))
        e.Graphics.DrawImage(bm, 15, 15)
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets the prompt text shown while printing, then prints through the grid's own PrintSheet
        ' rather than through PrintDocument1.
        gridLearners.PrintAbortMsg = "Printing - Click Cancel to quit."
        gridLearners.PrintSheet()
    End Sub

    Private Sub gridLearners_Advance(ByVal sender As System.Object, ByVal e As AxFPSpread._DSpreadEvents_AdvanceEvent) Handles gridLearners.Advance

    End Sub
End Class
