' Data captured (frmDataCaptured) and the change of a centre's EMIS number (frmEmisNumber).
Public Class DataCapturedTests

    ' Three centres of Gauteng, one with learners and staff, and one centre of another province.
    Private Shared Function OpenDataCaptured() As frmDataCaptured
        NewDatabase()
        AddCentre(700000002, "Soweto Centre", 7)
        AddCentre(700000001, "Alexandra Centre", 7)
        AddCentre(700000003, "Benoni Centre", 7)
        AddCentre(300000001, "Kimberley Centre", 3)
        ' CentreType 2 makes Benoni the list's "Private Centre"; the other two stay "Public
        ' Centre".
        Query("UPDATE tbl_General_Information SET CentreType = 2 WHERE NatEmis = 700000003")
        For Each table As String In {"tbl_LearnerEnrolment", "tbl_LearnerAges"}
            ' Soweto gets the same two rows, 12 and 8, in both learner tables, so its Enrolment
            ' Total and Age Total both come to 20. gYear is passed twice, once for each ? mark, in
            ' order.
            Query("INSERT INTO " & table & " (NatEMIS, ProvinceCD, CaptureCD, LevelCD, GenderCD, CellValue, DataYear) VALUES (700000002, 7, 1, 1, 1, 12, ?), (700000002, 7, 1, 2, 2, 8, ?)", gYear, gYear)
        Next
        ' A level row with CellValue 0 adds nothing to any total. It gives Soweto a row in the
        ' fifth table, which the delete and EMIS-change tests check.
        Query("INSERT INTO tbl_LearnerLevels (NatEMIS, ProvinceCD, CaptureCD, LevelCD, CellValue, DataYear) VALUES (700000002, 7, 1, 1, 0, ?)", gYear)
        ' Quantity 3 becomes Soweto's Total Staff. No other centre has staff rows.
        Query("INSERT INTO tbl_StaffCount (NatEMIS, StaffCategoryCD, GenderCD, RemunerationCD, DurationCD, AppointmentNatureCD, DataYear, Quantity, CaptureCD) VALUES (700000002, 1, 1, 1, 1, 1, ?, 3, 1)", gYear)
        Dim list As frmSelectSchool = Global.PELBELIO.My.MyProject.Forms.frmSelectSchool
        list.Show()
        ' The verification button opens Data captured over the list. The list stays disabled until
        ' the menu button is pressed.
        list.cmdVerification.PerformClick()
        Return Showing(Of frmDataCaptured)()
    End Function

    <Fact>
    Public Sub ShowsTheCountsAndTheCentresWithTheirTotals()
        Ui.Run(Sub()
                   Dim captured As frmDataCaptured = OpenDataCaptured()
                   Assert.False(Global.PELBELIO.My.MyProject.Forms.frmSelectSchool.Enabled)
                   ' General counts the three province 7 centres. Learner and Staff count only
                   ' centres that have such rows, here Soweto alone.
                   Assert.Equal({"3", "1", "1"}, {captured.txtGeneral.Text, captured.txtLearner.Text, captured.txtStaff.Text})
                   Dim list As DataGridView = captured.centreList
                   Assert.Equal({"Alexandra Centre", "Benoni Centre", "Soweto Centre"}, Column(list, 2))
                   Assert.Equal({"Public Centre", "Private Centre", "Public Centre"}, Column(list, 3))
                   ' Centres without rows show empty totals, not 0.
                   Assert.Equal({"", "", "20"}, Column(list, 4))
                   Assert.Equal({"", "", "20"}, Column(list, 5))
                   Assert.Equal({"", "", "3"}, Column(list, 6))

                   captured.optGen.Checked = True
                   Assert.True(list.Columns("Level").Visible)
                   captured.optLearner.Checked = True
                   Assert.False(list.Columns("Level").Visible)
                   Assert.True(list.Columns("EnrolmentTotal").Visible And list.Columns("AgeTotal").Visible)
                   ' Staff shows its own column and also hides the rows of centres without staff.
                   ' Only Soweto, the third row, stays visible.
                   captured.optStaff.Checked = True
                   Assert.True(list.Columns("TotalStaff").Visible)
                   Assert.Equal({False, False, True}, list.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Visible))
                   captured.optGen.Checked = True
                   Assert.True(list.Rows.Cast(Of DataGridViewRow)().All(Function(r) r.Visible))

                   captured.cmdMenu.PerformClick()
                   Assert.True(Global.PELBELIO.My.MyProject.Forms.frmSelectSchool.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintTakesTheListsVisibleColumnsAndRows()
        Ui.Run(Sub()
                   Dim captured As frmDataCaptured = OpenDataCaptured()
                   captured.optStaff.Checked = True
                   ' Cells takes only the visible columns and rows. The header's first cell, over
                   ' the row numbers, is empty. Soweto keeps its list number 3, so there are two
                   ' rows in all.
                   Dim table As List(Of String()) = DataGridViewPrinter.Cells(captured.centreList)
                   Assert.Equal({"", "Emis Number", "Centre Name", "Total Staff"}, table(0))
                   Assert.Equal({"3", "700000002", "Soweto Centre", "3"}, table(1))
                   Assert.Equal(2, table.Count)
               End Sub)
    End Sub

    ' Exports the list with one option to Centres.xls in a new folder, and gives the file's rows.
    Private Shared Function Export(ByVal captured As frmDataCaptured, ByVal choice As RadioButton) As String()
        ' Each export gets a new folder, so the test reads only the Centres.xls that this click
        ' wrote.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        choice.Checked = True
        captured.FolderBrowserDialog1.SelectedPath = folder
        ' OK accepts the folder. No declines to open the finished file, the question that ends
        ' each successful export.
        Using boxes As New Dialogs(DialogResult.OK, DialogResult.No)
            captured.cmdExport.PerformClick()
            Assert.Equal("Process completed, Would you like to open file?", boxes.Shown.Last())
        End Using
        ' Workbook.SaveAs writes each row as tab-separated text, so the file reads back line by
        ' line.
        Return IO.File.ReadAllLines(IO.Path.Combine(folder, "Centres.xls"))
    End Function

    <Fact>
    Public Sub ExportWritesTheListWithTheChosenColumns()
        Ui.Run(Sub()
                   Dim captured As frmDataCaptured = OpenDataCaptured()
                   ' General gives the Level column. The rows keep the list's numbers and its name
                   ' order.
                   Assert.Equal({vbTab & "Emis Number" & vbTab & "Centre Name" & vbTab & "Level",
                                 "1" & vbTab & "700000001" & vbTab & "Alexandra Centre" & vbTab & "Public Centre",
                                 "2" & vbTab & "700000003" & vbTab & "Benoni Centre" & vbTab & "Private Centre",
                                 "3" & vbTab & "700000002" & vbTab & "Soweto Centre" & vbTab & "Public Centre"}, Export(captured, captured.optGen))
                   Assert.Equal(vbTab & "Emis Number" & vbTab & "Centre Name" & vbTab & "Enrolment Total" & vbTab & "Age Total", Export(captured, captured.optLearner)(0))
                   ' The Staff export has only Soweto, still numbered 3.
                   Assert.Equal({vbTab & "Emis Number" & vbTab & "Centre Name" & vbTab & "Total Staff",
                                 "3" & vbTab & "700000002" & vbTab & "Soweto Centre" & vbTab & "3"}, Export(captured, captured.optStaff))
                   Assert.Null(Showing(Of Exporting)())
               End Sub)
    End Sub

    <Fact>
    Public Sub AFailedSaveOrCancellingTheFolderWritesNothing()
        Ui.Run(Sub()
                   Dim captured As frmDataCaptured = OpenDataCaptured()
                   Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
                   IO.Directory.CreateDirectory(folder)
                   captured.FolderBrowserDialog1.SelectedPath = folder
                   ' A folder where Centres.xls cannot be written.
                   IO.Directory.CreateDirectory(IO.Path.Combine(folder, "Centres.xls"))
                   ' Writing to a path that is a directory fails. The export must report the
                   ' failure, close Exporting and put the arrow cursor back.
                   Using boxes As New Dialogs(DialogResult.OK)
                       captured.cmdExport.PerformClick()
                       Assert.StartsWith("The file could not be saved.", boxes.Shown.Last())
                   End Using
                   Assert.Null(Showing(Of Exporting)())
                   Assert.Equal(Cursors.Arrow, captured.Cursor)
                   ' Cancel on the folder dialog writes nothing. The Centres.xls directory is not
                   ' a file, so GetFiles stays empty.
                   Using boxes As New Dialogs(DialogResult.Cancel)
                       captured.cmdExport.PerformClick()
                   End Using
                   Assert.Empty(IO.Directory.GetFiles(folder))
                   Assert.Null(Showing(Of Exporting)())
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheCentreAfterTwoYesAnswers()
        Ui.Run(Sub()
                   Dim captured As frmDataCaptured = OpenDataCaptured()
                   Using boxes As New Dialogs()
                       captured.cmdDelete.PerformClick()
                       Assert.Equal({"Please select a centre to delete."}, boxes.Shown)
                   End Using
                   ' Row 2 is Soweto Centre, the only centre with rows in every table.
                   ClickCell(captured.centreList, 2, 2)
                   ' The second confirmation is refused, so all three Gauteng centres remain.
                   Using boxes As New Dialogs(DialogResult.Yes, DialogResult.No)
                       captured.cmdDelete.PerformClick()
                   End Using
                   Assert.Equal(3, Query("SELECT * FROM tbl_General_Information WHERE ProvinceCD = 7").Rows.Count)
                   Using boxes As New Dialogs(DialogResult.Yes, DialogResult.Yes)
                       captured.cmdDelete.PerformClick()
                       Assert.Equal("The Centre has been successfully deleted.", boxes.Shown.Last())
                   End Using
                   ' Deletion removes Soweto's rows from all five tables, not only its general
                   ' information.
                   For Each table As String In {"tbl_General_Information", "tbl_LearnerAges", "tbl_LearnerEnrolment", "tbl_StaffCount", "tbl_LearnerLevels"}
                       Assert.Equal(0, Query("SELECT * FROM " & table & " WHERE NatEmis = 700000002").Rows.Count)
                   Next
                   Assert.Equal({"Alexandra Centre", "Benoni Centre"}, Column(captured.centreList, 2))
                   Assert.Equal("2", captured.txtGeneral.Text)
                   ' The deletion is logged in DataLogTable as 'Delete records' under the user
                   ' admin.
                   Assert.Equal(1, Query("SELECT * FROM DataLogTable WHERE DataTable = 'Delete records' AND Natemis = 700000002 AND UserName = 'admin'").Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeEmisAsksForACentreWhenTheListIsEmpty()
        Ui.Run(Sub()
                   ' No centres are added, so Data captured has no row to select.
                   NewDatabase()
                   Dim list As frmSelectSchool = Global.PELBELIO.My.MyProject.Forms.frmSelectSchool
                   list.Show()
                   list.cmdVerification.PerformClick()
                   Dim captured As frmDataCaptured = Showing(Of frmDataCaptured)()
                   Using boxes As New Dialogs()
                       captured.cmdChangeEMIS.PerformClick()
                       Assert.Equal({"Please select a centre to change."}, boxes.Shown)
                   End Using
                   Assert.Null(Showing(Of frmEmisNumber)())
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeEmisMovesTheCentresRowsToAFreeNumber()
        Ui.Run(Sub()
                   Dim captured As frmDataCaptured = OpenDataCaptured()
                   ' Row 2 is Soweto, whose number the change form shows as the original EMIS.
                   captured.centreList.CurrentCell = captured.centreList.Rows(2).Cells(1)
                   captured.cmdChangeEMIS.PerformClick()
                   Dim change As frmEmisNumber = Showing(Of frmEmisNumber)()
                   Assert.Equal("700000002", change.txtoriginalEMIS.Text)
                   Using boxes As New Dialogs()
                       change.txtNewEMIS.Text = "7000x"
                       change.cmdSAVE.PerformClick()
                       change.txtNewEMIS.Text = "700000001"
                       change.cmdSAVE.PerformClick()
                       ' "7000x" is refused for its letter. 700000001 is refused because Alexandra
                       ' Centre already has it.
                       Assert.Equal("The new EMIS number can only contain numbers.", boxes.Shown(0))
                       Assert.StartsWith("You already have a centre with the EMIS number 700000001", boxes.Shown(1))
                   End Using
                   Using boxes As New Dialogs()
                       change.txtNewEMIS.Text = "700000005"
                       change.cmdSAVE.PerformClick()
                   End Using
                   ' A free number is saved, and the change form closes.
                   Assert.True(change.IsDisposed)
                   ' Every table's rows move to 700000005, and none stay under 700000002.
                   For Each table As String In {"tbl_General_Information", "tbl_LearnerAges", "tbl_LearnerEnrolment", "tbl_StaffCount", "tbl_LearnerLevels"}
                       Assert.Equal(0, Query("SELECT * FROM " & table & " WHERE NatEmis = 700000002").Rows.Count)
                       Assert.NotEqual(0, Query("SELECT * FROM " & table & " WHERE NatEmis = 700000005").Rows.Count)
                   Next
                   ' The Data captured list is refreshed and shows the new number in column 1.
                   Assert.Contains("700000005", Column(Showing(Of frmDataCaptured)().centreList, 1))
               End Sub)
    End Sub
End Class
