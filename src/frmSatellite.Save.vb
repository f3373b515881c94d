' Validates and saves one satellite record of a centre, and fills the grid that lists the centre's
' satellites. The Save button's click handler checks the form fields in a fixed order and stops at
' the first failure with a message. It then calls saveSatellite, which inserts a new row or
' updates the existing one in tbl_Satellite. On success it writes a log entry and reloads the grid
' through getSatelliteList. satName and centreName are captured when the form loads: satName picks
' the row saveSatellite updates, and centreName picks the rows the grid shows.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Partial Public Class frmSatellite
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every check below has the same shape: on failure it restores the arrow cursor, shows a
    ''' message and leaves. Nothing is written, and only the first failing field is reported, in
    ''' this order: name, distances, physical address, postal codes, phones, opening times, then
    ''' coordinates.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' Each early exit below resets this wait cursor itself, so any new exit path must do the
        ' same.
        Me.Cursor = Cursors.WaitCursor

        ' The name is compared without trimming, so a name made only of spaces passes this check.
        If txtSatelliteName.Text = "" Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Please Insert a Satellite Name name to continue.")
            Exit Sub
        End If
        ' Holds the trimmed value of whichever phone field is being checked, reused for the
        ' telephone, fax and manager numbers in turn.
        Dim phone As String

        ' Both distances are optional, and when filled they need only pass IsNumeric, so values
        ' such as "12.5" are accepted and no range is enforced.
        If txtDistanceHO.Text <> "" Then
            If IsNumeric(txtDistanceHO.Text) Then
            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("Enter digits only for the Distance to the nearest FET College Head Office.")
                Exit Sub
            End If
        End If

        If txtDistanceNearestCampus.Text <> "" Then
            If IsNumeric(txtDistanceNearestCampus.Text) Then
            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("Enter digits only for the Distance to the nearest FET College Campus.")
                Exit Sub
            End If
        End If

        ' The town and the second postal code make up the required physical address, and either
        ' one blank stops the save. This makes txtPostalCode2 required, unlike txtPostalCode
        ' below.
        If txtTownOrCityOrVillage.Text = "" Or txtPostalCode2.Text = "" Then
            Me.Cursor = Cursors.Arrow
            MsgBox("You must complete the physical address of the centre before you can save your data.")
            Exit Sub
        End If

        ' The postal box code is optional, but when given it must be numeric and exactly four
        ' characters long after trimming: "0123" passes, while "123" is refused with the
        ' four-digit message.
        If txtPostalCode.Text <> "" Then
            If IsNumeric(txtPostalCode.Text) Then
                If Trim(txtPostalCode.Text).Length = 4 Then

                Else
                    Me.Cursor = Cursors.Arrow
                    MsgBox("The postal code must contain four digits.")
                    Exit Sub
                End If
            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("The postal code can only contain numbers.")
                Exit Sub
            End If
        End If

        ' No blank test is needed here, because the address check above has already refused an
        ' empty txtPostalCode2.
        If IsNumeric(txtPostalCode2.Text) Then
            If Trim(txtPostalCode2.Text).Length = 4 Then
            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("The postal code must contain four digits.")
                Exit Sub
            End If
        Else
            Me.Cursor = Cursors.Arrow
            MsgBox("The postal code can only contain numbers.")
            Exit Sub
        End If

        ' An optional phone field must be numeric once trimmed and must then pass isTelNumber.
        ' Both failures give the same message, so the user is not told which test failed.
        If txtSatelliteTelephone.Text <> "" Then
            If IsNumeric(Trim(txtSatelliteTelephone.Text)) Then
                phone = Trim(txtSatelliteTelephone.Text)
                If isTelNumber(phone) Then
                Else
                    Me.Cursor = Cursors.Arrow
                    MsgBox("You have entered an invalid Satellite Telephone Number.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("You have entered an invalid Satellite Telephone Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' The fax number gets the same two-step test as the telephone number.
        If txtSatelliteFax.Text <> "" Then
            If IsNumeric(Trim(txtSatelliteFax.Text)) Then
                phone = Trim(txtSatelliteFax.Text)
                If isTelNumber(phone) Then
                Else
                    Me.Cursor = Cursors.Arrow
                    MsgBox("You have entered an invalid Satellite Fax Number.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("You have entered an invalid Satellite Fax Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' The manager's phone gets the same two-step test.
        If txtSatelliteManagerPhone.Text <> "" Then
            If IsNumeric(Trim(txtSatelliteManagerPhone.Text)) Then
                phone = Trim(txtSatelliteManagerPhone.Text)
                If isTelNumber(phone) Then
                Else
                    Me.Cursor = Cursors.Arrow
                    MsgBox("You have entered an invalid Satellite Manager Telephone Number.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("You have entered an invalid Satellite Manager Telephone Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Days only need to be numeric, with no range check, unlike hours and minutes. Here the
        ' message is shown before the cursor is restored.
        If txtDays.Text <> "" Then
            If IsNumeric(txtDays.Text) Then
            Else
                MsgBox("Only numbers can be entered for the number of days.", MsgBoxStyle.Information)
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
        End If
        ' Hours must lie from 0 to 24 inclusive: "24" passes, while "-1" is refused by the second
        ' test.
        If txtHours.Text <> "" Then
            If IsNumeric(txtHours.Text) Then
                ' The entry is compared as typed and saved, so "24.4" is refused.
                If CDbl(txtHours.Text) > 24 Then
                    MsgBox("The number of hours can not exceed 24.", MsgBoxStyle.Information)
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                End If
                If CDbl(txtHours.Text) < 0 Then
                    MsgBox("The number of hours can not be negative.", MsgBoxStyle.Information)
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                End If
            Else
                MsgBox("Only numbers can be entered for the number of hours.", MsgBoxStyle.Information)
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
        End If
        ' Minutes must lie from 0 to 60 inclusive, since only values above 60 are refused, so "60"
        ' is accepted.
        If txtMinutes.Text <> "" Then
            If IsNumeric(txtMinutes.Text) Then
                If CDbl(txtMinutes.Text) > 60 Then
                    MsgBox("The number of minutes can not exceed 60.", MsgBoxStyle.Information)
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                End If
                If CDbl(txtMinutes.Text) < 0 Then
                    MsgBox("The number of minutes can not be negative.", MsgBoxStyle.Information)
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                End If
            Else
                MsgBox("Only numbers can be entered for the number of minutes.", MsgBoxStyle.Information)
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
        End If

        ' Longitude is required, because an empty box is not numeric and is refused here, before
        ' the range test.
        If IsNumeric(Trim(txtLongitude.Text)) Then

        Else
            Me.Cursor = Cursors.Arrow
            MsgBox("The Longitude you have entered is not a valid number.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' With Option Strict Off, the text is converted to Double for these comparisons, so the
        ' accepted range is above 15.999999 and below 34. For example, 16 and 33.9 pass, while
        ' 15.5 and 34 are refused.
        If txtLongitude.Text <= 15.999999 Or txtLongitude.Text >= 34 Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Longitude value must be between 16 and 33.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Latitude is likewise required and must be numeric before its range is tested.
        If IsNumeric(Trim(txtLatitude.Text)) Then
        Else
            Me.Cursor = Cursors.Arrow
            MsgBox("The Latitude you have entered is not a valid number.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Accepted latitudes are above -35.000001 and below -21.999999. For example, -35 and -22
        ' pass, while -35.1 and -21.5 are refused.
        If txtLatitude.Text <= -35.000001 Or txtLatitude.Text >= -21.999999 Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Latitude value must be between -35 and -22.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' A save that failed has shown why and leaves the form as it is.
        If Not saveSatellite() Then
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If
        ' The next save then searches for a row with an empty Satellite_Name, so unless satName is
        ' set again first, that save is treated as a new satellite and inserted.
        satName = "" ' Reset the saved Satellite Name to nothing.
        ' The log entry is written only after saveSatellite has written the row.
        SaveLogData(g_user, g_usercode, "tbl_Satellite", gEmisnumber, Now)

        cmdSave.BackColor = Control.DefaultBackColor

        ' Reloading the grid shows a satellite that was just added or renamed. getSatelliteList
        ' already ends by calling disableForm, and the call below repeats it after the cursor is
        ' restored.
        getSatelliteList()
        Me.Cursor = Cursors.Arrow
        disableForm()

        ' Setting the selection colours equal to the normal cell colours hides any row highlight
        ' in the refreshed grid, as the Load handler also does.
        satelliteList.DefaultCellStyle.SelectionBackColor = satelliteList.DefaultCellStyle.BackColor
        satelliteList.DefaultCellStyle.SelectionForeColor = satelliteList.DefaultCellStyle.ForeColor

    End Sub
    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal: Ten O'Clock
    ''' becomes Ten O''Clock. Every text box value in the statements below goes through it, and the
    ''' other values are built from integers.
    ''' </summary>
    Private Function QuoteSqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Writes the form's data to tbl_Satellite, returning True on success or False after showing a
    ''' message. It first looks for a row that matches gEmisnumber, the centre name in txtCentreName
    ''' and the satellite's earlier name in satName. No match means insert, and a match means
    ''' update. Because the update finds the row by the earlier name but sets Satellite_Name from
    ''' the text box, renaming a satellite edits its row in place.
    ''' </summary>
    Private Function saveSatellite() As Boolean
        ' These flags start at 0, as VB locals do, so a combo showing anything other than Yes or
        ' No is stored as 0.
        Dim computer As Integer
        Dim internet As Integer
        Dim morning As Integer
        Dim afternoon As Integer
        Dim evening As Integer
        Dim satProv As Integer
        ' Province names map to codes 1 to 9 by their exact text: "Gauteng" gives 7, and any other
        ' text, including an empty combo, gives 0.
        satProv = 0
        Select Case cboProvince.Text
            Case "Western Cape"
                satProv = 1
            Case "Eastern Cape"
                satProv = 2
            Case "Northern Cape"
                satProv = 3
            Case "Free State"
                satProv = 4
            Case "KwaZulu Natal"
                satProv = 5
            Case "North West"
                satProv = 6
            Case "Gauteng"
                satProv = 7
            Case "Mpumalanga"
                satProv = 8
            Case "Limpopo"
                satProv = 9

            Case Else
                satProv = 0
        End Select

        ' Each Yes/No combo is turned into 1 or 0 the same way.
        Select Case cboInternetAccess.Text
            Case "Yes"
                internet = 1
            Case "No"
                internet = 0
        End Select
        Select Case cboMorning.Text
            Case "Yes"
                morning = 1
            Case "No"
                morning = 0
        End Select
        Select Case cboAfternoon.Text
            Case "Yes"
                afternoon = 1
            Case "No"
                afternoon = 0
        End Select
        Select Case cboEvening.Text
            Case "Yes"
                evening = 1
            Case "No"
                evening = 0
        End Select
        Select Case cboComputer.Text
            Case "Yes"
                computer = 1
            Case "No"
                computer = 0
        End Select

        ''''''''''''''''''''''''''''''
        'Check whether the satellite is already in the database
        ''''''''''''''''''''''''''''''


        Dim existing As DataTable
        Dim lSQLInsert As String = ""

        ' The search uses satName, the name held before editing, not txtSatelliteName, so it finds
        ' the row being edited even after the user has typed a new name.
        existing = ExecuteSQL("SELECT * FROM tbl_Satellite WHERE natemis = " & CInt(gEmisnumber) & " and Centre_Name = '" & QuoteSqlText(txtCentreName.Text) & "' and Satellite_Name = '" & QuoteSqlText(satName) & "'")


        ' No row under the earlier name means this is a new satellite for the centre.
        If existing.Rows.Count = 0 Then

            ' The VALUES list must stay in the same order as the column list. Here Updated comes
            ' before Satellite_Minutes, so Now() precedes the minutes text. The Yes/No flags and
            ' the numeric text box values are written as quoted strings, and Now() is written in
            ' its default text form.
            lSQLInsert = "Insert INTO tbl_Satellite(" & _
                                "ProvinceCd, " & _
                                "NatEMIS, " & _
                                "Centre_Name, " & _
                                "Satellite_Name, " & _
                                "Nearest_HO, " & _
                                "Distance_Nearest_HO, " & _
                                "Nearest_CMP, " & _
                                "Distance_Nearest_CMP, " & _
                                "Region, " & _
                                "District, " & _
                                "Circuit, " & _
                                "POBox, " & _
                                "Private_Bag, " & _
                                "Post_Office, " & _
                                "Town, " & _
                                "Postal_Code, " & _
                                "Building, " & _
                                "Street_Name, " & _
                                "Street_Number, " & _
                                "Town2, " & _
                                "Postal_Code2, " & _
                                "Local_Municipality, " & _
                                "Satellite_Manager, " & _
                                "Satellite_Telephone, " & _
                                "Satellite_Fax, " & _
                                "Manager_Telephone, " & _
                                "Satellite_Email, " & _
                                "Satellite_Internet, " & _
                                "Morning, " & _
                                "Afternoon, " & _
                                "Evening, " & _
                                "Satellite_Days, " & _
                                "Satellite_Hours, " & _
                                "Satellite_Computer, " & _
                                "Satellite_Longitude, " & _
                                "Satellite_Latitude, " & _
                                "Updated, " & _
                                "Satellite_Minutes" & _
                                ") " & _
                                "VALUES(" & _
                                satProv & ", " & _
                                CInt(gEmisnumber) & ", " & _
                                "'" & QuoteSqlText(txtCentreName.Text) & "', " & _
                                "'" & QuoteSqlText(txtSatelliteName.Text) & "', " & _
                                "'" & QuoteSqlText(txtNearestFETHO.Text) & "', " & _
                                "'" & QuoteSqlText(txtDistanceHO.Text) & "', " & _
                                "'" & QuoteSqlText(txtNearestFETCampus.Text) & "', " & _
                                "'" & QuoteSqlText(txtDistanceNearestCampus.Text) & "', " & _
                                "'" & QuoteSqlText(txtEducationalRegion.Text) & "', " & _
                                "'" & QuoteSqlText(txtEducationalDistrict.Text) & "', " & _
                                "'" & QuoteSqlText(txtEducationalCircuit.Text) & "', " & _
                                "'" & QuoteSqlText(txtPOBox.Text) & "', " & _
                                "'" & QuoteSqlText(txtPrivateBag.Text) & "', " & _
                                "'" & QuoteSqlText(txtPostOffice.Text) & "', " & _
                                "'" & QuoteSqlText(txtTownOrCity.Text) & "', " & _
                                "'" & QuoteSqlText(txtPostalCode.Text) & "', " & _
                                "'" & QuoteSqlText(txtBuilding.Text) & "', " & _
                                "'" & QuoteSqlText(txtStreetName.Text) & "', " & _
                                "'" & QuoteSqlText(txtStreetNumber.Text) & "', " & _
                                "'" & QuoteSqlText(txtTownOrCityOrVillage.Text) & "', " & _
                                "'" & QuoteSqlText(txtPostalCode2.Text) & "', " & _
                                "'" & QuoteSqlText(txtLocalMunicipality.Text) & "', " & _
                                "'" & QuoteSqlText(txtSatelliteManager.Text) & "', " & _
                                "'" & QuoteSqlText(txtSatelliteTelephone.Text) & "', " & _
                                "'" & QuoteSqlText(txtSatelliteFax.Text) & "', " & _
                                "'" & QuoteSqlText(txtSatelliteManagerPhone.Text) & "', " & _
                                "'" & QuoteSqlText(txtSatelliteEmail.Text) & "', " & _
                                "'" & internet & "', " & _
                                "'" & morning & "', " & _
                                "'" & afternoon & "', " & _
                                "'" & evening & "', " & _
                                "'" & QuoteSqlText(txtDays.Text) & "', " & _
                                "'" & QuoteSqlText(txtHours.Text) & "', " & _
                                "'" & computer & "', " & _
                                "'" & QuoteSqlText(txtLongitude.Text) & "', " & _
                                "'" & QuoteSqlText(txtLatitude.Text) & "', " & _
                                "'" & Now() & "', " & _
                                "'" & QuoteSqlText(txtMinutes.Text) & "')"
            ' The button is disabled only when the statement succeeds. Any exception from the
            ' insert, whatever its cause, shows the already-exists message and returns False.
            Try
                ExecuteNonResultQuery(lSQLInsert)
                cmdSave.Enabled = False

            Catch ex As Exception
                ' A second satellite of the same name is refused by the table's key.
                MsgBox("The Satellite you are trying to save already exists.", MsgBoxStyle.Critical)
                Return False
            End Try

        Else

            ' Every column is rewritten from the form, including NatEMIS and Centre_Name, while
            ' the WHERE clause finds the row by gEmisnumber, the centre name and satName. Here
            ' Updated is set last, but since the assignments are named, their order does not
            ' matter.
            Dim lSQLUpdate As String = "UPDATE tbl_Satellite SET ProvinceCd = " & satProv & ", NatEMIS = " & CInt(gEmisnumber) & ", Centre_Name = '" & QuoteSqlText(txtCentreName.Text) & "', " & _
                                                                  "Satellite_Name = '" & QuoteSqlText(txtSatelliteName.Text) & "', " & _
                                                                  "Nearest_HO = '" & QuoteSqlText(txtNearestFETHO.Text) & "', " & _
                                                                  "Distance_Nearest_HO = '" & QuoteSqlText(txtDistanceHO.Text) & "', " & _
                                                                  "Nearest_CMP = '" & QuoteSqlText(txtNearestFETCampus.Text) & "', " & _
                                                                  "Distance_Nearest_CMP = '" & QuoteSqlText(txtDistanceNearestCampus.Text) & "', " & _
                                                                  "Region = '" & QuoteSqlText(txtEducationalRegion.Text) & "', " & _
                                                                  "District = '" & QuoteSqlText(txtEducationalDistrict.Text) & "', " & _
                                                                  "Circuit = '" & QuoteSqlText(txtEducationalCircuit.Text) & "', " & _
                                                                  "POBox = '" & QuoteSqlText(txtPOBox.Text) & "', " & _
                                                                  "Private_Bag = '" & QuoteSqlText(txtPrivateBag.Text) & "', " & _
                                                                  "Post_Office = '" & QuoteSqlText(txtPostOffice.Text) & "', " & _
                                                                  "Town = '" & QuoteSqlText(txtTownOrCity.Text) & "', " & _
                                                                  "Postal_Code = '" & QuoteSqlText(txtPostalCode.Text) & "', " & _
                                                                  "Building = '" & QuoteSqlText(txtBuilding.Text) & "', " & _
                                                                  "Street_Name = '" & QuoteSqlText(txtStreetName.Text) & "', " & _
                                                                  "Street_Number = '" & QuoteSqlText(txtStreetNumber.Text) & "', " & _
                                                                  "Town2 = '" & QuoteSqlText(txtTownOrCityOrVillage.Text) & "', " & _
                                                                  "Postal_Code2 = '" & QuoteSqlText(txtPostalCode2.Text) & "', " & _
                                                                  "Local_Municipality = '" & QuoteSqlText(txtLocalMunicipality.Text) & "', " & _
                                                                  "Satellite_Manager = '" & QuoteSqlText(txtSatelliteManager.Text) & "', " & _
                                                                  "Satellite_Telephone = '" & QuoteSqlText(txtSatelliteTelephone.Text) & "', " & _
                                                                  "Satellite_Fax = '" & QuoteSqlText(txtSatelliteFax.Text) & "', " & _
                                                                  "Manager_Telephone = '" & QuoteSqlText(txtSatelliteManagerPhone.Text) & "', " & _
                                                                  "Satellite_Email = '" & QuoteSqlText(txtSatelliteEmail.Text) & "', " & _
                                                                  "Satellite_Internet = '" & internet & "', " & _
                                                                  "Morning = '" & morning & "', " & _
                                                                  "Afternoon = '" & afternoon & "', " & _
                                                                  "Evening = '" & evening & "', " & _
                                                                  "Satellite_Days = '" & QuoteSqlText(txtDays.Text) & "', " & _
                                                                  "Satellite_Hours = '" & QuoteSqlText(txtHours.Text) & "', " & _
                                                                  "Satellite_Computer = '" & computer & "', " & _
                                                                  "Satellite_Longitude = '" & QuoteSqlText(txtLongitude.Text) & "', " & _
                                                                  "Satellite_Latitude = '" & QuoteSqlText(txtLatitude.Text) & "', " & _
                                                                  "Satellite_Minutes = '" & QuoteSqlText(txtMinutes.Text) & "', " & _
                                                                  "Updated = '" & Now() & "' " & _
                                                                  "WHERE NatEMIS = " & CInt(gEmisnumber) & " and " & _
                                                                        "Centre_Name = '" & QuoteSqlText(txtCentreName.Text) & "' and " & _
                                                                        "Satellite_Name = '" & QuoteSqlText(satName) & "'"

            ' As with the insert, success disables the button, and any exception shows the same
            ' already-exists message and returns False.
            Try
                ExecuteNonResultQuery(lSQLUpdate)
                cmdSave.Enabled = False

            Catch ex As Exception
                MsgBox("The Satellite you are trying to save already exists.", MsgBoxStyle.Critical)
                Return False
            End Try

        End If

        ' Reached only after a successful insert or update, restoring the default button colour
        ' and the arrow cursor before returning True.
        cmdSave.BackColor = Control.DefaultBackColor
        Me.Cursor = Cursors.Arrow
        Return True
    End Function
    ''' <summary>
    ''' Hides and disables frmGeneralInfo2 and disables frmSelectSchool through their default
    ''' instances while this form is in use. satName and centreName are taken from the text boxes as
    ''' they stand when Load runs, so those boxes must be filled before the form loads. These two
    ''' values key both the grid query and the row saveSatellite updates.
    ''' </summary>
    Private Sub frmSatellite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        frmGeneralInfo2.Enabled = False
        frmSelectSchool.Enabled = False
        frmGeneralInfo2.Hide()

        satelliteList.ClearSelection()

        satName = txtSatelliteName.Text
        centreName = txtCentreName.Text

        getSatelliteList()

        satelliteList.DefaultCellStyle.SelectionBackColor = satelliteList.DefaultCellStyle.BackColor
        satelliteList.DefaultCellStyle.SelectionForeColor = satelliteList.DefaultCellStyle.ForeColor
    End Sub
    ''' <summary>
    ''' Rebuilds the grid with the centre's satellite names in name order, putting a running number
    ''' from 1 in column 0 and the name in column 1. The rows are counted first and added empty,
    ''' then filled by index.
    ''' </summary>
    Private Sub getSatelliteList()
        Try
            Dim counter As Integer = 0

            satelliteList.Rows.Clear()
            ' row starts at 2 so that row - 1 numbers the first grid row 1.
            Dim row As Integer = 2
            Dim rowIndex As Integer = 0


            ' The centre comes from centreName, captured at Load, not from the current text box.
            Dim rs As DataTable = ExecuteSQL("SELECT Satellite_Name FROM tbl_Satellite WHERE NatEMIS = " & CInt(gEmisnumber) & " AND Centre_Name = '" & QuoteSqlText(centreName) & "' ORDER BY Satellite_Name")

            For Each r As DataRow In rs.Rows
                counter = counter + 1
            Next

            For i As Integer = 1 To counter
                satelliteList.Rows.Add()
            Next

            For Each r As DataRow In rs.Rows
                ' A blank name leaves its grid row empty, yet rowIndex and row still advance, so
                ' the numbering counts the blank. With the names "" and "Alpha", the first grid
                ' row stays empty and Alpha is numbered 2.
                If r("Satellite_Name").ToString <> "" Then
                    satelliteList.Rows(rowIndex).Cells(1).Value = r("Satellite_Name").ToString
                    satelliteList.Rows(rowIndex).Cells(0).Value = row - 1
                End If
                rowIndex = rowIndex + 1
                row = row + 1
            Next

        Catch ex As Exception

        End Try

        ' Any exception during the fill is caught with no message, leaving whatever rows were
        ' already added. disableForm and the colour reset run either way.
        disableForm()
        cmdSave.BackColor = Control.DefaultBackColor

    End Sub
End Class
