' General information (frmGeneralInfo2): loading, checking and saving a centre, and its page buttons.
Public Class GeneralInformationTests

    ''' <summary>
    ''' Sets the global centre number before the page is shown, because the page takes its centre
    ''' from gEmisnumber. Each call after a Dispose gets a new default form instance from My.Forms.
    ''' </summary>
    Private Shared Function OpenPage(ByVal emis As Integer) As frmGeneralInfo2
        gEmisnumber = emis
        Dim page As frmGeneralInfo2 = Global.PELBELIO.My.MyProject.Forms.frmGeneralInfo2
        page.Show()
        Return page
    End Function

    ''' <summary>
    ''' Fills every field that Save checks with passing values, so each test can spoil one field and
    ''' expect one message. The fax and manager numbers stay empty, and the first test shows that
    ''' Save accepts them empty.
    ''' </summary>
    Private Shared Sub FillIn(ByVal page As frmGeneralInfo2)
        page.CentreName.Text = "Tembisa Centre"
        page.Province.Text = "Gauteng"
        page.TownOrCityOrVillage.Text = "Tembisa"
        page.PostalCode2.Text = "1632"
        page.PostalCode.Text = "1628"
        page.CenterTelNumber.Text = "0119201234"
        page.longitude.Text = "28.22"
        page.latitude.Text = "-25.99"
        page.cboInternetAccess.Text = "Yes"
        page.txtDays.Text = "5"
        page.txtHours.Text = "8"
        page.txtMinutes.Text = "30"
    End Sub

    ' Saves, and gives the messages shown and the centre's rows afterwards.
    Private Shared Function Save(ByVal page As frmGeneralInfo2) As String()
        ' Messages are collected only while the click runs, and Shown is copied to an array before
        ' the Using block ends.
        Using boxes As New Dialogs()
            page.cmdSave.PerformClick()
            Return boxes.Shown.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Reads the centre's stored rows straight from the table, so the tests check what was written
    ''' rather than what the page displays.
    ''' </summary>
    Private Shared Function Saved() As DataTable
        Return Query("SELECT * FROM tbl_General_Information WHERE NatEmis = 700000009")
    End Function

    <Fact>
    Public Sub SavesACentreAndLoadsItAgain()
        Ui.Run(Sub()
                   NewDatabase()
                   ' A machine that writes dates day first.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                   Dim page As frmGeneralInfo2 = OpenPage(700000009)
                   FillIn(page)
                   ' Editing a field turns the Save button yellow to mark the page unsaved, and a
                   ' successful save gives the button back its colour.
                   Assert.Equal(Color.Yellow, page.cmdSave.BackColor)
                   ' An empty message list means every check passed and no box was shown.
                   Assert.Empty(Save(page))
                   Assert.NotEqual(Color.Yellow, page.cmdSave.BackColor)
                   Dim row As DataRow = Saved().Rows.Cast(Of DataRow)().Single()
                   Assert.Equal("Tembisa Centre", row("Centres_Name"))
                   ' The province is stored as a code, not as text: "Gauteng" becomes 7.
                   Assert.Equal(7L, row("ProvinceCD"))
                   ' Hours and minutes are stored as one text joined by a dot: txtHours 8 and
                   ' txtMinutes 30 give "8.30".
                   Assert.Equal("8.30", row("NOHPerDay"))
                   ' Updated holds the data year as text.
                   Assert.Equal(CStr(gYear), row("Updated"))
                   ' Exactly one log row must name this table, this centre and user admin for
                   ' today. Because the date is read through SQL date() as yyyy-MM-dd, the entry
                   ' date must be stored in a form date() parses, even under the day-first culture
                   ' set above.
                   Assert.Equal(1, Query("SELECT * FROM DataLogTable WHERE DataTable = 'tbl_General_Information' AND Natemis = 700000009 AND UserName = 'admin' AND date(EntryDate) = ?", Today.ToString("yyyy-MM-dd")).Rows.Count)

                   ' A second save of the same centre must replace its row, so the count taken
                   ' after reopening is still one.
                   page.CentreName.Text = "Tembisa Adult Centre"
                   Save(page)
                   ' Disposing first makes OpenPage build a new form, so the values below come
                   ' from the database and not from old controls.
                   page.Dispose()
                   page = OpenPage(700000009)
                   Assert.Equal("Tembisa Adult Centre", page.CentreName.Text)
                   Assert.Equal("Gauteng", page.Province.Text)
                   Assert.Equal("0119201234", page.CenterTelNumber.Text)
                   Assert.Equal("-25.99", page.latitude.Text)
                   Assert.Equal("Yes", page.cboInternetAccess.Text)
                   ' Days, hours and minutes are split back out of what was saved.
                   Assert.Equal({"5", "8", "30"}, {page.txtDays.Text, page.txtHours.Text, page.txtMinutes.Text})
                   ' A page that was just loaded counts as saved.
                   Assert.NotEqual(Color.Yellow, page.cmdSave.BackColor)
                   Assert.Equal(1, Saved().Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePageButtonsLeadOnAndAskFirstWhenUnsaved()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim page As frmGeneralInfo2 = OpenPage(700000009)
                   ' No to leaving unsaved saves first, with the checks of Save.
                   FillIn(page)
                   ' A ten-digit number that does not start with zero fails the telephone check.
                   page.CenterTelNumber.Text = "1119201234"
                   ' Answering No to the leave prompt runs the save checks. The bad number stops
                   ' both the save and the move, so the page stays visible and no row is written.
                   Using boxes As New Dialogs(DialogResult.No)
                       page.cmdNext.PerformClick()
                       Assert.Equal({"You have NOT saved your data. Are you sure you want to exit without saving?", "You have entered an invalid Centre Telephone Number."}, boxes.Shown)
                   End Using
                   Assert.True(page.Visible)
                   Assert.Equal(0, Saved().Rows.Count)
                   page.Dispose()

                   ' Changing only the name is enough to mark the page unsaved.
                   page = OpenPage(700000009)
                   page.CentreName.Text = "Tembisa Centre"
                   Using boxes As New Dialogs(DialogResult.No)
                       page.cmdMenu.PerformClick()
                       Assert.Equal({"You have NOT saved your data. Are you sure you want to exit without saving?"}, boxes.Shown)
                   End Using
                   Assert.True(page.Visible)
                   ' Yes leaves without saving, opens the centre list and sets gStatus to 0.
                   Using boxes As New Dialogs(DialogResult.Yes)
                       page.cmdMenu.PerformClick()
                   End Using
                   Assert.NotNull(Showing(Of frmSelectSchool)())
                   Assert.Equal(0, gStatus)

                   ' An untouched page moves on without a prompt: Next opens frmGeneralInfo and
                   ' Button1 opens frmSatellite.
                   page = OpenPage(700000009)
                   page.cmdNext.PerformClick()
                   Assert.NotNull(Showing(Of frmGeneralInfo)())
                   page = OpenPage(700000009)
                   page.Button1.PerformClick()
                   Assert.NotNull(Showing(Of frmSatellite)())
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveNeedsTheNameAndThePhysicalAddress()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim page As frmGeneralInfo2 = OpenPage(700000009)
                   FillIn(page)
                   ' The name is checked before the address, so only the name's message appears.
                   page.CentreName.Text = ""
                   Assert.Equal({"Please Insert the CENTRE name to continue."}, Save(page))
                   page.CentreName.Text = "Tembisa Centre"
                   ' PostalCode2 is part of the physical address, and when it is blank it blocks
                   ' the save even though PostalCode is filled.
                   page.PostalCode2.Text = ""
                   Assert.Equal({"You must complete the physical address of the centre before you can save your data."}, Save(page))
                   Assert.Equal(0, Saved().Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub PostalCodesTakeFourDigits()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim page As frmGeneralInfo2 = OpenPage(700000009)
                   FillIn(page)
                   ' Non-digits are dropped as they are typed, so "16a2" becomes "162", which then
                   ' fails the four-digit rule at save.
                   page.PostalCode.Text = "16a2"
                   Assert.Equal("162", page.PostalCode.Text)
                   Assert.Equal({"The postal code must contain four digits."}, Save(page))
                   page.PostalCode.Text = "1628"
                   ' Both postal codes get the same four-digit check and the same message.
                   page.PostalCode2.Text = "163"
                   Assert.Equal({"The postal code must contain four digits."}, Save(page))
                   Assert.Equal(0, Saved().Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TelephoneAndFaxNumbersTakeTenDigitsFromZero()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim page As frmGeneralInfo2 = OpenPage(700000009)
                   FillIn(page)
                   ' Numbers must have ten digits and a leading zero. Each save here breaks one
                   ' number and shows one message.
                   page.CenterTelNumber.Text = "1119201234"
                   Assert.Equal({"You have entered an invalid Centre Telephone Number."}, Save(page))
                   page.CenterTelNumber.Text = "0119201234"
                   ' Nine digits are refused even with a leading zero.
                   page.CentreFaxNumber.Text = "011920123"
                   Assert.Equal({"You have entered an invalid Centre Fax Number."}, Save(page))
                   page.CentreFaxNumber.Text = "0119201235"
                   ' The fax was made valid on the line before, so only the manager number can
                   ' fail here.
                   page.ManTelNumber.Text = "08212345"
                   Assert.Equal({"You have entered an invalid Manager Telephone Number."}, Save(page))
                   Assert.Equal(0, Saved().Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub CoordinatesMustLieInTheCountry()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim page As frmGeneralInfo2 = OpenPage(700000009)
                   FillIn(page)
                   ' 35.5 is above the longitude range of 16 to 33.
                   page.longitude.Text = "35.5"
                   Assert.Equal({"Longitude value must be between 16 and 33."}, Save(page))
                   ' Letters are dropped from coordinates as they are typed: "28.2x2" becomes
                   ' "28.22".
                   page.longitude.Text = "28.2x2"
                   Assert.Equal("28.22", page.longitude.Text)
                   ' -21.5 is above the latitude range of -35 to -22.
                   page.latitude.Text = "-21.5"
                   Assert.Equal({"Latitude value must be between -35 and -22."}, Save(page))
                   ' Only a leading minus and the first dot are kept: "-2-5.9.9" loses its second
                   ' minus and second dot, leaving "-25.99".
                   page.latitude.Text = "-2-5.9.9"
                   Assert.Equal("-25.99", page.latitude.Text)
                   ' With both coordinates back in range the save goes through and writes the
                   ' single row.
                   Assert.Empty(Save(page))
                   Assert.Equal(1, Saved().Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub DaysHoursAndMinutesRefuseMoreThanAWeekADayAndAnHour()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim page As frmGeneralInfo2 = OpenPage(700000009)
                   ' Each field is checked as its text changes, so the three messages appear in
                   ' the order the fields are set.
                   Using boxes As New Dialogs()
                       page.txtDays.Text = "8"
                       page.txtHours.Text = "25"
                       page.txtMinutes.Text = "61"
                       Assert.Equal({"You have entered an invalid number of days.", "You have entered an invalid number of hours.", "You have entered an invalid number of minutes."}, boxes.Shown)
                   End Using
                   ' A refused value loses its last character: 8 days becomes empty, 25 hours
                   ' becomes "2" and 61 minutes becomes "6".
                   Assert.Equal({"", "2", "6"}, {page.txtDays.Text, page.txtHours.Text, page.txtMinutes.Text})
               End Sub)
    End Sub
End Class
