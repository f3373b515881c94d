' Prints the satellite's general-information form as one page. It reads the current text of the
' form's text boxes and combo boxes and places each answer at a fixed position using the
' VB6-compatible Printer object. The single method creates a Printer and writes a title. For every
' question it then prints a bold label at a left coordinate and the plain value at a hand-measured
' coordinate just past the label's end. Finally it calls EndDoc to send the page, and any failure
' along the way is shown to the user in a message box rather than propagated.
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Partial Public Class frmSatellite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every position is an absolute CurrentX/CurrentY value in the Printer's scale units (twips by
    ''' default, 1440 per inch), so each Print call is placed on its own. Statement order matters
    ''' only for the FontBold state in force when a Print runs. Rows step down by 500 units, from
    ''' 1530 to 15030, and the method issues no NewPage, so every row must fit on the first page.
    ''' </summary>
    Private Sub printSatellite()
        Try
            ' A new Printer is created on each call, so font and position settings from an earlier
            ' printout never carry over.
            Dim oP As New Printer()
            ' The 12-point size set here applies only to the title; the size drops to 10 below and
            ' is never changed again.
            oP.FontSize = 12
            oP.FontBold = True
            oP.FontName = "Times New Roman"
            oP.CurrentX = 140
            oP.CurrentY = 130
            ' The {0} placeholder is replaced with gEmisnumber, so the number is part of the
            ' heading text itself.
            oP.Print([String].Format("GENERAL INFORMATION AND CONTACT DETAILS OF THE SATELLITE (EMIS NUMBER: {0})", gEmisnumber))
            oP.Print()
            oP.Print()
            oP.FontSize = 10
            oP.CurrentX = 140
            oP.CurrentY = 1530
            oP.Print(" 1.1 Name of Main Centre: ")
            ' Value X positions are not derived from label width; each is a hand-chosen offset
            ' past its label, e.g. 2500 here versus 2099 for the shorter 1.2 label. Rewording or
            ' lengthening a label means re-measuring its value's X, or the two will overlap.
            oP.CurrentX = 2500
            oP.CurrentY = 1530
            ' Each row follows the same pattern: the label prints bold, FontBold is switched off
            ' for the value, then switched back on before the next label. Dropping that reset
            ' would print the next label in regular weight.
            oP.FontBold = False
            oP.Print(txtCentreName.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 2030
            oP.Print("1.2 Name of Satellite:")
            oP.FontBold = False
            oP.CurrentX = 2099
            oP.CurrentY = 2030
            oP.Print(txtSatelliteName.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 2530
            oP.Print("1.3 Region:")
            oP.FontBold = False
            oP.CurrentX = 1248
            oP.CurrentY = 2530
            oP.Print(cboProvince.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 3030
            oP.Print("1.4 Name of nearest TVET College Head Office:")
            oP.FontBold = False
            oP.CurrentX = 4313
            oP.CurrentY = 3030
            oP.Print(txtNearestFETHO.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 3530
            oP.Print("1.5 Distance to the nearest TVET College Head Office (Km):")
            oP.FontBold = False
            oP.CurrentX = 5391
            oP.CurrentY = 3530
            oP.Print(txtDistanceHO.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 4030
            oP.Print("1.6 Name of nearest TVET College Campus: ")
            oP.FontBold = False
            oP.CurrentX = 3975
            oP.CurrentY = 4030
            oP.Print(txtNearestFETCampus.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 4530
            oP.Print("1.7 Distance to the nearest TVET College Campus (Km): ")
            oP.FontBold = False
            oP.CurrentX = 5050
            oP.CurrentY = 4530
            oP.Print(txtDistanceNearestCampus.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 5030
            oP.Print("1.8 Educational district (if applicable): ")
            oP.FontBold = False
            oP.CurrentX = 3518
            oP.CurrentY = 5030
            oP.Print(txtEducationalDistrict.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 5530
            oP.Print("1.9 Postal Address")
            oP.FontBold = False
            oP.FontBold = True
            ' Postal-address sub-items are indented to X=250, and all their values share X=1980,
            ' forming a left column across rows 6030 to 8030.
            oP.CurrentX = 250
            oP.CurrentY = 6030
            oP.Print("1.9.1 P.O. Box: ")
            oP.FontBold = False
            oP.CurrentX = 1980
            oP.CurrentY = 6030
            oP.Print(txtPOBox.Text)
            oP.FontBold = True
            oP.CurrentX = 250
            oP.CurrentY = 6530
            oP.Print("1.9.2 Private Bag: ")
            oP.FontBold = False
            oP.CurrentX = 1980
            oP.CurrentY = 6530
            oP.Print(txtPrivateBag.Text)
            oP.FontBold = True
            oP.CurrentX = 250
            oP.CurrentY = 7030
            oP.Print("1.9.3 Post Office: ")
            oP.FontBold = False
            oP.CurrentX = 1980
            oP.CurrentY = 7030
            oP.Print(txtPostOffice.Text)
            oP.FontBold = True
            oP.CurrentX = 250
            oP.CurrentY = 7530
            oP.Print("1.9.4 Town or City: ")
            oP.FontBold = False
            oP.CurrentX = 1980
            oP.CurrentY = 7530
            oP.Print(txtTownOrCity.Text)
            oP.FontBold = True
            oP.CurrentX = 250
            oP.CurrentY = 8030
            oP.Print("1.9.5 Postal Code: ")
            oP.FontBold = False
            oP.CurrentX = 1980
            oP.CurrentY = 8030
            oP.Print(txtPostalCode.Text)
            oP.FontBold = True
            ' The physical address is printed as a right-hand column at X=5140/5250 and reuses the
            ' same Y rows (5530 to 8030) as the postal address, so the two blocks sit side by
            ' side. The next full-width row resumes below both, at 8530.
            oP.CurrentX = 5140
            oP.CurrentY = 5530
            oP.Print("1.10 Physical Address")
            oP.FontBold = False
            oP.FontBold = True
            oP.CurrentX = 5250
            oP.CurrentY = 6030
            oP.Print("1.10.1 Building: ")
            oP.FontBold = False
            oP.CurrentX = 6980
            oP.CurrentY = 6030
            oP.Print(txtBuilding.Text)
            oP.FontBold = True
            oP.CurrentX = 5250
            oP.CurrentY = 6530
            oP.Print("1.10.2 Street/Block/Zone Number: ")
            oP.FontBold = False
            oP.CurrentX = 8228
            oP.CurrentY = 6530
            oP.Print(txtStreetNumber.Text)
            oP.FontBold = True
            oP.CurrentX = 5250
            oP.CurrentY = 7030
            oP.Print("1.10.3 Street/Block/Zone Name: ")
            oP.FontBold = False
            oP.CurrentX = 8001
            oP.CurrentY = 7030
            oP.Print(txtStreetName.Text)
            oP.FontBold = True
            oP.CurrentX = 5250
            oP.CurrentY = 7530
            oP.Print("1.10.4 Town or City or Village: ")
            oP.FontBold = False
            oP.CurrentX = 7945
            oP.CurrentY = 7530
            oP.Print(txtTownOrCityOrVillage.Text)
            oP.FontBold = True
            oP.CurrentX = 5250
            oP.CurrentY = 8030
            oP.Print("1.10.5 Postal Code: ")
            oP.FontBold = False
            oP.CurrentX = 6980
            oP.CurrentY = 8030
            oP.Print(txtPostalCode2.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 8530
            oP.Print("1.11 Local Municipality: ")
            oP.FontBold = False
            oP.CurrentX = 2440
            oP.CurrentY = 8530
            oP.Print(txtLocalMunicipality.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 9030
            oP.Print("1.12 Name of Satellite Manager: ")
            oP.FontBold = False
            oP.CurrentX = 3007
            oP.CurrentY = 9030
            oP.Print(txtSatelliteManager.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 9530
            oP.Print("1.13 Satellite Telephone Number: ")
            oP.FontBold = False
            oP.CurrentX = 3121
            oP.CurrentY = 9530
            oP.Print(txtSatelliteTelephone.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 10030
            oP.Print("1.14 Satellite Fax Number: ")
            oP.FontBold = False
            oP.CurrentX = 3121
            oP.CurrentY = 10030
            oP.Print(txtSatelliteFax.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 10530
            oP.Print("1.15 Satellite Manager Telephone Number: ")
            oP.FontBold = False
            oP.CurrentX = 4086
            oP.CurrentY = 10530
            oP.Print(txtSatelliteManagerPhone.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 11030
            oP.Print("1.16 Satellite Email address: ")
            oP.FontBold = False
            oP.CurrentX = 2600
            oP.CurrentY = 11030
            oP.Print(txtSatelliteEmail.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 11530
            oP.Print("1.17 Does the Satellite have internet access?: ")
            oP.FontBold = False
            oP.CurrentX = 4086
            oP.CurrentY = 11530
            oP.Print(cboInternetAccess.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 12030
            oP.Print("1.18 The operating time of the Satellite: ")
            oP.FontBold = True
            ' Morning, afternoon and evening share the single row 12530, with labels at X=110,
            ' 3000 and 6000. Each combo box value must therefore be short enough not to run into
            ' the next label.
            oP.CurrentX = 110
            oP.CurrentY = 12530
            oP.Print("1.18.1 Morning: ")
            oP.FontBold = False
            oP.CurrentX = 1645
            oP.CurrentY = 12530
            oP.Print(cboMorning.Text)
            oP.FontBold = True
            oP.CurrentX = 3000
            oP.CurrentY = 12530
            oP.Print("1.18.2 Afternoon: ")
            oP.FontBold = False
            oP.CurrentX = 4710
            oP.CurrentY = 12530
            oP.Print(cboAfternoon.Text)
            oP.FontBold = True
            oP.CurrentX = 6000
            oP.CurrentY = 12530
            oP.Print("1.18.3 Evening: ")
            oP.FontBold = False
            oP.CurrentX = 7604
            oP.CurrentY = 12530
            oP.Print(cboEvening.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 13030
            oP.Print("1.19.1 Number of days/nights per week that the Main Centre operates: ")
            oP.FontBold = False
            oP.CurrentX = 6412
            oP.CurrentY = 13030
            oP.Print(txtDays.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 13530
            oP.Print("1.19.2 Number of hours per day/night that the Main Centre operated (hr.min): ")
            oP.FontBold = False
            oP.CurrentX = 6980
            oP.CurrentY = 13530
            ' Hours and minutes are joined as text with a dot, not converted to a number. For
            ' example, hours "7" and minutes "30" print as "7.30", meaning 7 h 30 min rather than
            ' 7.3 hours; an empty minutes box leaves "7.".
            oP.Print([String].Format("{0}.{1}", txtHours.Text, txtMinutes.Text))
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 14030
            oP.Print("1.20 Does the Main Centre have a computer in working order for administrative use?: ")
            oP.FontBold = False
            oP.CurrentX = 7604
            oP.CurrentY = 14030
            oP.Print(cboComputer.Text)
            oP.FontBold = True
            oP.CurrentX = 140
            oP.CurrentY = 14530
            oP.Print("1.16 GIS Coordinates of the Main Centre")
            oP.FontBold = False
            oP.FontBold = True
            oP.CurrentX = 250
            oP.CurrentY = 15030
            ' Longitude and latitude are formatted into the label string itself, and FontBold is
            ' still True, so these values print bold, unlike every other value. For example,
            ' longitude 28.1 comes out as the single bold run "1.16.1 GIS Longitude: 28.1".
            oP.Print([String].Format("1.16.1 GIS Longitude: {0}", txtLongitude.Text))
            oP.FontBold = True
            oP.CurrentX = 4100
            oP.CurrentY = 15030
            oP.Print([String].Format("1.16.2 GIS Latitude: {0}", txtLatitude.Text))

            ' EndDoc finishes the page and hands the document to the print spooler; nothing
            ' reaches the printer before this call.
            oP.EndDoc()
        Catch ex As Exception
            ' Any exception lands here, whether from creating the Printer, setting its properties,
            ' printing or EndDoc. The message prefixes the exception text and uses the critical
            ' icon. The method then returns normally, so its caller gets no signal that printing
            ' failed.
            MsgBox("The page could not be printed. " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
