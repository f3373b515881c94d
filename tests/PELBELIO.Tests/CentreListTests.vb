' The centre list (frmSelectSchool): finding, selecting and adding a centre, and leaving.
Public Class CentreListTests

    ''' <summary>
    ''' Four centres are added out of name and EMIS order. Three are in province 7 and Kimberley is
    ''' in province 3; the tests expect the list to show only the three of province 7.
    ''' </summary>
    Private Shared Function OpenList() As frmSelectSchool
        NewDatabase()
        AddCentre(700000002, "Soweto Centre", 7)
        AddCentre(700000001, "Alexandra Centre", 7)
        AddCentre(710000003, "Benoni Centre", 7)
        AddCentre(300000001, "Kimberley Centre", 3)
        Dim list As frmSelectSchool = Global.PELBELIO.My.MyProject.Forms.frmSelectSchool
        list.Show()
        Return list
    End Function

    <Fact>
    Public Sub ListsTheProvincesCentresByEmisByNameOrAll()
        Ui.Run(Sub()
                   Dim list As frmSelectSchool = OpenList()
                   ' Sorted by name, the list reads Alexandra, Benoni, Soweto. Kimberley is left
                   ' out, so txtCentres reads 3.
                   Assert.Equal({"Alexandra Centre", "Benoni Centre", "Soweto Centre"}, Column(list.DataGridView1, 3))
                   Assert.Equal("3", list.txtCentres.Text)
                   list.txtSearch.Text = "70"
                   list.cmdSearch.PerformClick()
                   ' An EMIS search on "70" keeps 700000001 and 700000002 but drops 710000003,
                   ' whose digits begin with 71.
                   Assert.Equal({"700000001", "700000002"}, Column(list.DataGridView1, 2))
                   list.optName.Checked = True
                   list.txtSearch.Text = "be"
                   list.cmdSearch.PerformClick()
                   ' The lowercase "be" still finds "Benoni", so the name search ignores case.
                   ' Kimberley Centre also contains "be" but is outside the province, so the count
                   ' is 1.
                   Assert.Equal({"Benoni Centre"}, Column(list.DataGridView1, 3))
                   Assert.Equal("1", list.txtCentres.Text)
                   list.optAll.Checked = True
                   list.cmdSearch.PerformClick()
                   ' All brings back the three centres, numbered 1 to 3 in column 0.
                   Assert.Equal({"1", "2", "3"}, Column(list.DataGridView1, 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub ASectionOpensOnlyForASelectedCentre()
        Ui.Run(Sub()
                   Dim list As frmSelectSchool = OpenList()
                   Using boxes As New Dialogs()
                       ' Each of the six section buttons is clicked before any row is chosen, and
                       ' each must give the same refusal.
                       For Each section As Button In {Find(Of Button)(list, "_cmdMenu_0"), list.cmdStaff_Table, list.cmdlearners, list.cmdLearner_Age, list.cmd_Learner_Age, list.cmdSatellites}
                           section.PerformClick()
                       Next
                       Assert.Equal(Enumerable.Repeat("Please select a centre to continue.", 6), boxes.Shown)
                   End Using
                   ' Row 1 of the name-sorted list is Benoni Centre. Selecting it sets
                   ' gEmisnumber, a Double, to 710000003 and puts that EMIS in the title.
                   ClickCell(list.DataGridView1, 1, 3)
                   Assert.Equal(710000003.0, gEmisnumber)
                   Assert.EndsWith("EMIS = 710000003", list.Text)
                   Assert.Equal("Benoni Centre", list.txtSchoolName.Text)
                   ' With a centre chosen, the first menu button opens General information for
                   ' that centre and disposes the list.
                   Find(Of Button)(list, "_cmdMenu_0").PerformClick()
                   Dim general As frmGeneralInfo2 = Showing(Of frmGeneralInfo2)()
                   Assert.Equal("Benoni Centre", general.CentreName.Text)
                   Assert.True(list.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddTakesOnlyANineDigitEmisNumber()
        Ui.Run(Sub()
                   Dim list As frmSelectSchool = OpenList()
                   ' The first entry is too short and the second has a letter, so both are
                   ' refused. The third has nine digits and is accepted.
                   Using boxes As New Dialogs("12345", DialogResult.OK, "70000000x", DialogResult.OK, "700000009")
                       list.cmdAdd.PerformClick()
                       list.cmdAdd.PerformClick()
                       Assert.Null(Showing(Of frmGeneralInfo2)())
                       list.cmdAdd.PerformClick()
                       Assert.Equal(2, boxes.Shown.Where(Function(text) text.StartsWith("The EMIS number you entered is incorrect.")).Count())
                   End Using
                   ' The accepted number becomes the current EMIS, and General information opens
                   ' with no centre name.
                   Assert.Equal(700000009.0, gEmisnumber)
                   Assert.Equal("", Showing(Of frmGeneralInfo2)().CentreName.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksFirstThenEndsTheProgram()
        Ui.Run(Sub()
                   Dim list As frmSelectSchool = OpenList()
                   ' The first exit meets No, so only the question appears and the list stays. The
                   ' second meets Yes, and the list is disposed.
                   Using boxes As New Dialogs(DialogResult.No, DialogResult.Yes)
                       list.cmdDone.PerformClick()
                       Assert.Equal({"Are you sure you want to exit the program?"}, boxes.Shown)
                       Assert.True(list.Visible)
                       list.cmdDone.PerformClick()
                   End Using
                   Assert.True(list.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReturnGoesBackToTheLogin()
        Ui.Run(Sub()
                   Dim list As frmSelectSchool = OpenList()
                   list.cmdReturn.PerformClick()
                   Assert.True(list.IsDisposed)
                   Assert.NotNull(Showing(Of frmPasswordExisting)())
               End Sub)
    End Sub
End Class
