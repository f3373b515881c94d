' Captures female learner counts for one school in a spreadsheet grid, one cell per age and level,
' and stores them in tbl_LearnerAges. On load it reads the saved age counts, and the enrolment
' totals into row 46, then fills column 1 with birth years worked out from column 12. Editing any
' cell turns the Save button yellow, and the Menu, Previous and Print handlers treat that colour
' as the only unsaved-changes flag. Saving checks that columns 3 to 10 of row 47 all read zero,
' asks the user if they do not, deletes the school's female rows, reinserts the non-empty cells
' and writes a log entry.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmLearnerInfo12
    Inherits System.Windows.Forms.Form
    Dim visualControls() As String = New String() {"components", "ToolTipMain", "cmdPrintPage", "cmdPrevious", "cmdMenu", "cmdSave", "cmdNext", "lblTab", "lblEnter", "Frame2", "gridLearners", "Frame1", "commandButtonHelper1"}

    ''' <summary>
    ''' Shared default instance, so other forms can reach this form without holding a reference.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmLearnerInfo12
    ''' <summary>
    ''' True only while DefInstance is running CreateInstance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Builds a new form when none exists or the previous one was closed and disposed, so each
    ''' navigation after a Close gets a fresh instance.
    ''' </summary>
    Public Shared Property DefInstance() As frmLearnerInfo12
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmLearnerInfo12)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Shared Function CreateInstance() As frmLearnerInfo12
        Dim theInstance As frmLearnerInfo12 = New frmLearnerInfo12()
        ' Form_Load has an empty body, so the grid is actually filled by the Load event handler
        ' when the form is first shown.
        theInstance.Form_Load()
        Return theInstance
    End Function

    ''' <summary>
    ''' Runs Form_Load again and, when asked, attaches the Activated and Closed handlers to this
    ''' instance.
    ''' </summary>
    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        Form_Load()
        If addEvents Then
            AddHandler Me.Activated, AddressOf frmLearnerInfo12_Activated
            AddHandler Me.Closed, AddressOf frmLearnerInfo12_Closed
        End If
    End Sub

    Private Sub cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMenu.Click
        ' A yellow Save button means a cell was edited after the last load or save; EditChange
        ' sets it and a successful save resets it.
        If Me.cmdSave.BackColor = System.Drawing.Color.Yellow Then
            ' Answering No means "do not leave unsaved", so this branch saves first and then
            ' leaves; answering Yes leaves without saving.
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                Dim TotalValue As Integer
                Dim validValue As Boolean
                Dim rowvalue As Integer
                Dim colvalue As Integer
                ' The unsaved-data check on leaving reads the balance row 47, as Save does.
                rowvalue = 47
                ' validValue starts False and stays True only if every column from 3 to 10 reads
                ' zero; a value that cannot be read as an Integer counts as zero. For example, 3
                ' in column 5 stops the loop there with False, which triggers the prompt.
                For colvalue = 3 To 10
                    Me.gridLearners.Row = rowvalue
                    Me.gridLearners.Col = colvalue
                    Try
                        TotalValue = Me.gridLearners.Value
                    Catch ex As Exception
                        TotalValue = 0
                    End Try
                    If TotalValue = 0 Then
                        validValue = True
                    Else : validValue = False
                        Exit For
                    End If
                Next
                If validValue = True Then
                    saveLearnerInfo12()
                Else
                    If MsgBox("Your totals do not balance the control table. Are you sure you want to continue?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                        saveLearnerInfo12()
                    Else : Exit Sub
                    End If

                End If
                ' The log entry is written whether the totals balanced or the user chose to
                ' continue anyway.
                Call SaveLogData(g_user, g_usercode, "tbl_LearnerAges - Female", gEmisnumber, Now)

                Me.cmdSave.BackColor = Control.DefaultBackColor
                Me.Cursor = Cursors.Arrow
                ' FormClosing quits the whole application when gStatus is 0, so setStatus runs
                ' before Close.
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

    Private Sub cmdPrevious_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrevious.Click
        If Me.cmdSave.BackColor = System.Drawing.Color.Yellow Then
            ' Follows the same save-then-leave flow as the Menu button, but returns to
            ' frmLearnerInfo1 instead.
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                Dim TotalValue As Integer
                Dim validValue As Boolean
                Dim rowvalue As Integer
                Dim colvalue As Integer
                rowvalue = 47
                For colvalue = 3 To 10
                    Me.gridLearners.Row = rowvalue
                    Me.gridLearners.Col = colvalue
                    Try
                        TotalValue = Me.gridLearners.Value
                    Catch ex As Exception
                        TotalValue = 0
                    End Try
                    If TotalValue = 0 Then
                        validValue = True
                    Else : validValue = False
                        Exit For
                    End If
                Next
                If validValue = True Then
                    saveLearnerInfo12()
                Else
                    If MsgBox("Your totals do not balance the control table. Are you sure you want to continue?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                        saveLearnerInfo12()
                    Else : Exit Sub
                    End If

                End If
                Call SaveLogData(g_user, g_usercode, "tbl_LearnerAges - Female", gEmisnumber, Now)

                Me.cmdSave.BackColor = Control.DefaultBackColor
                Me.Cursor = Cursors.Arrow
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

    Private Sub cmdPrintPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintPage.Click
        If Me.cmdSave.BackColor = System.Drawing.Color.Yellow Then
            ' Answering No reloads the grid from the database, which drops the on-screen edits,
            ' and rebuilds the year column before printing; the Save button stays yellow.
            ' Answering Yes prints the edited grid as it is.
            If MsgBox("You have NOT saved your data. Are you sure you want to print this page without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                getLearnerInfo12()
                EnumerateYear()
                Me.Cursor = Cursors.WaitCursor
                Me.gridLearners.PrintSheet()
                Me.Cursor = Cursors.Arrow
            Else
                Me.Cursor = Cursors.WaitCursor
                Me.gridLearners.PrintSheet()
                Me.Cursor = Cursors.Arrow
            End If
        Else
            Me.Cursor = Cursors.WaitCursor
            Me.gridLearners.PrintSheet()
            Me.Cursor = Cursors.Arrow
        End If
    End Sub

    ''' <summary>
    ''' Uses the same row 47 balance check as the leaving handlers, but restores the arrow cursor
    ''' when the user declines.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        Me.Cursor = Cursors.WaitCursor
        Dim TotalValue As Integer
        Dim validValue As Boolean
        Dim rowvalue As Integer
        Dim colvalue As Integer
        rowvalue = 47
        For colvalue = 3 To 10
            Me.gridLearners.Row = rowvalue
            Me.gridLearners.Col = colvalue
            Try
                TotalValue = Me.gridLearners.Value
            Catch ex As Exception
                TotalValue = 0
            End Try
            If TotalValue = 0 Then
                validValue = True
            Else : validValue = False
                Exit For
            End If
        Next
        If validValue = True Then
            saveLearnerInfo12()
        Else
            If MsgBox("Your totals do not balance the control table. Are you sure you want to continue?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                saveLearnerInfo12()
            Else
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If

        End If
        Call SaveLogData(g_user, g_usercode, "tbl_LearnerAges - Female", gEmisnumber, Now)
        Me.cmdSave.BackColor = Control.DefaultBackColor
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Grid rows 3 to 44 stand for ages 15 to 56, and columns 3 to 10 stand for LevelCD 1 to 8.
    ''' GenderCd is fixed at 2.
    ''' </summary>
    Private Sub saveLearnerInfo12()

        Dim LevelCD As Integer
        Dim GenderCd As Integer = 2
        Dim AgeInYears As Integer = 15
        Dim YearOfBirth As Integer
        Dim value As String
        Dim mCol As Integer
        Dim mRow As Integer

        ' With gYear 2020, row 3 is stored as age 15 born in 2005, and row 10 as age 22 born in
        ' 1998.
        YearOfBirth = gYear - AgeInYears

        ' All female rows for this school, province, year and capture are deleted before the
        ' inserts, so cells left blank or zero end up with no row rather than keeping their old value.
        DataAccess.ExecuteNonResultQuery("Delete * from tbl_LearnerAges where NatEMis = " & CInt(gEmisnumber) & " and gendercd = 2" & " and ProvinceCD = " & gProvCD & " and datayear = " & gYear & " and captureCD = " & gcaptureID)

        ' getLearnerInfo12 reverses this mapping, so these row and column offsets must change
        ' together with the ones there.
        For mRow = 3 To 44
            For mCol = 3 To 10
                LevelCD = mCol - 2
                gridLearners.Col = mCol
                gridLearners.Row = mRow
                value = gridLearners.Value.ToString
                ' Cells holding "0" or nothing are skipped, and Val turns any other text into the
                ' number that is stored.
                If value <> "0" Then
                    If value <> "" Then
                        DataAccess.ExecuteNonResultQuery("Insert Into tbl_LearnerAges(NatEMis,ProvinceCD,CaptureCD,LevelCd,GenderCD,YearofBirth,AgeinYears,Cellvalue,Datayear)VALUES(" & gEmisnumber & "," & gProvCD & "," & gcaptureID & "," & LevelCD & "," & GenderCd & "," & YearOfBirth & "," & AgeInYears & "," & Val(value) & "," & gYear & ")")
                    End If
                End If
            Next
            ' Each row further down the grid is one year older and was born one year earlier.
            YearOfBirth = YearOfBirth - 1
            AgeInYears = AgeInYears + 1
        Next
    End Sub

    ''' <summary>
    ''' Records this form as the helper's current active form whenever it gains focus.
    ''' </summary>
    Private Sub frmLearnerInfo12_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then
            Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
        End If
    End Sub

    Private Sub Form_Load()

    End Sub

    ''' <summary>
    ''' Any edit in the grid marks the data as unsaved.
    ''' </summary>
    Private Sub gridLearners_EditChange(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_EditChangeEvent) Handles gridLearners.EditChange
        Me.cmdSave.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub gridLearners_KeyDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_KeyDownEvent) Handles gridLearners.KeyDownEvent

    End Sub

    Private Sub gridLearners_RightClick(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_RightClickEvent) Handles gridLearners.RightClick
    End Sub

    Private Sub frmLearnerInfo12_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Asks the helper to release memory once the form has closed.
        Artinsoft.VB6.Utils.MemoryHelper.ReleaseMemory()
    End Sub
    ''' <summary>
    ''' Loads the stored counts first and then writes the birth-year labels into column 1, which the
    ''' clearing step does not touch.
    ''' </summary>
    Private Sub frmLearnerInfo12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call getLearnerInfo12()
        Call EnumerateYear()

    End Sub
    ''' <summary>
    ''' For each row from 3 to 44, reads the age label in column 12 and writes gYear minus that age
    ''' into column 1. A label of four or more characters uses its third and fourth characters:
    ''' "ab15" gives 15, so with gYear 2020 the row shows 2005. A shorter label such as "15" is used
    ''' whole.
    ''' </summary>
    Private Sub EnumerateYear()
        Dim age As Integer
        Dim col As Integer
        Dim row As Integer
        Dim rYear As String = ""
        age = 0
        col = 1
        For row = 3 To 44
            rYear = ""
            age = 0
            Me.gridLearners.Row = row
            Me.gridLearners.Col = 12
            rYear = Me.gridLearners.Value.ToString
            If rYear.Length >= 4 Then
                age = rYear.Substring(2, 2)
            Else
                age = rYear
            End If
            ' rYear is reused here to hold the computed birth year as text.
            rYear = gYear - age
            Me.gridLearners.SetText(col, row, rYear)
        Next
        Me.gridLearners.Col = 1
        Me.gridLearners.Row = 3
        ' Reads back the years just written, so the first row shows, for example, "=>2005" and the
        ' last row shows "<=" before its year.
        rYear = "=>" & Me.gridLearners.Value.ToString
        Me.gridLearners.SetText(col, 3, rYear)

        Me.gridLearners.Col = 1
        Me.gridLearners.Row = 44
        rYear = "<=" & Me.gridLearners.Value.ToString
        Me.gridLearners.SetText(col, 44, rYear)
    End Sub
    Private Sub getLearnerInfo12()
        ' Clears columns 3 to 11 of rows 3 to 47, including the enrolment row 46 and row 47,
        ' before the stored values are written in again.
        Me.gridLearners.ClearRange(3, 3, 11, 47, True)
        Dim sSQL As String
        Dim data As DataTable
        Dim row As DataRow
        Dim mcol As Integer
        Dim mrow As Integer
        sSQL = "Select * from tbl_LearnerAges where NatEMIS = " & gEmisnumber & " and gendercd = 2 and captureCD = " & gcaptureID & " and datayear = " & gYear
        data = DataAccess.ExecuteSQL(sSQL)
        For Each row In data.Rows
            ' Inverse of the save mapping: LevelCd 1 goes to column 3 and age 15 goes to row 3. An
            ' age below 15 would land above the captured rows, for example age 14 in row 2.
            mcol = CInt(row.Item("LevelCd")) + 2
            mrow = CInt(row.Item("AgeinYears")) - 12

            gridLearners.SetText(mcol, mrow, row.Item("Cellvalue"))
        Next
        ' Female enrolment totals for each level go into row 46; nothing on this form writes them
        ' back.
        sSQL = "SELECT * FROM tbl_LearnerEnrolment WHERE NatEMIS = " & gEmisnumber & " and datayear = " & gYear & " and captureCD = " & gcaptureID & " and gendercd = 2"
        data = DataAccess.ExecuteSQL(sSQL)
        For Each row In data.Rows
            mcol = CInt(row.Item("LevelCd")) + 2
            mrow = 46
            gridLearners.SetText(mcol, mrow, row.Item("Cellvalue"))
        Next

    End Sub

    Private Sub gridLearners_ClickEvent(ByVal sender As Object, ByVal e As AxFPSpread._DSpreadEvents_ClickEvent) Handles gridLearners.ClickEvent

    End Sub

    Private Sub frmLearnerInfo12_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Closing by any means other than Application.Exit ends the application while gStatus is 0;
    ''' otherwise resetStatus is called.
    ''' </summary>
    Private Sub frmLearnerInfo12_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If gStatus = 0 And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Windows.Forms.Application.Exit()
        Else
            Call resetStatus()
        End If
    End Sub

    Private Sub gridLearners_Advance(ByVal sender As Object, ByVal e As AxFPSpread._DSpreadEvents_AdvanceEvent) Handles gridLearners.Advance

    End Sub
End Class
