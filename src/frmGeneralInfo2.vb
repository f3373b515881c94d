' Edits and prints the general information and contact details of one centre, found by the global
' gEmisnumber, in tbl_General_Information. On load the text fields are blanked, then
' getGeneralInformation copies the stored row into the controls. Every edit handler paints cmdSave
' yellow, and that colour is the only record of unsaved changes that Save, Next and Menu consult.
' cmdSave_Click validates the name, address, postal codes, phone numbers and GIS coordinates.
' saveGeneralInformation then runs an INSERT or an UPDATE, depending on whether a row for the
' centre exists, and clears the yellow only when the statement succeeds. Next and Menu open
' another form, call setStatus and close this one, and FormClosing reads gStatus to decide whether
' the close ends the application.
Option Explicit On
Option Strict Off

Imports Microsoft.VisualBasic.PowerPacks
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.Common

''' <summary>
''' Holds no copy of the centre's data apart from the controls themselves, so whatever the boxes
''' show at save time is what gets written. A shared default instance lets other forms reach this
''' one without keeping a reference.
''' </summary>
Friend Class frmGeneralInfo2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A plain string array of designer component names; it is not tied to the controls, so
    ''' renaming or adding a control does not change it.
    ''' </summary>
    Private visualControls() As String = New String() {"components", "ToolTipMain", "gridGeneralInfo", "Frame1", "cmdNext", "cmdSave", "cmdMenu", "cmdPrintPage", "lblEnter", "lblTab", "Frame2", "commandButtonHelper1"}

    Dim rs As Artinsoft.VB6.DB.ADO.ADORecordSetHelper
    Dim vlong As Double
    Dim vlat As Double

	#Region "Upgrade Support "
	''' <summary>
	''' The default instance handed out by DefInstance. It is replaced whenever the stored one is
	''' Nothing or already disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmGeneralInfo2
	''' <summary>
	''' True only while DefInstance is running CreateInstance, so the constructor knows it must
	''' register itself as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean

	'UPGRADE_INFO (#0210): Form was embedded in the project with All Instances set to True.
	Public Shared Property DefInstance() As frmGeneralInfo2
		Get
			' A modeless form that has been closed is disposed, so after Close the next use of
			' DefInstance builds a fresh form instead of returning the dead one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag brackets the creation so that the constructor, which runs inside
				' CreateInstance, stores the new object as the default before CreateInstance
				' returns.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = CreateInstance()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmGeneralInfo2)
			' Assigning Nothing makes the next Get build a new instance.
			m_vb6FormDefInstance = Value
		End Set
	End Property

	''' <summary>
	''' Constructs the form, whose constructor already runs Form_Load through ReLoadForm, and then
	''' runs Form_Load a second time. The database read happens later, in the Load event, when the
	''' form is first shown.
	''' </summary>
	Public Shared Function CreateInstance() As frmGeneralInfo2
		Dim theInstance As New frmGeneralInfo2
		theInstance.Form_Load()
		Return theInstance
	End Function
	#End Region

	Public Sub New()
		MyBase.New()
		' An instance becomes the default only when none exists yet, and then only if DefInstance
		' is creating it or this form's type declares the program's entry point.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception from the entry-point lookup is swallowed, for example when the
				' executing assembly has no entry point and EntryPoint is Nothing. In that case
				' this instance simply does not become the default.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		' False leaves event wiring to the Handles clauses that are already on the Activated and
		' Closed handlers.
		ReLoadForm(False)
	End Sub

	''' <summary>
	''' Runs Form_Load and, only when addEvents is True, also attaches the Activated and Closed
	''' handlers with AddHandler.
	''' </summary>
	Public Sub ReLoadForm(ByVal addEvents As Boolean)
		Form_Load()
		If addEvents Then
			AddHandler Activated, New System.EventHandler(AddressOf frmGeneralInfo2_Activated)
			AddHandler Closed, New System.EventHandler(AddressOf frmGeneralInfo2_Closed)
		End If
	End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. For example, St
    ''' John's becomes St John''s, which the database reads back as the original text.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Leaves for frmGeneralInfo. With unsaved edits it asks first: Yes discards them, and No means
    ''' the user wants to keep them, so the page tries to save and moves on only if that save
    ''' succeeds.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        'This function will perform some validation on the form and then move to the next form.
        'No fancy functionality is guaranteed here.
        '

        'Check if the user has saved the data first

        If cmdSave.BackColor = System.Drawing.Color.Yellow Then
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then
                ' These checks repeat the first two in cmdSave_Click so the message comes before
                ' any save is attempted. If the address check fails, the handler falls through to
                ' the end and the page stays open.
                If CentreName.Text = "" Then
                    MsgBox("Please Insert AET CENTRE name to continue.")
                    Exit Sub
                End If
                If TownOrCityOrVillage.Text = "" Or PostalCode2.Text = "" Then
                    MsgBox("You must complete the physical address of the centre before you can save your data.")

                Else
                    ' cmdSave_Click runs every check of Save, then saves and logs. The Save button
                    ' stays yellow when a check or the save fails, and the page then stays open.
                    cmdSave_Click(cmdSave, EventArgs.Empty)
                    If cmdSave.BackColor = System.Drawing.Color.Yellow Then Exit Sub
                    ' setStatus runs before Close because the FormClosing handler reads gStatus to
                    ' choose between ending the application and calling resetStatus.
                    frmGeneralInfo.Show()
                    setStatus()
                    Me.Close()

                End If
            Else
                ' The user answered Yes, so the unsaved edits are dropped and the next page opens.
                frmGeneralInfo.Show()
                setStatus()
                Me.Close()
            End If
        Else
            ' Save is not yellow, so nothing is pending and the page moves straight on.
            frmGeneralInfo.Show()
            setStatus()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Returns to frmSelectSchool, asking for confirmation only while cmdSave is yellow.
    ''' </summary>
    Private Sub cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMenu.Click
        'This will return to the Menu
        If cmdSave.BackColor = System.Drawing.Color.Yellow Then
            If cmdSave.BackColor = System.Drawing.Color.Yellow Then
                ' Yes discards the edits and leaves. No keeps the page open with the edits still
                ' in the controls and cmdSave still yellow.
                If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                    frmSelectSchool.Show()
                    setStatus()
                    Me.Close()
                Else
                    'DO Nothing
                    Exit Sub
                End If
            Else
                frmSelectSchool.Show()
                setStatus()
                Me.Close()
            End If
        Else
            frmSelectSchool.Show()
            setStatus()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Printing reads the controls directly, so unsaved edits appear on the page as well.
    ''' </summary>
    Private Sub cmdPrintPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintPage.Click
        'This will print the current form using Printing API
        Me.printGeneralInfo()

    End Sub

	''' <summary>
	''' Validates the form in a fixed order and stops at the first failure, showing one message each
	''' time. Only when every check passes does it call saveGeneralInformation, and the change is
	''' logged only if that call returns True.
	''' </summary>
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        'This will save all data on the form

        Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Each failed check restores the arrow cursor before showing its message and exits. The
        ' wait cursor therefore never outlives a rejected save, and cmdSave keeps its yellow.
        If CentreName.Text = "" Then
            Cursor = System.Windows.Forms.Cursors.Arrow
            MsgBox("Please Insert the CENTRE name to continue.")
            Exit Sub
        End If

        ' The physical town and the physical postal code are mandatory; every part of the postal
        ' address is optional.
        If TownOrCityOrVillage.Text = "" Or PostalCode2.Text = "" Then
            Cursor = System.Windows.Forms.Cursors.Arrow
            MsgBox("You must complete the physical address of the centre before you can save your data.")
            Exit Sub
        End If

        'CHECK THE POSTAL CODES
        If PostalCode.Text <> "" Then
            ' A postal code is checked only when it is filled in. It must pass IsNumeric and be
            ' four characters long after trimming, so "0123" is accepted while "123" and "12345"
            ' are rejected.
            If IsNumeric(PostalCode.Text) Then
                If Trim(PostalCode.Text).Length <> 4 Then
                    Cursor = System.Windows.Forms.Cursors.Arrow
                    MsgBox("The postal code must contain four digits.")
                    Exit Sub
                End If
            Else
                Cursor = System.Windows.Forms.Cursors.Arrow
                MsgBox("The postal code can only contain numbers.")
                Exit Sub
            End If
        End If

        ' The physical code needs no emptiness guard because the check above already required it;
        ' the same four-character rule applies.
        If IsNumeric(PostalCode2.Text) Then
            If Trim(PostalCode2.Text).Length <> 4 Then
                Cursor = System.Windows.Forms.Cursors.Arrow
                MsgBox("The postal code must contain four digits.")
                Exit Sub
            End If
        Else
            Cursor = System.Windows.Forms.Cursors.Arrow
            MsgBox("The postal code can only contain numbers.")
            Exit Sub
        End If


        'CHECK TELEPHONE NUMBERS

        If CenterTelNumber.Text <> "" Then
            ' A filled telephone field must be numeric after trimming and must also pass
            ' isTelNumber; either failure gives the same message. The fax and manager numbers
            ' below follow the same pattern, and the cell phone number is not checked here.
            If IsNumeric(Trim(CenterTelNumber.Text)) Then
                If isTelNumber(Trim(CenterTelNumber.Text)) = True Then
                    'OK
                Else
                    Cursor = System.Windows.Forms.Cursors.Arrow
                    MsgBox("You have entered an invalid Centre Telephone Number.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                Cursor = System.Windows.Forms.Cursors.Arrow
                MsgBox("You have entered an invalid Centre Telephone Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If


        If CentreFaxNumber.Text <> "" Then
            If IsNumeric(Trim(CentreFaxNumber.Text)) Then
                If isTelNumber(Trim(CentreFaxNumber.Text)) = True Then
                    'OK
                Else
                    Cursor = System.Windows.Forms.Cursors.Arrow
                    MsgBox("You have entered an invalid Centre Fax Number.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                Cursor = System.Windows.Forms.Cursors.Arrow
                MsgBox("You have entered an invalid Centre Fax Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If


        If ManTelNumber.Text <> "" Then
            If IsNumeric(Trim(ManTelNumber.Text)) Then
                If isTelNumber(Trim(ManTelNumber.Text)) = True Then
                    'OK
                Else
                    Cursor = System.Windows.Forms.Cursors.Arrow
                    MsgBox("You have entered an invalid Manager Telephone Number.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                Cursor = System.Windows.Forms.Cursors.Arrow
                MsgBox("You have entered an invalid Manager Telephone Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If


        ' Longitude is required: an empty field fails IsNumeric and stops the save.
        If IsNumeric(Trim(longitude.Text)) Then
            'OK - Do nothing
        Else
            Cursor = System.Windows.Forms.Cursors.Arrow
            MsgBox("The Longitude you have entered is not a valid number.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' With Option Strict Off the text is converted to Double for these comparisons. The
        ' accepted values therefore lie above 15.999999 and below 34: 16.2 passes, while 15.5 and
        ' 34 are rejected.
        If longitude.Text <= 15.999999 Or longitude.Text >= 34 Then
            Cursor = System.Windows.Forms.Cursors.Arrow
            MsgBox("Longitude value must be between 16 and 33.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Latitude is required in the same way as longitude.
        If IsNumeric(Trim(latitude.Text)) Then
            'OK - Do nothing
        Else
            Cursor = System.Windows.Forms.Cursors.Arrow
            MsgBox("The Latitude you have entered is not a valid number.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Accepted values lie strictly between -35.000001 and -21.999999: -35 and -22 pass, while
        ' -35.1 and -21.5 are rejected.
        If latitude.Text <= -35.000001 Or latitude.Text >= -21.999999 Then
            Cursor = System.Windows.Forms.Cursors.Arrow
            MsgBox("Latitude value must be between -35 and -22.", MsgBoxStyle.Critical)
            Exit Sub
        End If


        ' Only a save that went through is logged.
        If saveGeneralInformation() Then SaveLogData(g_user, g_usercode, "tbl_General_Information", gEmisnumber, Now)
        ' Restores the arrow whether the save succeeded or failed, because a failed save returns
        ' before its own cursor reset.
        Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Returns True only when the INSERT or UPDATE ran without an exception. Only then is cmdSave
    ''' reset, and the caller's logging depends on this return value.
    ''' </summary>
    Private Function saveGeneralInformation() As Boolean
        'Validation has been carried out and this code will attempt to insert the data


        Dim sql As String
        Dim dataResult As DataTable

        Dim pCode As String

        ' Maps the province name to codes 1 to 9, in the same order that getGeneralInformation
        ' uses to map them back. A name that matches none, including an empty box, leaves gProvCD
        ' at whatever value it held before.
        pCode = Province.Text

        If pCode = "Western Cape" Then
            gProvCD = 1
        ElseIf pCode = "Eastern Cape" Then
            gProvCD = 2
        ElseIf pCode = "Northern Cape" Then
            gProvCD = 3
        ElseIf pCode = "Free State" Then
            gProvCD = 4
        ElseIf pCode = "KwaZulu Natal" Then
            gProvCD = 5
        ElseIf pCode = "North West" Then
            gProvCD = 6
        ElseIf pCode = "Gauteng" Then
            gProvCD = 7
        ElseIf pCode = "Mpumalanga" Then
            gProvCD = 8
        ElseIf pCode = "Limpopo" Then
            gProvCD = 9
        End If


        Dim nodpw As Short
        Dim nohpd As String

        Dim centreTypeCode As Integer
        ' CentreType is written as 0 whatever the CentreType box shows, and getGeneralInformation
        ' displays 0 as an empty box.
        centreTypeCode = 0

        ' Joins hours and minutes with a dot. Hours "8" and minutes "30" give "8.30"; hours "24"
        ' with the minutes box cleared give "24."; two empty boxes give ".".
        nohpd = (txtHours.Text.Trim() & "." & txtMinutes.Text.Trim()).Trim

        ' -1 marks an empty days box, and getGeneralInformation leaves txtDays untouched when it
        ' reads -1. If the text does not parse as a Short, TryParse sets nodpw to 0.
        nodpw = -1
        If txtDays.Text.Trim() <> "" Then
            Short.TryParse(txtDays.Text.Trim(), nodpw)
        End If

        ' This single read decides between INSERT and UPDATE: when no row exists for the centre, a
        ' new record is created.
        dataResult = DataAccess.ExecuteSQL("SELECT * FROM tbl_General_Information WHERE natemis = " & CInt(gEmisnumber))

        sql = ""

        ' Text values go through SqlText inside single quotes, while codes, yes/no values and the
        ' day count are inlined as numbers. Updated receives gYear. The physical town is written
        ' to both Physical_City and Physical_Town, and TownOrCity is written to both Postal_Town
        ' and Postal_City.
        If dataResult.Rows.Count = 0 Then
            'Insert
            sql = "Insert INTO tbl_General_Information(Updated, NatEmis, ProvinceCD, Centres_Name, Region, District, Physical_StreetNo, Physical_Street, Physical_City, " & _
                  "Physical_Code, Postal_Box, Postal_Town, Postal_Code, Telephone_Number,TeleFax_Number,  Telephone_ManNumber, Email, CellPhone, Postal_Bag, post_office, " & _
                  "physical_building, CentreType, Municipality, Physical_Town, Postal_City, Longitude, Latitude, HaveInternet, OTMorning, OTAfternoon, OTEvening, " & _
                  "NODPerWeek, NOHPerDay, HaveComputer) " & _
                  "VALUES('" & gYear & "', " & CInt(gEmisnumber) & ", " & CInt(gProvCD) & ", '" & SqlText(CentreName.Text) & "', '" & SqlText(EducationRegion.Text) & "', '" & SqlText(EducationDistrict.Text) & "', '" & _
                  SqlText(StreetNumber.Text) & "', '" & SqlText(StreetName.Text) & "', '" & SqlText(TownOrCityOrVillage.Text) & "', '" & SqlText(PostalCode2.Text) & "', '" & SqlText(POBox.Text) & "', '" & SqlText(TownOrCity.Text) & "', '" & _
                  SqlText(PostalCode.Text) & "', '" & SqlText(CenterTelNumber.Text) & "', '" & SqlText(CentreFaxNumber.Text) & "', '" & SqlText(ManTelNumber.Text) & "', '" & SqlText(Email.Text) & "', '" & SqlText(ManCellNumber.Text) & "', '" & _
                  SqlText(PrivateBag.Text) & "', '" & SqlText(PostOffice.Text) & "', '" & SqlText(Building.Text) & "', " & centreTypeCode & ", '" & SqlText(LocalMunicipality.Text) & "', '" & SqlText(TownOrCityOrVillage.Text) & "', '" & _
                  SqlText(TownOrCity.Text) & "',  '" & SqlText(longitude.Text) & "', '" & SqlText(latitude.Text) & "', " & YesNoToInt(cboInternetAccess) & ", " & YesNoToInt(cboMorning) & ", " & _
                  YesNoToInt(cboAfternoon) & ", " & YesNoToInt(cboEvening) & ", " & nodpw & ", '" & SqlText(nohpd) & "', " & YesNoToInt(cboComputer) & ")"
            ' On failure Return False skips the colour reset below, so cmdSave stays yellow and the
            ' page still counts as unsaved.
            Try
                DataAccess.ExecuteNonResultQuery(sql)
            Catch ex As Exception
                MsgBox("The Centre was not successfully saved.")
                Return False
            End Try

        Else
            ' Writes the same columns as the INSERT, except NatEmis, which is used only in the
            ' WHERE clause to pick the centre's row.
            sql = "UPDATE tbl_General_Information SET Updated = '" & gYear & "', ProvinceCD = " & CInt(gProvCD) & _
                  ", Centres_Name = '" & SqlText(CentreName.Text) & "', Region = '" & SqlText(EducationRegion.Text) & "', District = '" & SqlText(EducationDistrict.Text) & _
                  "', Physical_StreetNo = '" & SqlText(StreetNumber.Text) & "', Physical_Street = '" & SqlText(StreetName.Text) & "', Physical_City = '" & SqlText(TownOrCityOrVillage.Text) & _
                  "', Physical_Code = '" & SqlText(PostalCode2.Text) & "', Postal_Box = '" & SqlText(POBox.Text) & "', Postal_Town = '" & SqlText(TownOrCity.Text) & "', Postal_Code = '" & SqlText(PostalCode.Text) & _
                  "', Telephone_Number = '" & SqlText(CenterTelNumber.Text) & "', TeleFax_Number = '" & SqlText(CentreFaxNumber.Text) & "', Telephone_ManNumber = '" & SqlText(ManTelNumber.Text) & _
                  "', Email = '" & SqlText(Email.Text) & "', CellPhone = '" & SqlText(ManCellNumber.Text) & "', Postal_Bag = '" & SqlText(PrivateBag.Text) & "', post_office = '" & SqlText(PostOffice.Text) & "', physical_building = '" & SqlText(Building.Text) & _
                  "', CentreType = " & centreTypeCode & ", Municipality = '" & SqlText(LocalMunicipality.Text) & "', Physical_Town = '" & SqlText(TownOrCityOrVillage.Text) & "', Postal_City = '" & SqlText(TownOrCity.Text) & _
                  "', Longitude = '" & SqlText(longitude.Text) & "', Latitude = '" & SqlText(latitude.Text) & "', HaveInternet = " & YesNoToInt(cboInternetAccess) & _
                  ", OTMorning = " & YesNoToInt(cboMorning) & ", OTAfternoon = " & YesNoToInt(cboAfternoon) & ", OTEvening = " & YesNoToInt(cboEvening) & _
                  ", NODPerWeek = " & nodpw & ", NOHPerDay = '" & SqlText(nohpd.Trim) & "', HaveComputer = " & YesNoToInt(cboComputer) & _
                  " WHERE (Natemis = " & CInt(gEmisnumber) & ")"

            ' Failure handling matches the INSERT branch: a message, then False with cmdSave still
            ' yellow.
            Try
                DataAccess.ExecuteNonResultQuery(sql)
            Catch ex As Exception
                MsgBox("The Centre was not successfully saved.")
                Return False
            End Try

        End If

        ' Reached only after the statement succeeds. Clearing the yellow is what tells Next and
        ' Menu that the data is saved.
        cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
        Cursor = System.Windows.Forms.Cursors.Arrow
        Return True
    End Function

    ''' <summary>
    ''' Records this form as the active one in the activation helper, returning early when it is
    ''' already the one recorded.
    ''' </summary>
    Private Sub frmGeneralInfo2_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        'UPGRADE_WARNING: Form event frmGeneralInfo.Activate has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE26-4A0ADAFE15C4"'
        If Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then Exit Sub
        Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
    End Sub

    ''' <summary>
    ''' Has an empty body. The constructor and CreateInstance call it, but the real loading happens
    ''' in the Load event handler.
    ''' </summary>
    Private Sub Form_Load()

    End Sub

    ''' <summary>
    ''' Runs the helper's ReleaseMemory once the form has closed.
    ''' </summary>
    Private Sub frmGeneralInfo2_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Artinsoft.VB6.Utils.MemoryHelper.ReleaseMemory()
    End Sub

    Private Sub gridGeneralInfo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub gridGeneralInfo_KeyDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_KeyDownEvent)

    End Sub

    Private Sub gridGeneralInfo_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_MouseDownEvent)

    End Sub

    ''' <summary>
    ''' Blanks the boxes before reading, so a centre with no row shows empty fields. These
    ''' assignments fire TextChanged and turn cmdSave yellow, and getGeneralInformation clears that
    ''' at its end.
    ''' </summary>
    Private Sub frmGeneralInfo2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'PRELOAD EMPTY STRING
        Province.Text = ""
        CentreName.Text = ""
        EducationDistrict.Text = ""
        EducationRegion.Text = ""
        CentreType.Text = ""
        POBox.Text = ""
        PrivateBag.Text = ""
        PostOffice.Text = ""

        getGeneralInformation()
    End Sub

    ''' <summary>
    ''' Copies every returned row into the controls, turning DBNull into an empty string. With
    ''' several rows the last one wins; with none, the controls keep the blanks set by the Load
    ''' handler.
    ''' </summary>
    Private Sub getGeneralInformation()
        'This procedure will retrieve GENERAL INFORMATION records and load on the form

        Dim dataResult As DataTable


        dataResult = DataAccess.ExecuteSQL("SELECT * FROM tbl_General_Information WHERE natemis = " & CInt(gEmisnumber))
        Dim row As DataRow


        For Each row In dataResult.Rows
            Dim temp As Object

            temp = row.Item("ProvinceCD")
            ' With Option Strict Off, temp is compared as a number. Codes outside 1 to 9 clear the
            ' province box.
            If temp = 1 Then
                Province.Text = "Western Cape"
            ElseIf temp = 2 Then
                Province.Text = "Eastern Cape"
            ElseIf temp = 3 Then
                Province.Text = "Northern Cape"
            ElseIf temp = 4 Then
                Province.Text = "Free State"
            ElseIf temp = 5 Then
                Province.Text = "KwaZulu Natal"
            ElseIf temp = 6 Then
                Province.Text = "North West"
            ElseIf temp = 7 Then
                Province.Text = "Gauteng"
            ElseIf temp = 8 Then
                Province.Text = "Mpumalanga"
            ElseIf temp = 9 Then
                Province.Text = "Limpopo"
            Else
                Province.Text = ""

            End If


            If IsDBNull(row.Item("Centres_Name")) Then
                CentreName.Text = ""
            Else
                CentreName.Text = row.Item("Centres_Name")
            End If
            If IsDBNull(row.Item("Region")) Then
                EducationRegion.Text = ""
            Else
                EducationRegion.Text = row.Item("Region")
            End If
            If IsDBNull(row.Item("District")) Then
                EducationDistrict.Text = ""
            Else
                EducationDistrict.Text = row.Item("District")
            End If
            If IsDBNull(row.Item("Physical_StreetNo")) Then
                StreetNumber.Text = ""
            Else
                StreetNumber.Text = row.Item("Physical_StreetNo")
            End If
            If IsDBNull(row.Item("Physical_Street")) Then
                StreetName.Text = ""
            Else
                StreetName.Text = row.Item("Physical_Street")
            End If
            If IsDBNull(row.Item("Physical_City")) Then
                TownOrCityOrVillage.Text = ""
            Else
                TownOrCityOrVillage.Text = row.Item("Physical_City")
            End If
            If IsDBNull(row.Item("Physical_Code")) Then
                PostalCode2.Text = ""
            Else
                PostalCode2.Text = row.Item("Physical_Code")
            End If
            If IsDBNull(row.Item("Postal_Box")) Then
                POBox.Text = ""
            Else
                POBox.Text = row.Item("Postal_Box")
            End If
            If IsDBNull(row.Item("Postal_Town")) Then
                TownOrCity.Text = ""
            Else
                TownOrCity.Text = row.Item("Postal_Town")
            End If
            If IsDBNull(row.Item("Postal_Code")) Then
                PostalCode.Text = ""
            Else
                PostalCode.Text = row.Item("Postal_Code")
            End If
            If IsDBNull(row.Item("Telephone_Number")) Then
                CenterTelNumber.Text = ""
            Else
                CenterTelNumber.Text = row.Item("Telephone_Number")
            End If
            If IsDBNull(row.Item("TeleFax_Number")) Then
                CentreFaxNumber.Text = ""
            Else
                CentreFaxNumber.Text = row.Item("TeleFax_Number")
            End If
            If IsDBNull(row.Item("Telephone_ManNumber")) Then
                ManTelNumber.Text = ""
            Else
                ManTelNumber.Text = row.Item("Telephone_ManNumber")
            End If
            If IsDBNull(row.Item("Email")) Then
                Email.Text = ""
            Else
                Email.Text = row.Item("Email")
            End If
            If IsDBNull(row.Item("CellPhone")) Then
                ManCellNumber.Text = ""
            Else
                ManCellNumber.Text = row.Item("CellPhone")
            End If
            If IsDBNull(row.Item("Postal_Bag")) Then
                PrivateBag.Text = ""
            Else
                PrivateBag.Text = row.Item("Postal_Bag")
            End If
            If IsDBNull(row.Item("post_office")) Then
                PostOffice.Text = ""
            Else
                PostOffice.Text = row.Item("post_office")
            End If
            If IsDBNull(row.Item("physical_building")) Then
                Building.Text = ""
            Else
                Building.Text = row.Item("physical_building")
            End If
            If IsDBNull(row.Item("CentreType")) Then
                CentreType.Text = ""
            Else
                temp = row.Item("CentreType")
                ' Only codes 1 and 2 have labels. Any other value, including the 0 that the save
                ' always writes, shows an empty box.
                If temp = 1 Then
                    CentreType.Text = "Public Centre"
                ElseIf temp = 2 Then
                    CentreType.Text = "Private Centre"
                Else
                    CentreType.Text = ""
                End If
            End If
            If IsDBNull(row.Item("Municipality")) Then
                LocalMunicipality.Text = ""
            Else
                LocalMunicipality.Text = row.Item("Municipality")
            End If

            ' Postal_City is read after Postal_Town into the same TownOrCity box, so the box shows
            ' Postal_City's value. The save writes the box back into both columns.
            If IsDBNull(row.Item("Postal_City")) Then
                TownOrCity.Text = ""
            Else
                TownOrCity.Text = row.Item("Postal_City")
            End If

            If IsDBNull(row.Item("Longitude")) Then
                longitude.Text = ""
            Else
                longitude.Text = row.Item("Longitude")
            End If

            If IsDBNull(row.Item("Latitude")) Then
                latitude.Text = ""
            Else
                latitude.Text = row.Item("Latitude")
            End If

            'New column
            If IsDBNull(row.Item("HaveInternet")) = False Then
                ' Each yes/no combo is set from its stored integer through SetComboBox; a DBNull
                ' column leaves that combo unchanged.
                SetComboBox(cboInternetAccess, CInt(row.Item("HaveInternet")))
            End If
            If IsDBNull(row.Item("OTMorning")) = False Then
                SetComboBox(cboMorning, CInt(row.Item("OTMorning")))
            End If
            If IsDBNull(row.Item("OTAfternoon")) = False Then
                SetComboBox(cboAfternoon, CInt(row.Item("OTAfternoon")))
            End If
            If IsDBNull(row.Item("OTEvening")) = False Then
                SetComboBox(cboEvening, CInt(row.Item("OTEvening")))
            End If

            ' -1 is the save's marker for an empty days box, so reading it leaves txtDays
            ' unchanged.
            If row.Item("NODPerWeek").ToString <> "-1" Then
                txtDays.Text = row.Item("NODPerWeek").ToString
            End If

            ' Splits the stored value at its first dot. "8.30" has length 4 and its dot at index
            ' 1, so hours is "8" and minutes is the substring from index 2 of length (4 - 1) - 1 =
            ' 2, which is "30". "24." gives "24" and empty minutes. A lone "." has length 1 and is
            ' skipped.
            If row.Item("NOHPerDay").ToString.Length > 1 Then
                txtHours.Text = row.Item("NOHPerDay").ToString.Substring(0, row.Item("NOHPerDay").ToString.IndexOf("."))
                txtMinutes.Text = row.Item("NOHPerDay").ToString.Substring(row.Item("NOHPerDay").ToString.IndexOf(".") + 1, (row.Item("NOHPerDay").ToString.Length() - 1) - row.Item("NOHPerDay").ToString.IndexOf("."))
            End If

            If IsDBNull(row.Item("HaveComputer")) = False Then
                SetComboBox(cboComputer, CInt(row.Item("HaveComputer")))
            End If

        Next

        ' The assignments above fired every change handler. Clearing the yellow afterwards makes
        ' freshly loaded data count as saved.
        cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
        Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Whites out the form and GroupBox1, renders the group box into a bitmap, draws it at (25, 25)
    ''' on the page, then restores the default back colours.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Me.BackColor = Color.White
        GroupBox1.BackColor = Color.White

        ' The bitmap is exactly GroupBox1's size, so DrawToBitmap captures the whole group box at
        ' its screen pixel size.
        Dim newImage As New Bitmap(GroupBox1.Width, GroupBox1.Height)

        GroupBox1.DrawToBitmap(newImage, New Rectangle(0, 0, GroupBox1.Width, GroupBox1.Height))
        e.Graphics.DrawImage(newImage, 25, 25)

        Me.BackColor = System.Windows.Forms.Control.DefaultBackColor
        GroupBox1.BackColor = System.Windows.Forms.Control.DefaultBackColor


    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Every editable control's change handler paints cmdSave yellow. That colour is the dirty flag
    ''' checked by Save, Next and Menu, and it is cleared only by a successful save or a reload.
    ''' </summary>
    Private Sub CentreName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentreName.TextChanged

        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub Province_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Province.SelectedIndexChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub CentreType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentreType.SelectedIndexChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub EducationRegion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EducationRegion.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub EducationDistrict_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EducationDistrict.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub POBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POBox.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub TownOrCity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TownOrCity.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub PrivateBag_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrivateBag.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub PostalCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostalCode.TextChanged
        ' TextIsInteger is applied to the changed box before it is marked dirty, and the same
        ' applies to the other postal and phone boxes below. The four-digit rule itself is
        ' enforced only on Save.
        TextIsInteger(Me.PostalCode)
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub PostOffice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostOffice.TextChanged

        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub Building_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Building.TextChanged

        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub TownOrCityOrVillage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TownOrCityOrVillage.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub StreetNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StreetNumber.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub PostalCode2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostalCode2.TextChanged
        TextIsInteger(Me.PostalCode2)
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub StreetName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StreetName.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub LocalMunicipality_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalMunicipality.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub CenterTelNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterTelNumber.TextChanged
        TextIsInteger(Me.CenterTelNumber)
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub CentreFaxNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentreFaxNumber.TextChanged
        TextIsInteger(Me.CentreFaxNumber)
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub ManTelNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManTelNumber.TextChanged
        TextIsInteger(Me.ManTelNumber)
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub ManCellNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManCellNumber.TextChanged
        TextIsInteger(Me.ManCellNumber)
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub Email_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Email.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub frmGeneralInfo2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub frmGeneralInfo2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A close while gStatus is still 0, other than one that Application.Exit itself caused,
        ' ends the whole application. The navigation handlers call setStatus before closing, and
        ' any other close goes through resetStatus.
        If gStatus = 0 And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
        Else
            resetStatus()
        End If
    End Sub

    Private Sub longitude_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles longitude.TextChanged
        ' TextIsDouble is applied on each change; the coordinate ranges are checked only when
        ' saving.
        TextIsDouble(Me.longitude)
        cmdSave.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub latitude_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles latitude.TextChanged
        TextIsDouble(Me.latitude)
        cmdSave.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub cmdSatellite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Copies the current centre name, saved or not, into frmSatellite's name box before showing
    ''' that form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmSatellite.txtCentreName.Text = Me.CentreName.Text
        frmSatellite.Show()
    End Sub

    ''' <summary>
    ''' Prints the fields straight from the controls using the Printer object, positioning each line
    ''' with CurrentX and CurrentY in the Printer's scale units. Rows sit about 500 units apart,
    ''' labels are bold and values plain.
    ''' </summary>
    Private Sub printGeneralInfo()
        Dim objPrinter As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
        ' Any exception raised while printing is caught, so printing stops with a message.
        Try
            objPrinter = New Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer()
            objPrinter.FontSize = 12
            objPrinter.FontBold = True
            objPrinter.FontName = "Times New Roman"
            ' The first two lines are placed by CurrentX alone; Print advances CurrentY itself
            ' until the fixed positions start.
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 130
            objPrinter.Print(" EMIS NUMBER: " & gEmisnumber)
            objPrinter.Print()

            objPrinter.CurrentX = 140
            objPrinter.Print(" GENERAL INFORMATION AND CONTACT DETAILS")
            objPrinter.CurrentX = 140
            objPrinter.Print()
            objPrinter.Print()

            objPrinter.CurrentX = 140
            objPrinter.Print(" 1.1 Center name: ")
            objPrinter.CurrentX = 2100
            objPrinter.CurrentY = 1530
            objPrinter.FontBold = False
            objPrinter.Print(CentreName.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 2030
            objPrinter.Print("1.2 Province:")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 1600
            objPrinter.CurrentY = 2030
            objPrinter.Print(Province.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 2530
            objPrinter.Print("1.3 Educational District (if applicatble): ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 4300
            objPrinter.CurrentY = 2530
            objPrinter.Print(EducationDistrict.Text)


            objPrinter.FontBold = True
            objPrinter.CurrentX = 141
            objPrinter.CurrentY = 3030
            objPrinter.Print("1.4 Postal Address")
            objPrinter.FontBold = False

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 3370
            objPrinter.Print("1.4.1 P.O. Box: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2200
            objPrinter.CurrentY = 3370
            objPrinter.Print(POBox.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 3870
            objPrinter.Print("1.4.2 Private Bag: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2200
            objPrinter.CurrentY = 3890
            objPrinter.Print(PrivateBag.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 4370
            objPrinter.Print("1.4.3 Post Office: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2200
            objPrinter.CurrentY = 4370
            objPrinter.Print(PostOffice.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 4870
            objPrinter.Print("1.4.4 Town or City: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2500
            objPrinter.CurrentY = 4870
            objPrinter.Print(TownOrCity.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 5370
            objPrinter.Print("1.4.5 Postal Code: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2500
            objPrinter.CurrentY = 5430
            objPrinter.Print(PostalCode.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 141
            objPrinter.CurrentY = 5970
            objPrinter.Print("1.5 Physical Address")
            objPrinter.FontBold = False

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 6370
            objPrinter.Print("1.5.1 Building: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 1800
            objPrinter.CurrentY = 6370
            objPrinter.Print(Building.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 6870
            objPrinter.Print("1.5.2 Street Number: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2600
            objPrinter.CurrentY = 6870
            objPrinter.Print(StreetNumber.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 7370
            objPrinter.Print("1.5.3 Street Name: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2500
            objPrinter.CurrentY = 7370
            objPrinter.Print(StreetName.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 7870
            objPrinter.Print("1.5.4 Town or City: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2590
            objPrinter.CurrentY = 7870
            objPrinter.Print(TownOrCityOrVillage.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 8370
            objPrinter.Print("1.5.5 Postal Code: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2590
            objPrinter.CurrentY = 8370
            objPrinter.Print(PostalCode2.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 8870
            objPrinter.Print("1.6 Local Municipality: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2600
            objPrinter.CurrentY = 8870
            objPrinter.Print(LocalMunicipality.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 9370
            objPrinter.Print("1.7 Centre Telephone Number (Code and number): ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 5500
            objPrinter.CurrentY = 9370
            objPrinter.Print(CenterTelNumber.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 9870
            objPrinter.Print("1.8 Centre Fax Number (Code and number): ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 5500
            objPrinter.CurrentY = 9870
            objPrinter.Print(CentreFaxNumber.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 10370
            objPrinter.Print("1.9 Centre Manager's Telephone Number (Code and number): ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 7000
            objPrinter.CurrentY = 10370
            objPrinter.Print(ManTelNumber.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 10870
            objPrinter.Print("1.10 Centre Manager's Cell Phone Number (Code and number): ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 7000
            objPrinter.CurrentY = 10870
            objPrinter.Print(ManCellNumber.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 11370
            objPrinter.Print("1.11 Email address: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2500
            objPrinter.CurrentY = 11370
            objPrinter.Print(Email.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 11870
            objPrinter.Print("1.12 Does the Main Centre have internet access?: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 5259
            objPrinter.CurrentY = 11870
            objPrinter.Print(Me.cboInternetAccess.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 12370
            objPrinter.Print("1.13 The operating time of the Main Center: ")

            objPrinter.FontBold = True
            objPrinter.CurrentX = 141
            objPrinter.CurrentY = 12870
            objPrinter.Print("1.13.1 Morning?: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 2300
            objPrinter.CurrentY = 12870
            objPrinter.Print(cboMorning.Text)

            objPrinter.FontBold = True
            ' The three operating-time answers share one row and are spaced across it by CurrentX.
            objPrinter.CurrentX = 3100
            objPrinter.CurrentY = 12870
            objPrinter.Print("1.13.2 Afternoon?: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 5259
            objPrinter.CurrentY = 12870
            objPrinter.Print(cboAfternoon.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 6059
            objPrinter.CurrentY = 12870
            objPrinter.Print("1.13.3 Evening?: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 8218
            objPrinter.CurrentY = 12870
            objPrinter.Print(cboEvening.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 13370
            objPrinter.Print("1.14.1 Number of days/nights per week that the Main Centre operates: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 8197
            objPrinter.CurrentY = 13370
            objPrinter.Print(txtDays.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 13870
            objPrinter.Print("1.14.2 Number of hours per day/night that the Main Centre operated (hr.min): ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 8325
            objPrinter.CurrentY = 13870
            ' Hours and minutes are joined with a dot, the same hr.min form in which the save
            ' stores them.
            objPrinter.Print(String.Format("{0}.{1}", txtHours.Text, txtMinutes.Text))

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 14370
            objPrinter.Print("1.15 Does the Main Centre have a computer in working order for administrative use?: ")
            objPrinter.FontBold = False
            objPrinter.CurrentX = 9025
            objPrinter.CurrentY = 14370
            objPrinter.Print(cboComputer.Text)

            objPrinter.FontBold = True
            objPrinter.CurrentX = 140
            objPrinter.CurrentY = 14870
            objPrinter.Print("1.16 GIS Coordinates of the Main Centre")
            objPrinter.FontBold = False

            objPrinter.FontBold = True
            objPrinter.CurrentX = 250
            objPrinter.CurrentY = 15370
            objPrinter.Print(String.Format("1.16.1 GIS Longitude: {0}", longitude.Text))

            objPrinter.FontBold = True
            objPrinter.CurrentX = 4100
            objPrinter.CurrentY = 15370
            objPrinter.Print(String.Format("1.16.2 GIS Latitude: {0}", latitude.Text))

            ' EndDoc finishes the print job and sends the page to the printer.
            objPrinter.EndDoc()
        Catch ex As Exception
            MsgBox("The page could not be printed. " & ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the form dirty, then keeps the day count to whole numbers no greater than 7. An empty
    ''' box is allowed and saves as -1.
    ''' </summary>
    Private Sub txtDays_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDays.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow
        If txtDays.Text = "" Then
            Exit Sub
        End If

        If IsTextNumeric(txtDays) = False Then
            MessageBox.Show("You have entered an invalid number. Only whole numbers can be entered.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Removes the final character and moves the caret to the end. Setting Text re-enters
            ' this handler, which validates the shorter value again before this call exits.
            txtDays.Text = txtDays.Text.Substring(0, txtDays.Text.Length - 1)
            txtDays.SelectionStart = txtDays.Text.Length
            Exit Sub
        End If
        ' Example: typing "9" into an empty box exceeds 7 and leaves the box empty, while "12" is
        ' cut back to "1".
        If CInt(txtDays.Text.Trim()) > 7 Then
            MessageBox.Show("You have entered an invalid number of days.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDays.Text = txtDays.Text.Substring(0, txtDays.Text.Length - 1)
            txtDays.SelectionStart = txtDays.Text.Length
        End If

    End Sub

    Private Sub txtHours_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHours.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow
        If txtHours.Text = "" Then
            Exit Sub
        End If

        If IsTextNumeric(txtHours) = False Then
            MessageBox.Show("You have entered an invalid number. Only whole numbers can be entered.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtHours.Text = txtHours.Text.Substring(0, txtHours.Text.Length - 1)
            txtHours.SelectionStart = txtHours.Text.Length
            Exit Sub
        End If
        ' 24 is the largest value accepted; "25" is cut back to "2".
        If CInt(txtHours.Text.Trim()) > 24 Then
            MessageBox.Show("You have entered an invalid number of hours.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtHours.Text = txtHours.Text.Substring(0, txtHours.Text.Length - 1)
            txtHours.SelectionStart = txtHours.Text.Length
        End If
        ' A full 24 hours leaves no room for minutes, so the minutes box is disabled and cleared,
        ' which saves as "24.". Any other hour enables the box again.
        If CInt(txtHours.Text.Trim()) = 24 Then
            txtMinutes.Enabled = False
            txtMinutes.Text = ""
        Else
            txtMinutes.Enabled = True
        End If

    End Sub

    Private Sub txtMinutes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinutes.TextChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow
        If txtMinutes.Text = "" Then
            Exit Sub
        End If
        If IsTextNumeric(txtMinutes) = False Then
            MessageBox.Show("You have entered an invalid number. Only whole numbers can be entered.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMinutes.Text = txtMinutes.Text.Substring(0, txtMinutes.Text.Length - 1)
            txtMinutes.SelectionStart = txtMinutes.Text.Length
            Exit Sub
        End If
        ' 60 itself is accepted; "61" is cut back to "6".
        If CInt(txtMinutes.Text.Trim()) > 60 Then
            MessageBox.Show("You have entered an invalid number of minutes.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMinutes.Text = txtMinutes.Text.Substring(0, txtMinutes.Text.Length - 1)
            txtMinutes.SelectionStart = txtMinutes.Text.Length
        End If

    End Sub

    ''' <summary>
    ''' Each yes/no combo marks the form dirty when its selection changes.
    ''' </summary>
    Private Sub cboInternetAccess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInternetAccess.SelectedIndexChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub cboMorning_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMorning.SelectedIndexChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow
    End Sub


    Private Sub cboAfternoon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAfternoon.SelectedIndexChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub cboEvening_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEvening.SelectedIndexChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub cboComputer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboComputer.SelectedIndexChanged
        cmdSave.BackColor = System.Drawing.Color.Yellow

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub
End Class
