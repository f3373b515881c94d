' Learner enrolment (frmLearnerControl) and learner ages, male (frmLearnerInfo1) and female (frmLearnerInfo12).
Public Class LearnerTests

    ''' <summary>
    ''' Gives a fresh database and sets the centre number that the learner pages read.
    ''' </summary>
    Private Shared Sub Centre()
        NewDatabase()
        gEmisnumber = 700000009
    End Sub

    ''' <summary>
    ''' Sets the centre number on each call, so reopening after the menu still loads this centre.
    ''' </summary>
    Private Shared Function OpenEnrolment() As frmLearnerControl
        gEmisnumber = 700000009
        Dim page As frmLearnerControl = Global.PELBELIO.My.MyProject.Forms.frmLearnerControl
        page.Show()
        Return page
    End Function

    <Fact>
    Public Sub EnrolmentSavesAndShowsItsFiguresAgain()
        Ui.Run(Sub()
                   Centre()
                   Dim page As frmLearnerControl = OpenEnrolment()
                   ' The second index picks the level and is one more than its LevelCD: 2 is level
                   ' 1 and 9 is level 8. The first index picks the gender: 5 is GenderCD 1 and 6
                   ' is GenderCD 2.
                   Enter(page.gridlearners, 5, 2, "12")
                   Enter(page.gridlearners, 6, 2, "9")
                   Enter(page.gridlearners, 5, 9, "4")
                   ' Any figure entered marks the page unsaved.
                   Assert.Equal(Color.Yellow, page.cmdSave.BackColor)
                   page.cmdSave.PerformClick()
                   ' The rows are ordered so that each joined "LevelCD GenderCD CellValue" string
                   ' lines up with the expected list.
                   Dim enrolment As DataTable = Query("SELECT LevelCD, GenderCD, CellValue FROM tbl_LearnerEnrolment WHERE NatEMIS = 700000009 AND DataYear = ? ORDER BY LevelCD, GenderCD", gYear)
                   Assert.Equal({"1 1 12", "1 2 9", "8 1 4"}, enrolment.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)))
                   ' A save writes one row per level to tbl_LearnerLevels, eight here, even for
                   ' levels with no figures.
                   Assert.Equal(8, Query("SELECT * FROM tbl_LearnerLevels WHERE NatEMIS = 700000009").Rows.Count)
                   ' One save writes two log rows across the tables named tbl_Learner.
                   Assert.Equal(2, Query("SELECT * FROM DataLogTable WHERE DataTable LIKE 'tbl_Learner%'").Rows.Count)
                   page.cmdMenu.PerformClick()
                   page = OpenEnrolment()
                   ' After reopening, the saved counts come back, and a cell that was never filled
                   ' stays empty rather than showing 0.
                   Assert.Equal({"12", "9", "4", ""}, {Cell(page.gridlearners, 5, 2), Cell(page.gridlearners, 6, 2), Cell(page.gridlearners, 5, 9), Cell(page.gridlearners, 6, 9)})
               End Sub)
    End Sub

    <Fact>
    Public Sub ALevelNotOfferedLosesAndLocksItsCountsAndSavesNone()
        Ui.Run(Sub()
                   Centre()
                   Dim page As frmLearnerControl = OpenEnrolment()
                   ' Counts go in at level 2 and level 3, and then level 2 is ticked on row 4.
                   Enter(page.gridlearners, 5, 3, "7")
                   Enter(page.gridlearners, 5, 4, "5")
                   ' Ticking a level's row 4 cell clears that level's counts and sets the grid's
                   ' Lock.
                   Enter(page.gridlearners, 4, 3, True)
                   Assert.Equal("", Cell(page.gridlearners, 5, 3))
                   Assert.True(page.gridlearners.Lock)
                   ' Entered again after the tick, the count is still not saved.
                   Enter(page.gridlearners, 6, 3, "2")
                   page.cmdSave.PerformClick()
                   ' Only level 3's count is saved, and level 2 is left out even for the count
                   ' entered after the tick.
                   Assert.Equal({3L}, Query("SELECT LevelCD FROM tbl_LearnerEnrolment").Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
                   ' The tick is stored as 1 for level 2 in tbl_LearnerLevels.
                   Assert.Equal(1L, Query("SELECT CellValue FROM tbl_LearnerLevels WHERE LevelCD = 2").Rows(0)(0))
                   page.cmdMenu.PerformClick()
                   page = OpenEnrolment()
                   ' After reloading, the ticked level reads "1", an unticked one reads "0", and
                   ' level 3's count is still there.
                   Assert.Equal({"1", "0", "5"}, {Cell(page.gridlearners, 4, 3), Cell(page.gridlearners, 4, 4), Cell(page.gridlearners, 5, 4)})
               End Sub)
    End Sub

    ''' <summary>
    ''' Shown when leaving with unsaved changes. Unbalanced is shown when the age totals differ from
    ''' the enrolment.
    ''' </summary>
    Private Const Unsaved As String = "You have NOT saved your data. Are you sure you want to exit without saving?"
    Private Const Unbalanced As String = "Your totals do not balance the control table. Are you sure you want to continue?"

    ''' <summary>
    ''' Seeds enrolment directly with CaptureCD 1 for the data year, so the age pages have a figure
    ''' to balance against.
    ''' </summary>
    Private Shared Sub Enrolment(ByVal gender As Integer, ByVal level As Integer, ByVal learners As Integer)
        Query("INSERT INTO tbl_LearnerEnrolment (NatEMIS, ProvinceCD, CaptureCD, LevelCD, GenderCD, CellValue, DataYear) VALUES (700000009, 7, 1, ?, ?, ?, ?)", level, gender, learners, gYear)
    End Sub

    <Fact>
    Public Sub MaleAgesShowBirthYearsAndEnrolmentAndSaveWhenBalanced()
        Ui.Run(Sub()
                   Centre()
                   Enrolment(1, 1, 5)
                   Dim page As frmLearnerInfo1 = Global.PELBELIO.My.MyProject.Forms.frmLearnerInfo1
                   page.Show()
                   Dim grid As AxFPSpread.AxvaSpread = page.gridLearners
                   ' The first index sets the age, and the birth year is gYear minus (index + 12).
                   ' So 3 is age 15, shown with "=>"; 4 is age 16; 43 is age 55; and 44 is the
                   ' open end, age 56, shown with "<=".
                   Assert.Equal({"=>" & (gYear - 15), CStr(gYear - 16), CStr(gYear - 55), "<=" & (gYear - 56)}, {Cell(grid, 3, 1), Cell(grid, 4, 1), Cell(grid, 43, 1), Cell(grid, 44, 1)})
                   ' Row 46 shows the seeded enrolment: 5 for level 1, in column 3, which is the
                   ' level plus 2.
                   Assert.Equal("5", Cell(grid, 46, 3))
                   Enter(grid, 3, 3, "2")
                   ' With 2 of 5 entered, leaving first asks about unsaved data. A No runs the
                   ' save, which finds the totals out of balance and asks again, and the second No
                   ' stops it.
                   Using boxes As New Dialogs(DialogResult.No, DialogResult.No)
                       page.cmdPrevious.PerformClick()
                       Assert.Equal({Unsaved, Unbalanced}, boxes.Shown)
                   End Using
                   Enter(grid, 44, 3, "3")
                   ' Row 45 totals the ages and row 47 is the enrolment minus that total: 5 - 5
                   ' gives "0".
                   Assert.Equal({"5", "0"}, {Cell(grid, 45, 3), Cell(grid, 47, 3)})
                   Using boxes As New Dialogs()
                       ' A balanced save asks nothing.
                       page.cmdSave.PerformClick()
                       Assert.Empty(boxes.Shown)
                   End Using
                   Dim ages As DataTable = Query("SELECT LevelCD, GenderCD, YearofBirth, AgeinYears, CellValue FROM tbl_LearnerAges ORDER BY AgeinYears")
                   ' Each age cell saves its level, gender, birth year, age and count: index 3
                   ' saves age 15 with birth year gYear - 15.
                   Assert.Equal({1L, 1L, CLng(gYear - 15), 15L, 2L}, ages.Rows(0).ItemArray)
                   Assert.Equal({1L, 1L, CLng(gYear - 56), 56L, 3L}, ages.Rows(1).ItemArray)
                   ' The log table name carries the page's gender.
                   Assert.Equal(1, Query("SELECT * FROM DataLogTable WHERE DataTable = 'tbl_LearnerAges - Male'").Rows.Count)
                   page.cmdMenu.PerformClick()
                   ' Set again before reopening so that the page loads this centre.
                   gEmisnumber = 700000009
                   page = Global.PELBELIO.My.MyProject.Forms.frmLearnerInfo1
                   page.Show()
                   Assert.Equal({"2", "3", "0"}, {Cell(page.gridLearners, 3, 3), Cell(page.gridLearners, 44, 3), Cell(page.gridLearners, 47, 3)})
               End Sub)
    End Sub

    <Fact>
    Public Sub AgesThatDoNotBalanceTheEnrolmentAskBeforeSaving()
        Ui.Run(Sub()
                   Centre()
                   Enrolment(2, 4, 6)
                   Dim page As frmLearnerInfo12 = Global.PELBELIO.My.MyProject.Forms.frmLearnerInfo12
                   page.Show()
                   ' The female page uses the same age rows as the male page.
                   Assert.Equal({"=>" & (gYear - 15), "<=" & (gYear - 56)}, {Cell(page.gridLearners, 3, 1), Cell(page.gridLearners, 44, 1)})
                   ' Index 10 is age 22, and column 6 is level 4. Against an enrolment of 6, row
                   ' 47 becomes 6 - 4 = 2.
                   Enter(page.gridLearners, 10, 6, "4")
                   Assert.Equal("2", Cell(page.gridLearners, 47, 6))
                   ' Save with unbalanced totals asks only the balance question. The menu asks
                   ' about unsaved data first and, on No, runs the save, which asks the balance
                   ' question again.
                   Using boxes As New Dialogs(DialogResult.No, DialogResult.No, DialogResult.No)
                       page.cmdSave.PerformClick()
                       page.cmdMenu.PerformClick()
                       Assert.Equal({Unbalanced, Unsaved, Unbalanced}, boxes.Shown)
                   End Using
                   ' The No answers leave the page open and nothing saved.
                   Assert.True(page.Visible)
                   Assert.Equal(0, Query("SELECT * FROM tbl_LearnerAges").Rows.Count)
                   ' Another capture's figures for the centre are not this page's to replace.
                   Query("INSERT INTO tbl_LearnerAges (NatEMIS, ProvinceCD, CaptureCD, LevelCD, GenderCD, AgeinYears, CellValue, DataYear) VALUES (700000009, 7, 2, 1, 2, 30, 9, ?)", gYear)
                   ' Yes to the balance question saves anyway.
                   Using boxes As New Dialogs(DialogResult.Yes)
                       page.cmdSave.PerformClick()
                   End Using
                   ' Saved under CaptureCD 1 as level 4, gender 2, age 22 and count 4.
                   Assert.Equal({4L, 2L, 22L, 4L}, Query("SELECT LevelCD, GenderCD, AgeinYears, CellValue FROM tbl_LearnerAges WHERE CaptureCD = 1").Rows(0).ItemArray)
                   ' The row for CaptureCD 2 is kept, so the save replaces only rows of the
                   ' capture it writes.
                   Assert.Equal(1, Query("SELECT * FROM tbl_LearnerAges WHERE CaptureCD = 2").Rows.Count)
                   Assert.Equal(1, Query("SELECT * FROM DataLogTable WHERE DataTable = 'tbl_LearnerAges - Female'").Rows.Count)
                   page.cmdMenu.PerformClick()
                   gEmisnumber = 700000009
                   page = Global.PELBELIO.My.MyProject.Forms.frmLearnerInfo12
                   page.Show()
                   ' Reopened, both the entered count and the enrolment show again.
                   Assert.Equal({"4", "6"}, {Cell(page.gridLearners, 10, 6), Cell(page.gridLearners, 46, 6)})
               End Sub)
    End Sub
End Class
