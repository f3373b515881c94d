' Handles the satellite form's delete, navigation and close events, plus helpers that lock, unlock
' and blank its input controls. The save button's back colour is the unsaved-changes flag: a
' yellow button means pending edits, and clearForm, disableForm and enableForm set it back to the
' default colour. The Menu and Return buttons check it before leaving; if the user chooses to
' save, they call cmdSave_Click and stay open while the button is still yellow. Navigation calls
' setStatus before Me.Close, and FormClosing uses gStatus and the close reason to choose between
' exiting the application and calling resetStatus. A delete removes the row matching gEmisnumber
' and satName, then clears, locks and reloads the list.
Imports System.Data.OleDb

Partial Public Class frmSatellite
    Inherits System.Windows.Forms.Form

    Private Sub cmdDeleteSatellite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteSatellite.Click
        ' An empty satName means nothing is selected, so the user is prompted and nothing is
        ' deleted.
        If satName = "" Then
            MsgBox("Please select the Satellite you wish to delete.", MsgBoxStyle.Information)
        Else
            Dim retVal As Integer = MsgBox("Are you sure you want to Delete " + satName + "? Please note that this process CAN NOT be undone once completed.", MsgBoxStyle.YesNo, "Confirmation")
            If retVal = MsgBoxResult.Yes Then
                ' VB array bounds are inclusive, so this holds five parts that Join concatenates
                ' with no separator, e.g. number 123 and name St Mary's give "DELETE * FROM
                ' tbl_Satellite WHERE NatEMIS = 123 and Satellite_Name = 'St Mary''s'".
                Dim strSQL(4) As String
                strSQL(0) = "DELETE * FROM tbl_Satellite WHERE NatEMIS = "
                ' CInt then CStr puts the number into the SQL in numeric form; a value CInt cannot
                ' convert throws before any query runs.
                strSQL(1) = CStr(CInt(gEmisnumber))
                strSQL(2) = " and Satellite_Name = '"
                ' Doubling each single quote keeps a name with an apostrophe inside the quoted SQL
                ' literal.
                strSQL(3) = Replace(satName, "'", "''")
                strSQL(4) = "'"
                DataAccess.ExecuteNonResultQuery(Join(strSQL, vbNullString))
                ' After the row is gone the fields are blanked and locked, then the list is
                ' reloaded so the deleted satellite no longer appears.
                clearForm()
                disableForm()
                getSatelliteList()
                ' Making the selection colours match the normal colours hides the highlight on
                ' whichever row is selected after the reload.
                satelliteList.DefaultCellStyle.SelectionBackColor = satelliteList.DefaultCellStyle.BackColor
                satelliteList.DefaultCellStyle.SelectionForeColor = satelliteList.DefaultCellStyle.ForeColor
            Else
                ' Declining the confirmation still locks the fields.
                disableForm()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Locks every input control and resets the save colour, so the form reads as having nothing
    ''' unsaved.
    ''' </summary>
    Private Sub disableForm()
        cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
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
        cboComputer.Enabled = False
        txtLatitude.Enabled = False
        txtSatelliteManager.Enabled = False
        cboAfternoon.Enabled = False
        cboEvening.Enabled = False
        txtLongitude.Enabled = False
        txtBuilding.Enabled = False
        txtDays.Enabled = False
        txtMinutes.Enabled = False
        txtTownOrCity.Enabled = False

        ' The minutes handler skips its checks only when ViewMode is True, so leaving it False
        ' keeps that validation active.
        ViewMode = False
    End Sub

    ''' <summary>
    ''' Unlocks the same controls that disableForm locks and sets ViewMode False, which keeps
    ''' minutes validation on while editing.
    ''' </summary>
    Private Sub enableForm()
        ViewMode = False

        cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
        txtSatelliteName.Enabled = True
        cboProvince.Enabled = True
        txtNearestFETHO.Enabled = True
        txtDistanceHO.Enabled = True
        txtNearestFETCampus.Enabled = True
        txtDistanceNearestCampus.Enabled = True
        txtEducationalRegion.Enabled = True
        txtEducationalDistrict.Enabled = True
        txtEducationalCircuit.Enabled = True
        txtPOBox.Enabled = True
        txtPrivateBag.Enabled = True
        txtPostOffice.Enabled = True
        txtPostalCode.Enabled = True
        txtStreetName.Enabled = True
        txtStreetNumber.Enabled = True
        txtTownOrCityOrVillage.Enabled = True
        txtPostalCode2.Enabled = True
        txtLocalMunicipality.Enabled = True
        txtSatelliteTelephone.Enabled = True
        txtSatelliteFax.Enabled = True
        txtSatelliteManagerPhone.Enabled = True
        txtSatelliteEmail.Enabled = True
        cboInternetAccess.Enabled = True
        cboMorning.Enabled = True
        txtHours.Enabled = True
        cboComputer.Enabled = True
        txtLatitude.Enabled = True
        txtSatelliteManager.Enabled = True
        cboAfternoon.Enabled = True
        cboEvening.Enabled = True
        txtLongitude.Enabled = True
        txtBuilding.Enabled = True
        txtDays.Enabled = True
        txtTownOrCity.Enabled = True
        txtMinutes.Enabled = True
    End Sub

    ''' <summary>
    ''' Text boxes are emptied and combo boxes get SelectedIndex -1, which leaves them with no item
    ''' chosen.
    ''' </summary>
    Private Sub clearForm()
        'reset the save button colour
        cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor

        txtSatelliteName.Text = ""
        cboProvince.SelectedIndex = -1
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
        cboInternetAccess.SelectedIndex = -1
        cboMorning.SelectedIndex = -1
        txtHours.Text = ""
        cboComputer.SelectedIndex = -1
        txtLatitude.Text = ""
        txtSatelliteManager.Text = ""
        cboAfternoon.SelectedIndex = -1
        cboEvening.SelectedIndex = -1
        txtLongitude.Text = ""
        txtBuilding.Text = ""
        txtDays.Text = ""
        txtTownOrCity.Text = ""
        txtMinutes.Text = ""
    End Sub

    ''' <summary>
    ''' Re-enables the two other forms first so they are usable whichever branch runs.
    ''' </summary>
    Private Sub frmSatellite_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmGeneralInfo2.Enabled = True
        'A Little trick to change the behaviour of the close button
        frmSelectSchool.Enabled = True
        ' With gStatus 0 a close ends the whole application; a close raised by Application.Exit
        ' itself goes to resetStatus instead, so Exit is not called again.
        If gStatus = 0 And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
        Else
            resetStatus()
        End If
    End Sub

    ''' <summary>
    ''' Returns to frmSelectSchool; with unsaved edits, Yes discards them and No tries to save
    ''' first.
    ''' </summary>
    Private Sub cmdMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMenu.Click
        If cmdSave.BackColor = System.Drawing.Color.Yellow Then
            Dim retValExit As Integer = MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation")

            If retValExit = MsgBoxResult.Yes Then
                frmGeneralInfo2.Enabled = True
                frmSelectSchool.Show()
                setStatus()
                Me.Close()
                Exit Sub
            Else
                ' Save checks, saves and logs; a check or save that fails keeps the form open.
                cmdSave_Click(cmdSave, EventArgs.Empty)
                ' A save that fails its checks leaves the button yellow, so the form stays open.
                If cmdSave.BackColor = System.Drawing.Color.Yellow Then Exit Sub
                frmGeneralInfo2.Enabled = True
                frmSelectSchool.Show()
                setStatus()
                Me.Close()
            End If
            Exit Sub
        End If
        frmSelectSchool.Show()
        setStatus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Goes back to frmGeneralInfo2, hiding frmSelectSchool first; here No saves before leaving and
    ''' Yes leaves without saving.
    ''' </summary>
    Private Sub cmdReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReturn.Click
        frmSelectSchool.Hide()

        If cmdSave.BackColor = System.Drawing.Color.Yellow Then
            Dim retValExit As Integer = MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation")

            If retValExit = MsgBoxResult.No Then
                cmdSave_Click(cmdSave, EventArgs.Empty)
                ' If the save leaves the button yellow the form stays open, and frmSelectSchool
                ' stays hidden.
                If cmdSave.BackColor = System.Drawing.Color.Yellow Then Exit Sub
                frmGeneralInfo2.Show()
                setStatus()
                Me.Close()
                Exit Sub
            Else
                frmGeneralInfo2.Show()
                setStatus()
                Me.Close()
            End If
            Exit Sub
        End If
        frmGeneralInfo2.Show()
        setStatus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any change to the minutes box marks the form unsaved, then checks the entry.
    ''' </summary>
    Private Sub txtMinutes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinutes.TextChanged
        TextIsInteger(txtMinutes)
        cmdSave.BackColor = System.Drawing.Color.Yellow
        cmdSave.BackColor = System.Drawing.Color.Yellow
        If ViewMode = True Then
            'If a new record or a record to be updated is empty do nothing
        ElseIf txtMinutes.Text = "" Then
            Exit Sub
        Else

            ' A non-numeric entry loses its last typed character, e.g. "6x" becomes "6", and the
            ' caret moves to the end.
            If IsTextNumeric(txtMinutes) = False Then
                MessageBox.Show("You have entered an invalid number. Only whole numbers can be entered.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Assigning Text raises this handler again, so the shortened value is checked
                ' before this call goes on to the range check.
                txtMinutes.Text = txtMinutes.Text.Substring(0, txtMinutes.Text.Length - 1)
                txtMinutes.SelectionStart = txtMinutes.Text.Length
            End If
            ' Values above 60 lose their last digit, e.g. "61" becomes "6"; 60 itself is accepted.
            If CInt(txtMinutes.Text.Trim) > 60 Then
                MessageBox.Show("You have entered an invalid number of minutes.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMinutes.Text = txtMinutes.Text.Substring(0, txtMinutes.Text.Length - 1)
                txtMinutes.SelectionStart = txtMinutes.Text.Length
            End If
        End If
    End Sub

#Region "PRINTING"


    ''' <summary>
    ''' Prints the current satellite through printSatellite.
    ''' </summary>
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        printSatellite()
    End Sub

#End Region
End Class
