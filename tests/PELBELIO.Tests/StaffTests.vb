' Staff (frmGeneralInfo): the staff sheet, saved to tbl_StaffCount and shown again.
Public Class StaffTests

    ''' <summary>
    ''' Set before Show, so the page saves and reloads figures for centre 700000009, which the
    ''' queries below filter on.
    ''' </summary>
    Private Shared Function OpenStaff() As frmGeneralInfo
        gEmisnumber = 700000009
        Dim page As frmGeneralInfo = Global.PELBELIO.My.MyProject.Forms.frmGeneralInfo
        page.Show()
        Return page
    End Function

    <Fact>
    Public Sub SavesTheFiguresAndShowsThemAgain()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim page As frmGeneralInfo = OpenStaff()
                   ' A freshly loaded page has no unsaved edits, and entering figures turns the
                   ' save button yellow.
                   Assert.NotEqual(Color.Yellow, page.cmdSave.BackColor)
                   Enter(page.gridStaff, 5, 4, "3")
                   Enter(page.gridStaff, 10, 11, "1")
                   Enter(page.gridStaff, 15, 4, "2")
                   Assert.Equal(Color.Yellow, page.cmdSave.BackColor)
                   page.cmdSave.PerformClick()
                   ' Three filled cells give three rows for the current year, under gcaptureID 1
                   ' as Ui.Run sets it.
                   Assert.Equal(3, Query("SELECT * FROM tbl_StaffCount WHERE NatEMIS = 700000009 AND DataYear = ? AND CaptureCD = 1", gYear).Rows.Count)
                   ' The save logs one entry for the table, not one per row.
                   Assert.Equal(1, Query("SELECT * FROM DataLogTable WHERE DataTable = 'tbl_StaffCount'").Rows.Count)
                   page.cmdMenu.PerformClick()
                   page = OpenStaff()
                   ' Cell (5,5) was never filled and reads back empty, so each figure lands only
                   ' in its own cell.
                   Assert.Equal({"3", "1", "2", ""}, {Cell(page.gridStaff, 5, 4), Cell(page.gridStaff, 10, 11), Cell(page.gridStaff, 15, 4), Cell(page.gridStaff, 5, 5)})
                   Assert.NotEqual(Color.Yellow, page.cmdSave.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub EachCellMapsToItsCodesAndBack()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim page As frmGeneralInfo = OpenStaff()
                   ' Management, temporary (row 8), paid by others, part-time, male (column 10).
                   Enter(page.gridStaff, 8, 10, "4")
                   ' Management volunteers, female (row 17).
                   Enter(page.gridStaff, 17, 4, "6")
                   ' A zero is not saved: only two rows come back, and on reload this cell is
                   ' empty, not 0.
                   Enter(page.gridStaff, 9, 4, "0")
                   page.cmdSave.PerformClick()
                   Dim rows As DataTable = Query("SELECT StaffCategoryCD, GenderCD, RemunerationCD, DurationCD, AppointmentNatureCD, Quantity FROM tbl_StaffCount ORDER BY Quantity")
                   ' SQLite integers come back as Long. Ordering by Quantity puts the 4 first, and
                   ' the volunteer row stores 0 for duration and appointment nature.
                   Assert.Equal({2L, 2L, 2L, 2L, 1L, 4L}, rows.Rows(0).ItemArray)
                   Assert.Equal({2L, 2L, 3L, 0L, 0L, 6L}, rows.Rows(1).ItemArray)
                   Assert.Equal(2, rows.Rows.Count)
                   page.cmdMenu.PerformClick()
                   page = OpenStaff()
                   Assert.Equal({"4", "6", ""}, {Cell(page.gridStaff, 8, 10), Cell(page.gridStaff, 17, 4), Cell(page.gridStaff, 9, 4)})
               End Sub)
    End Sub
End Class
