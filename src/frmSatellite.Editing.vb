' Lets the user browse, view and edit the satellite records of the current centre through a grid
' and a set of tabbed fields. Clicking a grid row takes its name from column 1 and loads the
' matching tbl_Satellite row into the fields through getSatelliteDetails. The fields are then
' locked until Update or New unlocks them. Every change handler in the file turns the Save button
' yellow, and that colour is the unsaved-changes flag the grid click checks before switching
' records. Loading a record and starting a new one set the colour back to default. The shared
' satName field holds the selected name: New clears it, a grid click sets it and Update refuses to
' run while it is empty.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Partial Public Class frmSatellite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Locks every edit field and sets Save back to its default colour when cell content in the
    ''' grid is clicked. Loading the record and prompting about unsaved edits happen in the Click
    ''' handler below, and only Update or New make the fields editable again.
    ''' </summary>
    Private Sub satelliteList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles satelliteList.CellContentClick
        cmdSave.BackColor = DefaultBackColor
        txtSatelliteName.Enabled = False
        cboProvince.Enabled = False
        txtNearestFETHO.Enabled = False
        txtDistanceHO.Enabled = False
        txtNearestFETCampus.Enabled = False
        txtDistanceNearestCampus.Enabled = False
        txtEducationalRegion.Enabled = False
        txtEducationalDistrict.Enabled = False
        txtEducationalCircuit.Enabled = False
        txtPOBox.Enabled = False
        txtPrivateBag.Enabled = False
        txtPostOffice.Enabled = False
        txtPostalCode.Enabled = False
        txtStreetName.Enabled = False
        txtStreetNumber.Enabled = False
        txtTownOrCityOrVillage.Enabled = False
        txtPostalCode2.Enabled = False
        txtLocalMunicipality.Enabled = False
        txtSatelliteTelephone.Enabled = False
        txtSatelliteFax.Enabled = False
        txtSatelliteManagerPhone.Enabled = False
        txtSatelliteEmail.Enabled = False
        cboInternetAccess.Enabled = False
        cboMorning.Enabled = False
        txtHours.Enabled = False
        txtMinutes.Enabled = False
        cboComputer.Enabled = False
        txtLatitude.Enabled = False
        txtSatelliteManager.Enabled = False
        cboAfternoon.Enabled = False
        cboEvening.Enabled = False
        txtLongitude.Enabled = False
        txtBuilding.Enabled = False
        txtDays.Enabled = False
        txtTownOrCity.Enabled = False


    End Sub

    Private Sub satelliteList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles satelliteList.Click

        ' Save being yellow is the dirty flag here. Every TextChanged and SelectedIndexChanged
        ' handler in this file sets it, and getSatelliteDetails and New set it back to
        ' DefaultBackColor, so only an unsaved user edit should reach the prompt.
        If cmdSave.BackColor = Color.Yellow Then
            ' Answering No to "switch without saving?" means the user wants to keep the edits. So
            ' the pending record goes through Save, which checks it, saves it, logs the change and
            ' reloads the list before the new selection is loaded. A check or save that fails
            ' leaves the Save button yellow and the edit on the form.
            If MsgBox("You have NOT saved your data. Are you sure you want to switch without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                cmdSave_Click(cmdSave, EventArgs.Empty)
                If cmdSave.BackColor = Color.Yellow Then Exit Sub
                cmdSave.Enabled = False
            Else
                cmdSave.Enabled = False
            End If
        Else
            cmdSave.Enabled = False
        End If
        ' The fields are locked after the unsaved check. Whichever way the user answers, the
        ' newly selected record opens read-only until Update or New is pressed.
        disableForm()

        ' Column index 1 of the current grid row holds the satellite name. It keys the database
        ' lookup and is then stored in satName, which Update checks to know that a record has been
        ' picked.
        getSatelliteDetails(satelliteList.Rows(satelliteList.CurrentRow.Index).Cells(1).Value.ToString)
        satName = satelliteList.Rows(satelliteList.CurrentRow.Index).Cells(1).Value.ToString
        ' DodgerBlue makes the selected row stand out once a record has been loaded.
        satelliteList.DefaultCellStyle.SelectionBackColor = Color.DodgerBlue
        ' Save stays disabled for a freshly loaded record; only Update or New turn it back on.
        cmdSave.Enabled = False
    End Sub
    ''' <summary>
    ''' Fills every tab of the form from one tbl_Satellite row, matched on the EMIS number, the
    ''' current centreName and the given name; this parameter shadows the satName field of the form.
    ''' A NULL column becomes an empty box, and anything else is copied with ToString. If no row
    ''' matches, the loop does nothing and the fields keep what they showed before. If several rows
    ''' match, the values of the last one are left on screen.
    ''' </summary>
    Private Sub getSatelliteDetails(ByVal satName As String)
        Dim dtSatellite As DataTable
        Dim drSatellite As DataRow
        ' gEmisnumber must convert to an Integer, since it is placed unquoted into the SQL. Single
        ' quotes in the centre and satellite names are doubled so they stay inside the SQL string
        ' literal, for example St Mary's is sent as 'St Mary''s'.
        dtSatellite = DataAccess.ExecuteSQL("SELECT * FROM tbl_Satellite WHERE NatEMIS = " & CInt(gEmisnumber) & " AND Centre_Name = '" & Replace(centreName, "'", "''") & "' AND Satellite_Name = '" & Replace(satName, "'", "''") & "'")
        For Each drSatellite In dtSatellite.Rows
            txtSatelliteName.Text = drSatellite.Item("Satellite_Name").ToString

            If IsDBNull(drSatellite.Item("ProvinceCD")) Then
                cboProvince.Text = ""
            Else
                ' ProvinceCD is compared as text against the codes "1" to "9", each of which maps
                ' to a province name. Any other non-null code matches no Case, so the combo keeps
                ' the text it showed for the previous record.
                Select Case drSatellite.Item("ProvinceCD").ToString
                    Case "1" : cboProvince.Text = "Western Cape"
                    Case "2" : cboProvince.Text = "Eastern Cape"
                    Case "3" : cboProvince.Text = "Northern Cape"
                    Case "4" : cboProvince.Text = "Free State"
                    Case "5" : cboProvince.Text = "KwaZulu Natal"
                    Case "6" : cboProvince.Text = "North West"
                    Case "7" : cboProvince.Text = "Gauteng"
                    Case "8" : cboProvince.Text = "Mpumalanga"
                    Case "9" : cboProvince.Text = "Limpopo"
                End Select
            End If

            If IsDBNull(drSatellite.Item("Nearest_HO")) Then
                txtNearestFETHO.Text = ""
            Else
                txtNearestFETHO.Text = drSatellite.Item("Nearest_HO").ToString
            End If

            If IsDBNull(drSatellite.Item("Distance_Nearest_HO")) Then
                txtDistanceHO.Text = ""
            Else
                txtDistanceHO.Text = drSatellite.Item("Distance_Nearest_HO").ToString
            End If

            If IsDBNull(drSatellite.Item("Nearest_CMP")) Then
                txtNearestFETCampus.Text = ""
            Else
                txtNearestFETCampus.Text = drSatellite.Item("Nearest_CMP").ToString
            End If

            If IsDBNull(drSatellite.Item("Distance_Nearest_CMP")) Then
                txtDistanceNearestCampus.Text = ""
            Else
                txtDistanceNearestCampus.Text = drSatellite.Item("Distance_Nearest_CMP").ToString
            End If

            If IsDBNull(drSatellite.Item("Region")) Then
                txtEducationalRegion.Text = ""
            Else
                txtEducationalRegion.Text = drSatellite.Item("Region").ToString
            End If

            If IsDBNull(drSatellite.Item("District")) Then
                txtEducationalDistrict.Text = ""
            Else
                txtEducationalDistrict.Text = drSatellite.Item("District").ToString
            End If

            If IsDBNull(drSatellite.Item("Circuit")) Then
                txtEducationalCircuit.Text = ""
            Else
                txtEducationalCircuit.Text = drSatellite.Item("Circuit").ToString
            End If
            'Postal Address Tab
            If IsDBNull(drSatellite.Item("POBox")) Then
                txtPOBox.Text = ""
            Else
                txtPOBox.Text = drSatellite.Item("POBox").ToString
            End If

            If IsDBNull(drSatellite.Item("Private_Bag")) Then
                txtPrivateBag.Text = ""
            Else
                txtPrivateBag.Text = drSatellite.Item("Private_Bag").ToString
            End If

            If IsDBNull(drSatellite.Item("Post_Office")) Then
                txtPostOffice.Text = ""
            Else
                txtPostOffice.Text = drSatellite.Item("Post_Office").ToString
            End If

            If IsDBNull(drSatellite.Item("Town")) Then
                txtTownOrCity.Text = ""
            Else
                txtTownOrCity.Text = drSatellite.Item("Town").ToString
            End If

            If IsDBNull(drSatellite.Item("Postal_Code")) Then
                txtPostalCode.Text = ""
            Else
                txtPostalCode.Text = drSatellite.Item("Postal_Code").ToString
            End If
            'Physical Address Tab
            If IsDBNull(drSatellite.Item("Building")) Then
                txtBuilding.Text = ""
            Else
                txtBuilding.Text = drSatellite.Item("Building").ToString
            End If

            If IsDBNull(drSatellite.Item("Street_Name")) Then
                txtStreetName.Text = ""
            Else
                txtStreetName.Text = drSatellite.Item("Street_Name").ToString
            End If

            If IsDBNull(drSatellite.Item("Street_Number")) Then
                txtStreetNumber.Text = ""
            Else
                txtStreetNumber.Text = drSatellite.Item("Street_Number").ToString
            End If

            If IsDBNull(drSatellite.Item("Town2")) Then
                txtTownOrCityOrVillage.Text = ""
            Else
                txtTownOrCityOrVillage.Text = drSatellite.Item("Town2").ToString
            End If

            If IsDBNull(drSatellite.Item("Postal_Code2")) Then
                txtPostalCode2.Text = ""
            Else
                txtPostalCode2.Text = drSatellite.Item("Postal_Code2").ToString
            End If

            If IsDBNull(drSatellite.Item("Local_Municipality")) Then
                txtLocalMunicipality.Text = ""
            Else
                txtLocalMunicipality.Text = drSatellite.Item("Local_Municipality").ToString
            End If
            'Contact Details tab
            If IsDBNull(drSatellite.Item("Satellite_Manager")) Then
                txtSatelliteManager.Text = ""
            Else
                txtSatelliteManager.Text = drSatellite.Item("Satellite_Manager").ToString
            End If
            If IsDBNull(drSatellite.Item("Satellite_Telephone")) Then
                txtSatelliteTelephone.Text = ""
            Else
                txtSatelliteTelephone.Text = drSatellite.Item("Satellite_Telephone").ToString
            End If
            If IsDBNull(drSatellite.Item("Satellite_Fax")) Then
                txtSatelliteFax.Text = ""
            Else
                txtSatelliteFax.Text = drSatellite.Item("Satellite_Fax").ToString
            End If
            If IsDBNull(drSatellite.Item("Manager_Telephone")) Then
                txtSatelliteManagerPhone.Text = ""
            Else
                txtSatelliteManagerPhone.Text = drSatellite.Item("Manager_Telephone").ToString
            End If
            If IsDBNull(drSatellite.Item("Satellite_Email")) Then
                txtSatelliteEmail.Text = ""
            Else
                txtSatelliteEmail.Text = drSatellite.Item("Satellite_Email").ToString
            End If

            'Offerings Tab
            If IsDBNull(drSatellite.Item("Satellite_Internet")) Then
                cboInternetAccess.Text = ""
            Else
                ' The Yes/No flags are converted with CInt: 1 shows "Yes" and 0 shows "No". Any
                ' other number matches neither Case, so the combo keeps its earlier text, and a
                ' value CInt can't convert throws here.
                Select Case CInt(drSatellite.Item("Satellite_Internet"))
                    Case 1 : cboInternetAccess.Text = "Yes"
                    Case 0 : cboInternetAccess.Text = "No"
                End Select

            End If

            If IsDBNull(drSatellite.Item("Morning")) Then
                cboMorning.Text = ""
            Else
                Select Case CInt(drSatellite.Item("Morning"))
                    Case 1 : cboMorning.Text = "Yes"
                    Case 0 : cboMorning.Text = "No"
                End Select
            End If

            If IsDBNull(drSatellite.Item("Afternoon")) Then
                cboAfternoon.Text = ""
            Else
                Select Case CInt(drSatellite.Item("Afternoon"))
                    Case 1 : cboAfternoon.Text = "Yes"
                    Case 0 : cboAfternoon.Text = "No"
                End Select
            End If

            If IsDBNull(drSatellite.Item("Evening")) Then
                cboEvening.Text = ""
            Else
                Select Case CInt(drSatellite.Item("Evening"))
                    Case 1 : cboEvening.Text = "Yes"
                    Case 0 : cboEvening.Text = "No"
                End Select
            End If

            ' Days and hours are put straight into their boxes. Their TextChanged handlers below
            ' also run on this load, so outside ViewMode the same range checks apply to stored
            ' values, and an hours value of 24 clears and locks the minutes box.
            If IsDBNull(drSatellite.Item("Satellite_Days")) Then
                txtDays.Text = ""
            Else
                txtDays.Text = drSatellite.Item("Satellite_Days").ToString
            End If

            If IsDBNull(drSatellite.Item("Satellite_Hours")) Then
                txtHours.Text = ""
            Else
                txtHours.Text = drSatellite.Item("Satellite_Hours").ToString
            End If

            If IsDBNull(drSatellite.Item("Satellite_Computer")) Then
                cboComputer.Text = ""
            Else
                Select Case CInt(drSatellite.Item("Satellite_Computer"))
                    Case 1 : cboComputer.Text = "Yes"
                    Case 0 : cboComputer.Text = "No"
                End Select
            End If

            'GPS Coordinates
            If IsDBNull(drSatellite.Item("Satellite_Longitude")) Then
                txtLongitude.Text = ""
            Else
                txtLongitude.Text = drSatellite.Item("Satellite_Longitude").ToString
            End If
            If IsDBNull(drSatellite.Item("Satellite_Latitude")) Then
                txtLatitude.Text = ""
            Else
                txtLatitude.Text = drSatellite.Item("Satellite_Latitude").ToString
            End If
            If IsDBNull(drSatellite.Item("Satellite_Minutes")) Then
                txtMinutes.Text = ""
            Else
                txtMinutes.Text = drSatellite.Item("Satellite_Minutes").ToString
            End If
        Next
        ' Each assignment above fires a change handler that turns Save yellow. Resetting the
        ' colour after the loop makes a just-loaded record count as unchanged, so the next grid
        ' click does not prompt for it.
        cmdSave.BackColor = DefaultBackColor
    End Sub

    ''' <summary>
    ''' Starts a blank record. Clearing satName makes Update refuse until a grid row is picked
    ''' again. Save is reset after clearing and enabling, so an untouched new form is not flagged as
    ''' unsaved, and it is enabled so the new record can be saved.
    ''' </summary>
    Private Sub cmdNew_Satellite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew_Satellite.Click
        satName = ""
        clearForm()
        enableForm()
        cmdSave.BackColor = DefaultBackColor
        cmdSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Blanks the same fields that getSatelliteDetails fills. It leaves the Save colour alone, so
    ''' any field that held text fires its change handler and Save ends up yellow.
    ''' </summary>
    Private Sub cmdClearForm_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txtSatelliteName.Text = ""
        cboProvince.Text = ""
        txtNearestFETHO.Text = ""
        txtDistanceHO.Text = ""
        txtNearestFETCampus.Text = ""
        txtDistanceNearestCampus.Text = ""
        txtEducationalRegion.Text = ""
        txtEducationalDistrict.Text = ""
        txtEducationalCircuit.Text = ""
        txtPOBox.Text = ""
        txtPrivateBag.Text = ""
        txtPostOffice.Text = ""
        txtPostalCode.Text = ""
        txtStreetName.Text = ""
        txtStreetNumber.Text = ""
        txtTownOrCityOrVillage.Text = ""
        txtPostalCode2.Text = ""
        txtLocalMunicipality.Text = ""
        txtSatelliteTelephone.Text = ""
        txtSatelliteFax.Text = ""
        txtSatelliteManagerPhone.Text = ""
        txtSatelliteEmail.Text = ""
        cboInternetAccess.Text = ""
        cboMorning.Text = ""
        txtHours.Text = ""
        cboComputer.Text = ""
        txtLatitude.Text = ""
        txtSatelliteManager.Text = ""
        cboAfternoon.Text = ""
        cboEvening.Text = ""
        txtLongitude.Text = ""
        txtBuilding.Text = ""
        txtDays.Text = ""
        txtTownOrCity.Text = ""
    End Sub

    ''' <summary>
    ''' Unlocks the loaded record for editing only when both checks pass. satName is empty after New
    ''' or before any grid click, and the name box may be empty even with satName set, for example
    ''' after the fields have been cleared.
    ''' </summary>
    Private Sub cmdUpdateSatellite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateSatellite.Click
        If satName = "" Then
            MsgBox("Please select the Satellite you wish to Update.", MsgBoxStyle.Information, Nothing)
        Else
            If txtSatelliteName.Text = "" Then
                MsgBox("Please select the Satallite Centre to be updated from the list of Satellites.", MsgBoxStyle.Information, Nothing)
            Else
                enableForm()
                cmdSave.Enabled = True
            End If
        End If
    End Sub

    Private Sub txtSatelliteName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSatelliteName.Click, cboProvince.Click, txtNearestFETHO.Click, txtDistanceHO.Click, txtNearestFETCampus.Click, txtDistanceNearestCampus.Click, txtEducationalRegion.Click, txtEducationalDistrict.Click, txtEducationalCircuit.Click, txtPOBox.Click, txtPrivateBag.Click, txtPostOffice.Click, txtPostalCode.Click, txtStreetName.Click, txtStreetNumber.Click, txtTownOrCityOrVillage.Click, txtPostalCode2.Click, txtLocalMunicipality.Click, txtSatelliteTelephone.Click, txtSatelliteFax.Click, txtSatelliteManagerPhone.Click, txtSatelliteEmail.Click, cboInternetAccess.Click, cboMorning.Click, txtHours.Click, cboComputer.Click, txtLatitude.Click, txtSatelliteManager.Click, cboAfternoon.Click, cboEvening.Click, txtLongitude.Click, txtBuilding.Click, txtDays.Click, txtTownOrCity.Click

    End Sub

    ''' <summary>
    ''' The handlers from here down share one pattern: each marks Save yellow when its field
    ''' changes. Fields meant to hold numbers call TextIsInteger or TextIsDouble on the box first.
    ''' </summary>
    Private Sub txtSatelliteName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSatelliteName.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtNearestFETHO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNearestFETHO.TextChanged
        cmdSave.BackColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' Combo boxes use SelectedIndexChanged rather than TextChanged, so picking an item from the
    ''' list is what marks the record as changed.
    ''' </summary>
    Private Sub cboProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProvince.SelectedIndexChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtDistanceHO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDistanceHO.TextChanged
        ' The distance, postal code, street number and phone handlers all follow this order: the
        ' box goes through TextIsInteger before Save is marked.
        TextIsInteger(txtDistanceHO)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtNearestFETCampus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNearestFETCampus.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtDistanceNearestCampus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDistanceNearestCampus.TextChanged
        TextIsInteger(txtDistanceNearestCampus)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtEducationalRegion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEducationalRegion.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtEducationalCircuit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEducationalCircuit.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub
    Private Sub txtPOBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPOBox.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtPrivateBag_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrivateBag.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtPostOffice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPostOffice.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtTownOrCity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTownOrCity.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtPostalCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPostalCode.TextChanged
        TextIsInteger(txtPostalCode)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtBuilding_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuilding.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtStreetNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStreetNumber.TextChanged
        TextIsInteger(txtStreetNumber)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtStreetName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStreetName.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtTownOrCityOrVillage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTownOrCityOrVillage.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtPostalCode2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPostalCode2.TextChanged
        TextIsInteger(txtPostalCode2)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtLocalMunicipality_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLocalMunicipality.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtSatelliteManager_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSatelliteManager.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtSatelliteTelephone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSatelliteTelephone.TextChanged
        TextIsInteger(txtSatelliteTelephone)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtSatelliteFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSatelliteFax.TextChanged
        TextIsInteger(txtSatelliteFax)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtSatelliteManagerPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSatelliteManagerPhone.TextChanged
        TextIsInteger(txtSatelliteManagerPhone)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtSatelliteEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSatelliteEmail.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub cboInternetAccess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInternetAccess.SelectedIndexChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub cboMorning_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMorning.SelectedIndexChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub cboAfternoon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAfternoon.SelectedIndexChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub cboEvening_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEvening.SelectedIndexChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtDays_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDays.TextChanged
        ' Days gets its own checks on top of TextIsInteger. When ViewMode is True it is only
        ' marked; otherwise the value is checked as a whole number no greater than 7.
        TextIsInteger(txtDays)
        cmdSave.BackColor = Color.Yellow
        If ViewMode = True Then


        Else
            ' An empty box is allowed and skips the checks, so the user can delete the value
            ' completely.
            If txtDays.Text = "" Then Exit Sub

            If IsTextNumeric(txtDays) = False Then
                MessageBox.Show("You have entered an invalid number. Only whole numbers can be entered.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Drops the last typed character and puts the caret at the end. Changing Text
                ' raises TextChanged again, so the shortened value goes back through these same
                ' checks.
                txtDays.Text = txtDays.Text.Substring(0, txtDays.Text.Length - 1)
                txtDays.SelectionStart = txtDays.Text.Length
            End If

            ' Example: typing 1 and then 2 gives 12, which is over 7, so the text goes back to 1
            ' and the user sees the error.
            If CInt(txtDays.Text.Trim) > 7 Then
                MessageBox.Show("You have entered an invalid number of days.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDays.Text = txtDays.Text.Substring(0, txtDays.Text.Length - 1)
                txtDays.SelectionStart = txtDays.Text.Length
            End If
        End If
    End Sub

    Private Sub txtHours_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHours.TextChanged
        ' Hours follows the same pattern as days, with 24 as the upper limit. It also controls
        ' whether the minutes box can be used.
        TextIsInteger(txtHours)
        cmdSave.BackColor = Color.Yellow
        If ViewMode = True Then


        Else
            cmdSave.BackColor = Color.Yellow
            ' As with days, an empty hours box is accepted and does not change the minutes box.
            If txtHours.Text = "" Then Exit Sub

            If IsTextNumeric(txtHours) = False Then
                MessageBox.Show("You have entered an invalid number. Only whole numbers can be entered.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtHours.Text = txtHours.Text.Substring(0, txtHours.Text.Length - 1)
                txtHours.SelectionStart = txtHours.Text.Length
            End If

            ' Example: typing 2 and then 5 gives 25, so the last digit is dropped, leaving 2. The
            ' reentrant TextChanged call then checks 2 and unlocks minutes.
            If CInt(txtHours.Text.Trim) > 24 Then
                MessageBox.Show("You have entered an invalid number of hours.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtHours.Text = txtHours.Text.Substring(0, txtHours.Text.Length - 1)
                txtHours.SelectionStart = txtHours.Text.Length
            End If

            ' At exactly 24 hours the minutes box is cleared and locked, and any lower value
            ' unlocks it. Because getSatelliteDetails sets hours before minutes, a stored minutes
            ' value is still loaded into the box for a record whose hours is 24.
            If CInt(txtHours.Text.Trim) = 24 Then
                txtMinutes.Enabled = False
                txtMinutes.Text = ""
            Else
                txtMinutes.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Like the other Yes/No combos, the computer flag only marks the record as changed.
    ''' getSatelliteDetails maps it back to 1 or 0 only when it reads the data.
    ''' </summary>
    Private Sub cboComputer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboComputer.SelectedIndexChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub txtLongitude_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLongitude.TextChanged
        ' Longitude and latitude go through TextIsDouble instead of TextIsInteger, because
        ' coordinates take decimal values.
        TextIsDouble(txtLongitude)
        cmdSave.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Latitude gets the same treatment as longitude: TextIsDouble runs first, then Save is marked.
    ''' </summary>
    Private Sub txtLatitude_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLatitude.TextChanged
        TextIsDouble(txtLatitude)
        cmdSave.BackColor = Color.Yellow
    End Sub

End Class
