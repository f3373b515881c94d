' Satellites (frmSatellite): listing, adding, viewing, updating and deleting a centre's satellites.
Public Class SatelliteTests

    ''' <summary>
    ''' The centre row is added with province 7, and the centre name box is filled before the page
    ''' is shown.
    ''' </summary>
    Private Shared Function OpenSatellites() As frmSatellite
        NewDatabase()
        AddCentre(700000009, "Tembisa Centre", 7)
        gEmisnumber = 700000009
        Dim page As frmSatellite = Global.PELBELIO.My.MyProject.Forms.frmSatellite
        page.txtCentreName.Text = "Tembisa Centre"
        page.Show()
        Return page
    End Function

    Private Shared Sub FillIn(ByVal page As frmSatellite, Optional ByVal name As String = "Ivory Park")
        ' Clicks New first so that each call starts a new satellite. The name parameter lets a
        ' test add a second one.
        page.cmdNew_Satellite.PerformClick()
        page.txtSatelliteName.Text = name
        page.cboProvince.Text = "Gauteng"
        page.txtTownOrCityOrVillage.Text = "Ivory Park"
        page.txtPostalCode2.Text = "1689"
        page.txtSatelliteTelephone.Text = "0113101234"
        page.cboInternetAccess.Text = "Yes"
        page.txtHours.Text = "4"
        page.txtLongitude.Text = "28.19"
        page.txtLatitude.Text = "-26.0"
    End Sub

    Private Shared Function Save(ByVal page As frmSatellite) As String()
        ' Collects the messages shown while Save runs and returns them as an array.
        Using boxes As New Dialogs()
            page.cmdSave.PerformClick()
            Return boxes.Shown.ToArray()
        End Using
    End Function

    Private Shared Function Satellites() As DataTable
        Return Query("SELECT * FROM tbl_Satellite WHERE NatEMIS = 700000009")
    End Function

    <Fact>
    Public Sub AddsShowsUpdatesAndDeletesASatellite()
        Ui.Run(Sub()
                   Dim page As frmSatellite = OpenSatellites()
                   FillIn(page)
                   Assert.Empty(Save(page))
                   Dim row As DataRow = Satellites().Rows.Cast(Of DataRow)().Single()
                   ' Centre_Name is taken from the centre name box, and the other text fields are
                   ' stored as entered.
                   Assert.Equal({"Tembisa Centre", "Ivory Park", "1689", "4"}, {row("Centre_Name"), row("Satellite_Name"), row("Postal_Code2"), row("Satellite_Hours")})
                   ' Gauteng is stored as province code 7 and internet "Yes" as 1.
                   Assert.Equal({7L, 1L}, {row("ProvinceCD"), row("Satellite_Internet")})
                   Assert.Equal(1, Query("SELECT * FROM DataLogTable WHERE DataTable = 'tbl_Satellite'").Rows.Count)
                   Assert.Equal({"Ivory Park"}, Column(page.satelliteList, 1))
                   ' After a save the name field stays locked until Update is pressed.
                   Assert.False(page.txtSatelliteName.Enabled)

                   ' Clicking the first list row, even after New, loads that satellite's stored
                   ' fields back into the page.
                   page.cmdNew_Satellite.PerformClick()
                   ClickCell(page.satelliteList, 0, 1)
                   Assert.Equal("Ivory Park", page.txtSatelliteName.Text)
                   Assert.Equal("Gauteng", page.cboProvince.Text)
                   Assert.Equal("0113101234", page.txtSatelliteTelephone.Text)
                   Assert.False(page.txtSatelliteName.Enabled)
                   ' Update unlocks the fields, and the next save changes the same row, so one row
                   ' remains with the new name.
                   page.cmdUpdateSatellite.PerformClick()
                   Assert.True(page.txtSatelliteName.Enabled)
                   page.txtSatelliteName.Text = "Ivory Park East"
                   Assert.Empty(Save(page))
                   Assert.Equal("Ivory Park East", Satellites().Rows.Cast(Of DataRow)().Single()("Satellite_Name"))

                   ' Delete asks first: No keeps the row, and Yes removes it and empties the list.
                   ClickCell(page.satelliteList, 0, 1)
                   Using boxes As New Dialogs(DialogResult.No)
                       page.cmdDeleteSatellite.PerformClick()
                   End Using
                   Assert.Equal(1, Satellites().Rows.Count)
                   Using boxes As New Dialogs(DialogResult.Yes)
                       page.cmdDeleteSatellite.PerformClick()
                   End Using
                   Assert.Equal(0, Satellites().Rows.Count)
                   Assert.Empty(Column(page.satelliteList, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub MenuLeadsToTheCentreListAndReturnToTheCentre()
        Ui.Run(Sub()
                   Dim page As frmSatellite = OpenSatellites()
                   ' Menu disposes the page and shows the centre list.
                   page.cmdMenu.PerformClick()
                   Assert.True(page.IsDisposed)
                   Assert.NotNull(Showing(Of frmSelectSchool)())
                   ' The centre is chosen again on the list, and its satellites opened.
                   gEmisnumber = 700000009
                   page = Global.PELBELIO.My.MyProject.Forms.frmSatellite
                   page.Show()
                   ' Return opens the general information page for the same centre and takes the
                   ' centre list away.
                   page.cmdReturn.PerformClick()
                   Assert.Equal("Tembisa Centre", Showing(Of frmGeneralInfo2)().CentreName.Text)
                   Assert.Null(Showing(Of frmSelectSchool)())
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveNeedsANameAndThePhysicalAddress()
        Ui.Run(Sub()
                   Dim page As frmSatellite = OpenSatellites()
                   FillIn(page)
                   ' The name is checked first. An empty town then counts as an incomplete
                   ' physical address, with the same wording as the centre page.
                   page.txtSatelliteName.Text = ""
                   Assert.Equal({"Please Insert a Satellite Name name to continue."}, Save(page))
                   page.txtSatelliteName.Text = "Ivory Park"
                   page.txtTownOrCityOrVillage.Text = ""
                   Assert.Equal({"You must complete the physical address of the centre before you can save your data."}, Save(page))
                   Assert.Equal(0, Satellites().Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveRefusesBadCodesAndTelephoneNumbers()
        Ui.Run(Sub()
                   Dim page As frmSatellite = OpenSatellites()
                   FillIn(page)
                   ' Two digits fail the postal check. Once the postal code is cleared, the fax
                   ' message appears instead, so an empty postal code passes.
                   page.txtPostalCode.Text = "12"
                   Assert.Equal({"The postal code must contain four digits."}, Save(page))
                   page.txtPostalCode.Text = ""
                   ' Nine digits without a leading zero are refused for the fax.
                   page.txtSatelliteFax.Text = "113101234"
                   Assert.Equal({"You have entered an invalid Satellite Fax Number."}, Save(page))
                   ' No to leaving unsaved saves first, with the checks of Save.
                   Using boxes As New Dialogs(DialogResult.No)
                       page.cmdMenu.PerformClick()
                       ' The fax message comes last, the page stays open and no row is saved.
                       Assert.Equal("You have entered an invalid Satellite Fax Number.", boxes.Shown.Last())
                   End Using
                   Assert.True(page.Visible)
                   Assert.Equal(0, Satellites().Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveRefusesCoordinatesOutsideTheCountry()
        Ui.Run(Sub()
                   Dim page As frmSatellite = OpenSatellites()
                   FillIn(page)
                   ' 15.5 is below the longitude floor of 16.
                   page.txtLongitude.Text = "15.5"
                   Assert.Equal({"Longitude value must be between 16 and 33."}, Save(page))
                   page.txtLongitude.Text = "28.19"
                   ' An empty latitude fails as not a number, with its own message.
                   page.txtLatitude.Text = ""
                   Assert.Equal({"The Latitude you have entered is not a valid number."}, Save(page))
                   Assert.Equal(0, Satellites().Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SwitchingAwayFromAnUnsavedEditAsksAndNoSavesIt()
        Ui.Run(Sub()
                   Dim page As frmSatellite = OpenSatellites()
                   FillIn(page)
                   Save(page)
                   FillIn(page, "Rabie Ridge")
                   Save(page)
                   ' The first satellite is opened for editing, and then the second row is clicked
                   ' while the edit is unsaved.
                   ClickCell(page.satelliteList, 0, 1)
                   page.cmdUpdateSatellite.PerformClick()
                   page.txtSatelliteManager.Text = "N. Dlamini"
                   ' Switching rows with an unsaved edit asks first. No saves the edit to the row
                   ' being left, here the first satellite's manager, and locks the name again.
                   Using boxes As New Dialogs(DialogResult.No)
                       ClickCell(page.satelliteList, 1, 1)
                       Assert.Equal({"You have NOT saved your data. Are you sure you want to switch without saving?"}, boxes.Shown)
                   End Using
                   Assert.Equal("N. Dlamini", Query("SELECT Satellite_Manager FROM tbl_Satellite WHERE Satellite_Name = 'Ivory Park'").Rows(0)(0))
                   Assert.False(page.txtSatelliteName.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ASatelliteNameIsStoredOnce()
        Ui.Run(Sub()
                   Dim page As frmSatellite = OpenSatellites()
                   FillIn(page)
                   Save(page)
                   ' Saving the same name again is refused, with no second log row and no change
                   ' to the list.
                   FillIn(page)
                   Assert.Equal({"The Satellite you are trying to save already exists."}, Save(page))
                   Assert.Equal(1, Query("SELECT * FROM DataLogTable").Rows.Count)
                   Assert.Equal({"Ivory Park"}, Column(page.satelliteList, 1))
                   FillIn(page, "Rabie Ridge")
                   Save(page)
                   ' Renaming another satellite to a stored name is also refused, and both names
                   ' remain.
                   ClickCell(page.satelliteList, 1, 1)
                   page.cmdUpdateSatellite.PerformClick()
                   page.txtSatelliteName.Text = "Ivory Park"
                   Assert.Equal({"The Satellite you are trying to save already exists."}, Save(page))
                   Assert.Equal({"Ivory Park", "Rabie Ridge"}, Satellites().Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Satellite_Name"))).OrderBy(Function(n) n))
               End Sub)
    End Sub
End Class
