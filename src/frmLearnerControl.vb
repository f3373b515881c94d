' A data-entry form for learner counts of one school, year and capture. Its spreadsheet grid has
' one column per level: grid columns 2 to 9 hold level codes 1 to 8. Row 4 holds a check box per
' level, and rows 5 and 6 hold counts for gender codes 1 and 2. On load, getLearnerData fills the
' grid from tbl_LearnerEnrolment and tbl_LearnerLevels, filtered by the shared gEmisnumber, gYear
' and gcaptureID. Grid edits paint the Save button yellow, and the navigation and print handlers
' test that colour as the unsaved-changes marker; save replaces the stored rows with the grid
' contents and logs the write.
Imports System.Threading
Imports System.Data.OleDb
Imports System.Data
Imports PELBELIO.DataAccess

Partial Friend Class frmLearnerControl
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shared default instance handed out by DefInstance; the constructor also stores here a form
	''' built during DefInstance creation or one whose type declares the program's entry point.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmLearnerControl
	''' <summary>
	''' True only while DefInstance is building a new form, so that the constructor registers that
	''' form as the default.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Private visualControls() As String = New String() {"components", "ToolTipMain", "gridlearners", "Frame1", "cmdPrintPage", "cmdPrevious", "cmdMenu", "cmdSave", "cmdNext", "lblTab", "lblEnter", "Frame2", "commandButtonHelper1"}
    Dim rs As Artinsoft.VB6.DB.ADO.ADORecordSetHelper

	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					' If EntryPoint is Nothing, reading DeclaringType throws, and the empty Catch
					' lets construction go on without registering a default.
					If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Passing False runs Form_Load without adding handlers, since Activated and Closed are
        ' already bound through Handles clauses.
        ReLoadForm(False)
    End Sub

	Public Shared Function CreateInstance() As frmLearnerControl
		Dim theInstance As New frmLearnerControl()
		theInstance.Form_Load()
		Return theInstance
	End Function

	Public Shared Property DefInstance() As frmLearnerControl
		Get
			' A disposed default is replaced, so a closed form is rebuilt on the next access
			' rather than reused.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = CreateInstance()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmLearnerControl)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Sub ReLoadForm(addEvents As Boolean)
		Form_Load()
		If addEvents Then
            AddHandler Activated, AddressOf frmLearnerControl_Activated
            AddHandler Closed, AddressOf frmLearnerControl_Closed
		End If
	End Sub

    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click

        ' A yellow Save button means unsaved edits. Answering No to the prompt saves before moving
        ' on; answering Yes leaves without saving. Either way frmLearnerInfo1 is shown and
        ' setStatus runs before Close, ahead of the gStatus check in FormClosing.
        If cmdSave.BackColor = Color.Yellow Then
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                save()
                frmLearnerInfo1.Show()
                setStatus()
                Me.Close()
            Else
                frmLearnerInfo1.Show()
                setStatus()
                Me.Close()
            End If
        Else
            frmLearnerInfo1.Show()
            setStatus()
            Me.Close()


        End If


    End Sub

    Private Sub cmdPrevious_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrevious.Click

        ' Same prompt and order as cmdNext_Click, but returning to frmGeneralInfo.
        If cmdSave.BackColor = Color.Yellow Then
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                save()
                frmGeneralInfo.Show()
                setStatus()
                Me.Close()
            Else
                frmGeneralInfo.Show()
                setStatus()
                Me.Close()
            End If
        Else
            frmGeneralInfo.Show()
            setStatus()
            Me.Close()

        End If

    End Sub


    Private Sub cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMenu.Click

        ' Same prompt and order again, going back to frmSelectSchool.
        If cmdSave.BackColor = Color.Yellow Then
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                save()
                frmSelectSchool.Show()
                setStatus()
                Me.Close()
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

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        Me.Cursor = Cursors.WaitCursor
        save()
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub save()

        ' For each level column whose row 4 check box holds 1, the counts in rows 5 and 6 are
        ' blanked first, so saveLearnerData writes no enrolment rows for that level.
        For col = 2 To 9

            gridlearners.Col = col
            gridlearners.Row = 4

            If gridlearners.Value = 1 Then
                gridlearners.SetText(col, 5, "")
                gridlearners.SetText(col, 6, "")
            End If


        Next

        saveLearnerData()

        ' One log entry per table rewritten, stamped with the current user, the school and the
        ' current time.
        SaveLogData(g_user, g_usercode, "tbl_LearnerEnrolment", gEmisnumber, Now)
        SaveLogData(g_user, g_usercode, "tbl_LearnerLevels", gEmisnumber, Now)

        ' Restoring the default colour clears the unsaved marker that the navigation and print
        ' handlers test.
        cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
      Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub saveLearnerData()

        Dim LevelCD, GenderCD As Integer
        Dim Value, Sql As String
        ' Existing rows for this school, year and capture are deleted first, so the inserts below
        ' replace rather than add; a cell left blank therefore ends up with no row at all.
        ExecuteNonResultQuery("DELETE * FROM tbl_LearnerEnrolment WHERE NatEmis = " & gEmisnumber & "  and  DataYear =" & gYear & " and captureCD = " & gcaptureID)
        ExecuteNonResultQuery("DELETE * FROM tbl_LearnerLevels WHERE NatEmis = " & gEmisnumber & " and DataYear =" & gYear & " and captureCD = " & gcaptureID)


        For c = 2 To 9
            For r = 5 To 6

                ' Row 5 is gender 1, row 6 gender 2.
                If r = 5 Then GenderCD = 1
                If r = 6 Then GenderCD = 2
                ' Column c maps to level c - 1: column 2 is level 1 and column 9 is level 8. For
                ' example, column 4, row 6 is written as LevelCD 3, GenderCD 2.
                LevelCD = c - 1

                gridlearners.Col = c
                gridlearners.Row = r
                Value = gridlearners.Value.ToString

                ' Blank cells are skipped; Val turns the cell text into a number, so a cell
                ' holding 12 is stored as 12.
                If Value <> "" Then
                    ExecuteNonResultQuery("INSERT INTO tbl_LearnerEnrolment(NatEMis,ProvinceCD,CaptureCD,LevelCD,GenderCD,Cellvalue,Datayear)" &
                                          "VALUES(" & gEmisnumber & "," & gProvCD & "," & gcaptureID & "," & LevelCD & "," & GenderCD & "," & Val(Value) & "," & gYear & ")")
                End If
            Next

        Next

        ' Unlike enrolment, every level column gets a tbl_LearnerLevels row. An empty row 4 cell
        ' goes through Val as 0, which getLearnerData skips when reloading, so it shows as blank
        ' again.
        For c = 2 To 9
            LevelCD = c - 1
            gridlearners.Col = c
            gridlearners.Row = 4
            Value = gridlearners.Value.ToString


            Sql = "INSERT INTO tbl_LearnerLevels(NatEMIS,ProvinceCD,CaptureCD,LevelCD,CellValue,DataYear)VALUES (" &
            gEmisnumber & "," & gProvCD & "," & gcaptureID & "," & LevelCD & "," & Val(Value) & "," & gYear & " )"

            ExecuteNonResultQuery(Sql)

        Next

    End Sub

    Private Sub frmLearnerControl_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        ' Records this form on the shared activation helper, assigning only when the stored form
        ' differs.
        If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then
            Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
        End If
    End Sub

    Private Sub gridlearners_ButtonClicked(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_ButtonClickedEvent) Handles gridlearners.ButtonClicked
        ' Any grid button click marks the data unsaved. Then, for each level column, rows 5 and 6
        ' are blanked and locked when its row 4 box holds 1, or unlocked otherwise, so the count
        ' cells follow the box.
        cmdSave.BackColor = Color.Yellow

        For c = 2 To 9

            gridlearners.Col = c
            gridlearners.Row = 4

            If gridlearners.Value = 1 Then

                gridlearners.SetText(c, 5, "")
                gridlearners.SetText(c, 6, "")

                ' Lock acts on the current Row and Col, so both are set before each change.
                For r = 5 To 6
                    gridlearners.Row = r
                    gridlearners.Col = c
                    gridlearners.Lock = True

                Next


            Else
                For r = 5 To 6
                    gridlearners.Row = r
                    gridlearners.Col = c
                    gridlearners.Lock = False

                Next

            End If
        Next

    End Sub

    Private Sub gridlearners_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles gridlearners.Enter
    End Sub

    Private Sub gridlearners_KeyDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_KeyDownEvent) Handles gridlearners.KeyDownEvent

    End Sub
    Private Sub gridlearners_RightClick(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_RightClickEvent) Handles gridlearners.RightClick
        MsgBox("Clicked")
    End Sub
    Private Sub Form_Load()
    End Sub
    Private Sub cmdPrintPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintPage.Click
        If cmdSave.BackColor = Color.Yellow Then
            ' Answering No reloads the grid from the database before printing, so the sheet shows
            ' the stored values and the unsaved edits are replaced in the grid, while the yellow
            ' marker stays set. Answering Yes prints the grid as edited.
            If MsgBox("You have NOT saved your data. Are you sure you want to print this page without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                getLearnerData()
                Me.Cursor = Cursors.WaitCursor
                gridlearners.PrintSheet()
                Me.Cursor = Cursors.Arrow
            Else
                Me.Cursor = Cursors.WaitCursor
                gridlearners.PrintSheet()
                Me.Cursor = Cursors.Arrow

            End If
        Else
            Me.Cursor = Cursors.WaitCursor
            gridlearners.PrintSheet()
            Me.Cursor = Cursors.Arrow
        End If
    End Sub
    Private Sub frmLearnerControl_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Artinsoft.VB6.Utils.MemoryHelper.ReleaseMemory()
    End Sub


    Private Sub frmLearnerControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        getLearnerData()
        ' The marker is reset after loading so the form opens in the saved state.
        cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor


    End Sub

    Private Sub getLearnerData()

        ' Clears the check boxes of row 4 and the count rows from column 2 onward.
        gridlearners.ClearRange(2, 4, 10, 7, True)
        Dim Sql As String
        Sql = "SELECT * FROM tbl_LearnerEnrolment Where NatEMIS = " & gEmisnumber & "  and  DataYear = " & gYear & " and captureCD = " & gcaptureID

        Dim dtLearners As DataTable = ExecuteSQL(Sql)

        For Each row As DataRow In dtLearners.Rows

            ' SetText takes the column first. Level code 3 lands in column 4, the inverse of the
            ' c - 1 used when saving.
            Dim c As Integer = row("levelcd") + 1
            Dim r As Integer

            ' Any gender code other than 1 goes to row 6.
            If row("genderCd") = 1 Then
                r = 5
            Else
                r = 6
            End If

            ' Stored zeros are left blank in the grid rather than shown as 0.
            If row("cellvalue").ToString <> "0" Then
                gridlearners.SetText(c, r, row("cellvalue"))
            End If
        Next
        Sql = "SELECT * FROM tbl_LearnerLevels Where NatEMIS = " & gEmisnumber & " and DataYear = " & gYear & " and captureCD = " & gcaptureID

        dtLearners = ExecuteSQL(Sql)

        For Each row As DataRow In dtLearners.Rows

            Dim c As Integer = row("LevelCD") + 1
            ' Level rows always go to the check box row 4, using the same column mapping as
            ' enrolment.
            Dim r As Integer = 4

            If row("CellValue").ToString <> "0" Then
                gridlearners.SetText(c, r, row("CellValue"))
            End If
        Next

    End Sub

    Private Sub gridlearners_Advance(ByVal sender As System.Object, ByVal e As AxFPSpread._DSpreadEvents_AdvanceEvent) Handles gridlearners.Advance
        cmdSave.BackColor = Color.Yellow

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' The grid is drawn to a bitmap at its on-screen size and placed 15 units from the page's
        ' top-left corner; the bitmap is disposed once drawn.
        Dim bm As New Bitmap(gridlearners.Width, gridlearners.Height)

        gridlearners.DrawToBitmap(bm, New Rectangle(0, 0, gridlearners.Width, gridlearners.Height))
        e.Graphics.DrawImage(bm, 15, 15)
        bm.Dispose()

    End Sub

    Private Sub gridlearners_ClickEvent(ByVal sender As Object, ByVal e As AxFPSpread._DSpreadEvents_ClickEvent) Handles gridlearners.ClickEvent

    End Sub

    Private Sub frmLearnerControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub frmLearnerControl_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing exits the whole application when gStatus is 0, unless Application.Exit itself
        ' triggered the close, which keeps Exit from being called again while it closes forms.
        ' Otherwise resetStatus runs.
        If gStatus = 0 And e.CloseReason <> CloseReason.ApplicationExitCall Then
            System.Windows.Forms.Application.Exit()
        Else
            resetStatus()
        End If
    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub gridlearners_EditChange(ByVal sender As Object, ByVal e As AxFPSpread._DSpreadEvents_EditChangeEvent) Handles gridlearners.EditChange

        ' Typing in a cell marks the data unsaved, as Advance and ButtonClicked also do.
        cmdSave.BackColor = Color.Yellow

    End Sub
End Class
