Partial Class frmSatellite
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSatellite))
        Me.txtLatitude = New System.Windows.Forms.TextBox
        Me.txtLongitude = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtTownOrCityOrVillage = New System.Windows.Forms.TextBox
        Me.txtLocalMunicipality = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPostalCode2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtStreetName = New System.Windows.Forms.TextBox
        Me.txtStreetNumber = New System.Windows.Forms.TextBox
        Me.txtBuilding = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPostalCode = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtTownOrCity = New System.Windows.Forms.TextBox
        Me.txtPrivateBag = New System.Windows.Forms.TextBox
        Me.txtPOBox = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNearestFETHO = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.cmdMenu = New System.Windows.Forms.Button
        Me.cmdReturn = New System.Windows.Forms.Button
        Me.cmdNew_Satellite = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtMinutes = New System.Windows.Forms.TextBox
        Me.cboProvince = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cboComputer = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtHours = New System.Windows.Forms.TextBox
        Me.txtSatelliteManagerPhone = New System.Windows.Forms.TextBox
        Me.txtSatelliteTelephone = New System.Windows.Forms.TextBox
        Me.txtPostOffice = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtDays = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.cboEvening = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.cboAfternoon = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cboMorning = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.cboInternetAccess = New System.Windows.Forms.ComboBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtSatelliteEmail = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtSatelliteFax = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtEducationalCircuit = New System.Windows.Forms.TextBox
        Me.txtEducationalDistrict = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtSatelliteManager = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtEducationalRegion = New System.Windows.Forms.TextBox
        Me.txtDistanceNearestCampus = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNearestFETCampus = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtDistanceHO = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSatelliteName = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtCentreName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdDeleteSatellite = New System.Windows.Forms.Button
        Me.cmdUpdateSatellite = New System.Windows.Forms.Button
        Me.satelliteList = New System.Windows.Forms.DataGridView
        Me.number = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Satellite_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button1 = New System.Windows.Forms.Button
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.satelliteList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtLatitude
        '
        Me.txtLatitude.Enabled = False
        Me.txtLatitude.Location = New System.Drawing.Point(428, 652)
        Me.txtLatitude.MaxLength = 11
        Me.txtLatitude.Name = "txtLatitude"
        Me.txtLatitude.Size = New System.Drawing.Size(147, 20)
        Me.txtLatitude.TabIndex = 34
        '
        'txtLongitude
        '
        Me.txtLongitude.Enabled = False
        Me.txtLongitude.Location = New System.Drawing.Point(134, 652)
        Me.txtLongitude.MaxLength = 10
        Me.txtLongitude.Name = "txtLongitude"
        Me.txtLongitude.Size = New System.Drawing.Size(147, 20)
        Me.txtLongitude.TabIndex = 33
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(314, 655)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(108, 13)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "1.21.2    GIS Latitude"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(10, 654)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(117, 13)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "1.21.1    GIS Longitude"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(7, 635)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(315, 13)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "1.21    Please provide GIS Coordinates of the Satellite"
        '
        'txtTownOrCityOrVillage
        '
        Me.txtTownOrCityOrVillage.Enabled = False
        Me.txtTownOrCityOrVillage.Location = New System.Drawing.Point(503, 338)
        Me.txtTownOrCityOrVillage.Name = "txtTownOrCityOrVillage"
        Me.txtTownOrCityOrVillage.Size = New System.Drawing.Size(157, 20)
        Me.txtTownOrCityOrVillage.TabIndex = 17
        '
        'txtLocalMunicipality
        '
        Me.txtLocalMunicipality.Enabled = False
        Me.txtLocalMunicipality.Location = New System.Drawing.Point(157, 406)
        Me.txtLocalMunicipality.Name = "txtLocalMunicipality"
        Me.txtLocalMunicipality.Size = New System.Drawing.Size(356, 20)
        Me.txtLocalMunicipality.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(7, 409)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(142, 13)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "1.11  Local Municipality"
        '
        'txtPostalCode2
        '
        Me.txtPostalCode2.Enabled = False
        Me.txtPostalCode2.Location = New System.Drawing.Point(503, 358)
        Me.txtPostalCode2.MaxLength = 4
        Me.txtPostalCode2.Name = "txtPostalCode2"
        Me.txtPostalCode2.Size = New System.Drawing.Size(157, 20)
        Me.txtPostalCode2.TabIndex = 18
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(349, 362)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "1.10.5  Postal Code"
        '
        'txtStreetName
        '
        Me.txtStreetName.Enabled = False
        Me.txtStreetName.Location = New System.Drawing.Point(183, 380)
        Me.txtStreetName.Name = "txtStreetName"
        Me.txtStreetName.Size = New System.Drawing.Size(150, 20)
        Me.txtStreetName.TabIndex = 16
        '
        'txtStreetNumber
        '
        Me.txtStreetNumber.Enabled = False
        Me.txtStreetNumber.Location = New System.Drawing.Point(183, 359)
        Me.txtStreetNumber.Name = "txtStreetNumber"
        Me.txtStreetNumber.Size = New System.Drawing.Size(150, 20)
        Me.txtStreetNumber.TabIndex = 15
        '
        'txtBuilding
        '
        Me.txtBuilding.Enabled = False
        Me.txtBuilding.Location = New System.Drawing.Point(97, 339)
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Size = New System.Drawing.Size(236, 20)
        Me.txtBuilding.TabIndex = 14
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(349, 342)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "1.10.4  Town or City or Village"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 385)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(164, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "1.10.3  Street/Block/Zone Name"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 362)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(173, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "1.10.2  Street/Block/Zone Number"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 343)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "1.10.1  Building"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 323)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(249, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "1.10  Physical Address (Compulsory Fields)"
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Enabled = False
        Me.txtPostalCode.Location = New System.Drawing.Point(645, 269)
        Me.txtPostalCode.MaxLength = 4
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(141, 20)
        Me.txtPostalCode.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(534, 273)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "1.9.5  Postal Code"
        '
        'txtTownOrCity
        '
        Me.txtTownOrCity.Enabled = False
        Me.txtTownOrCity.Location = New System.Drawing.Point(352, 289)
        Me.txtTownOrCity.Name = "txtTownOrCity"
        Me.txtTownOrCity.Size = New System.Drawing.Size(170, 20)
        Me.txtTownOrCity.TabIndex = 12
        '
        'txtPrivateBag
        '
        Me.txtPrivateBag.Enabled = False
        Me.txtPrivateBag.Location = New System.Drawing.Point(116, 289)
        Me.txtPrivateBag.Name = "txtPrivateBag"
        Me.txtPrivateBag.Size = New System.Drawing.Size(127, 20)
        Me.txtPrivateBag.TabIndex = 10
        '
        'txtPOBox
        '
        Me.txtPOBox.Enabled = False
        Me.txtPOBox.Location = New System.Drawing.Point(116, 269)
        Me.txtPOBox.Name = "txtPOBox"
        Me.txtPOBox.Size = New System.Drawing.Size(127, 20)
        Me.txtPOBox.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(251, 293)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "1.9.4  Town or City"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(251, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "1.9.3  Post Office"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 293)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "1.9.2  Private Bag"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 272)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "1.9.1  P.O. Box"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 252)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "1.9   Postal Address"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 18)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Address"
        '
        'txtNearestFETHO
        '
        Me.txtNearestFETHO.Enabled = False
        Me.txtNearestFETHO.Location = New System.Drawing.Point(519, 61)
        Me.txtNearestFETHO.Name = "txtNearestFETHO"
        Me.txtNearestFETHO.Size = New System.Drawing.Size(266, 20)
        Me.txtNearestFETHO.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(225, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(288, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "1.4    Name of nearest TVET College Head Office"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "1.3  Region"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Button1)
        Me.Frame2.Controls.Add(Me.cmdMenu)
        Me.Frame2.Controls.Add(Me.cmdReturn)
        Me.Frame2.Controls.Add(Me.cmdNew_Satellite)
        Me.Frame2.Controls.Add(Me.cmdSave)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(1069, 6)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(106, 678)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = False
        '
        'cmdMenu
        '
        Me.cmdMenu.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMenu.Location = New System.Drawing.Point(6, 166)
        Me.cmdMenu.Name = "cmdMenu"
        Me.cmdMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMenu.Size = New System.Drawing.Size(94, 24)
        Me.cmdMenu.TabIndex = 37
        Me.cmdMenu.Text = "Menu"
        Me.cmdMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdMenu.UseVisualStyleBackColor = False
        '
        'cmdReturn
        '
        Me.cmdReturn.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReturn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReturn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReturn.Location = New System.Drawing.Point(6, 130)
        Me.cmdReturn.Name = "cmdReturn"
        Me.cmdReturn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReturn.Size = New System.Drawing.Size(94, 24)
        Me.cmdReturn.TabIndex = 36
        Me.cmdReturn.Text = "Return to Centre"
        Me.cmdReturn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdReturn.UseVisualStyleBackColor = False
        '
        'cmdNew_Satellite
        '
        Me.cmdNew_Satellite.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew_Satellite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNew_Satellite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNew_Satellite.Location = New System.Drawing.Point(6, 54)
        Me.cmdNew_Satellite.Name = "cmdNew_Satellite"
        Me.cmdNew_Satellite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNew_Satellite.Size = New System.Drawing.Size(94, 24)
        Me.cmdNew_Satellite.TabIndex = 35
        Me.cmdNew_Satellite.Text = "New Satellite"
        Me.cmdNew_Satellite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNew_Satellite.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Enabled = False
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(6, 19)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(94, 24)
        Me.cmdSave.TabIndex = 34
        Me.cmdSave.Text = "Save"
        Me.cmdSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Menu
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.txtMinutes)
        Me.GroupBox1.Controls.Add(Me.cboProvince)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.cboComputer)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.txtHours)
        Me.GroupBox1.Controls.Add(Me.txtSatelliteManagerPhone)
        Me.GroupBox1.Controls.Add(Me.txtSatelliteTelephone)
        Me.GroupBox1.Controls.Add(Me.txtPostOffice)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.txtDays)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.cboEvening)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.cboAfternoon)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.cboMorning)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.cboInternetAccess)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.txtSatelliteEmail)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.txtSatelliteFax)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.txtEducationalCircuit)
        Me.GroupBox1.Controls.Add(Me.txtEducationalDistrict)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtSatelliteManager)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtEducationalRegion)
        Me.GroupBox1.Controls.Add(Me.txtDistanceNearestCampus)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtNearestFETCampus)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtDistanceHO)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSatelliteName)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.txtLatitude)
        Me.GroupBox1.Controls.Add(Me.txtLongitude)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtTownOrCityOrVillage)
        Me.GroupBox1.Controls.Add(Me.txtLocalMunicipality)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtPostalCode2)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtStreetName)
        Me.GroupBox1.Controls.Add(Me.txtStreetNumber)
        Me.GroupBox1.Controls.Add(Me.txtBuilding)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtPostalCode)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtTownOrCity)
        Me.GroupBox1.Controls.Add(Me.txtPrivateBag)
        Me.GroupBox1.Controls.Add(Me.txtPOBox)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtNearestFETHO)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtCentreName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(275, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(791, 694)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GENERAL INFORMATION AND CONTACT DETAILS OF THE SATELLITE"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(51, 675)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(584, 13)
        Me.Label51.TabIndex = 119
        Me.Label51.Text = "GIS Longitude - must be between 16 and 33" & vbTab & ":  00.0000000          GIS Latitude -" & _
            " must be between -35 and -22" & vbTab & ": -00.0000000"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(639, 593)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(23, 13)
        Me.Label50.TabIndex = 105
        Me.Label50.Text = "min"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(577, 593)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(16, 13)
        Me.Label49.TabIndex = 104
        Me.Label49.Text = "hr"
        '
        'txtMinutes
        '
        Me.txtMinutes.Enabled = False
        Me.txtMinutes.Location = New System.Drawing.Point(596, 589)
        Me.txtMinutes.MaxLength = 2
        Me.txtMinutes.Name = "txtMinutes"
        Me.txtMinutes.Size = New System.Drawing.Size(42, 20)
        Me.txtMinutes.TabIndex = 31
        '
        'cboProvince
        '
        Me.cboProvince.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvince.Enabled = False
        Me.cboProvince.FormattingEnabled = True
        Me.cboProvince.Items.AddRange(New Object() {"Western Cape", "Eastern Cape", "Northern Cape", "Free State", "KwaZulu Natal", "North West", "Gauteng", "Mpumalanga", "Limpopo"})
        Me.cboProvince.Location = New System.Drawing.Point(100, 62)
        Me.cboProvince.Name = "cboProvince"
        Me.cboProvince.Size = New System.Drawing.Size(122, 21)
        Me.cboProvince.TabIndex = 102
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(154, 152)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(84, 13)
        Me.Label35.TabIndex = 101
        Me.Label35.Text = "(if applicable)"
        '
        'cboComputer
        '
        Me.cboComputer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboComputer.Enabled = False
        Me.cboComputer.FormattingEnabled = True
        Me.cboComputer.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboComputer.Location = New System.Drawing.Point(489, 610)
        Me.cboComputer.Name = "cboComputer"
        Me.cboComputer.Size = New System.Drawing.Size(54, 21)
        Me.cboComputer.TabIndex = 32
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(7, 613)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(475, 13)
        Me.Label48.TabIndex = 99
        Me.Label48.Text = "1.20    Does the Satellite have a computer in working order for administrative use?"
        '
        'txtHours
        '
        Me.txtHours.Enabled = False
        Me.txtHours.Location = New System.Drawing.Point(533, 589)
        Me.txtHours.MaxLength = 2
        Me.txtHours.Name = "txtHours"
        Me.txtHours.Size = New System.Drawing.Size(42, 20)
        Me.txtHours.TabIndex = 30
        '
        'txtSatelliteManagerPhone
        '
        Me.txtSatelliteManagerPhone.Enabled = False
        Me.txtSatelliteManagerPhone.Location = New System.Drawing.Point(375, 473)
        Me.txtSatelliteManagerPhone.MaxLength = 10
        Me.txtSatelliteManagerPhone.Name = "txtSatelliteManagerPhone"
        Me.txtSatelliteManagerPhone.Size = New System.Drawing.Size(99, 20)
        Me.txtSatelliteManagerPhone.TabIndex = 23
        '
        'txtSatelliteTelephone
        '
        Me.txtSatelliteTelephone.Enabled = False
        Me.txtSatelliteTelephone.Location = New System.Drawing.Point(323, 450)
        Me.txtSatelliteTelephone.MaxLength = 10
        Me.txtSatelliteTelephone.Name = "txtSatelliteTelephone"
        Me.txtSatelliteTelephone.Size = New System.Drawing.Size(99, 20)
        Me.txtSatelliteTelephone.TabIndex = 21
        '
        'txtPostOffice
        '
        Me.txtPostOffice.Enabled = False
        Me.txtPostOffice.Location = New System.Drawing.Point(352, 269)
        Me.txtPostOffice.Name = "txtPostOffice"
        Me.txtPostOffice.Size = New System.Drawing.Size(170, 20)
        Me.txtPostOffice.TabIndex = 11
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(7, 593)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(523, 13)
        Me.Label47.TabIndex = 94
        Me.Label47.Text = "1.19.2  Number of hours per day/night that the Satellite operates (hours, minutes" & _
            " eg 02:45)"
        '
        'txtDays
        '
        Me.txtDays.Enabled = False
        Me.txtDays.Location = New System.Drawing.Point(396, 568)
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Size = New System.Drawing.Size(50, 20)
        Me.txtDays.TabIndex = 29
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(7, 573)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(386, 13)
        Me.Label46.TabIndex = 92
        Me.Label46.Text = "1.19.1  Number of days/nights per week that the Satellite operates"
        '
        'cboEvening
        '
        Me.cboEvening.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvening.Enabled = False
        Me.cboEvening.FormattingEnabled = True
        Me.cboEvening.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboEvening.Location = New System.Drawing.Point(408, 542)
        Me.cboEvening.Name = "cboEvening"
        Me.cboEvening.Size = New System.Drawing.Size(54, 21)
        Me.cboEvening.TabIndex = 28
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(320, 546)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(82, 13)
        Me.Label45.TabIndex = 90
        Me.Label45.Text = "1.18.3  Evening"
        '
        'cboAfternoon
        '
        Me.cboAfternoon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAfternoon.Enabled = False
        Me.cboAfternoon.FormattingEnabled = True
        Me.cboAfternoon.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboAfternoon.Location = New System.Drawing.Point(254, 542)
        Me.cboAfternoon.Name = "cboAfternoon"
        Me.cboAfternoon.Size = New System.Drawing.Size(54, 21)
        Me.cboAfternoon.TabIndex = 27
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(162, 546)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(89, 13)
        Me.Label44.TabIndex = 88
        Me.Label44.Text = "1.18.2  Afternoon"
        '
        'cboMorning
        '
        Me.cboMorning.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMorning.Enabled = False
        Me.cboMorning.FormattingEnabled = True
        Me.cboMorning.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboMorning.Location = New System.Drawing.Point(95, 542)
        Me.cboMorning.Name = "cboMorning"
        Me.cboMorning.Size = New System.Drawing.Size(54, 21)
        Me.cboMorning.TabIndex = 26
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(9, 546)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 13)
        Me.Label43.TabIndex = 86
        Me.Label43.Text = "1.18.1  Morning"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(7, 520)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(455, 13)
        Me.Label42.TabIndex = 85
        Me.Label42.Text = "1.18  The operating time of the Satellite (You may select more than one option)"
        '
        'cboInternetAccess
        '
        Me.cboInternetAccess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInternetAccess.Enabled = False
        Me.cboInternetAccess.FormattingEnabled = True
        Me.cboInternetAccess.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboInternetAccess.Location = New System.Drawing.Point(645, 495)
        Me.cboInternetAccess.Name = "cboInternetAccess"
        Me.cboInternetAccess.Size = New System.Drawing.Size(54, 21)
        Me.cboInternetAccess.TabIndex = 25
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(370, 499)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(271, 13)
        Me.Label41.TabIndex = 83
        Me.Label41.Text = "1.17  Does the Satellite have internet access?"
        '
        'txtSatelliteEmail
        '
        Me.txtSatelliteEmail.Enabled = False
        Me.txtSatelliteEmail.Location = New System.Drawing.Point(177, 496)
        Me.txtSatelliteEmail.Name = "txtSatelliteEmail"
        Me.txtSatelliteEmail.Size = New System.Drawing.Size(193, 20)
        Me.txtSatelliteEmail.TabIndex = 24
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(7, 499)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(168, 13)
        Me.Label40.TabIndex = 81
        Me.Label40.Text = "1.16  Satellite Email address"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(256, 477)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(114, 13)
        Me.Label23.TabIndex = 79
        Me.Label23.Text = "(Code and number)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(7, 477)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(250, 13)
        Me.Label22.TabIndex = 78
        Me.Label22.Text = "1.15  Satellite Manager Telephone Number"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(577, 453)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(114, 13)
        Me.Label38.TabIndex = 76
        Me.Label38.Text = "(Code and number)"
        '
        'txtSatelliteFax
        '
        Me.txtSatelliteFax.Enabled = False
        Me.txtSatelliteFax.Location = New System.Drawing.Point(697, 449)
        Me.txtSatelliteFax.MaxLength = 10
        Me.txtSatelliteFax.Name = "txtSatelliteFax"
        Me.txtSatelliteFax.Size = New System.Drawing.Size(89, 20)
        Me.txtSatelliteFax.TabIndex = 22
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(425, 453)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(157, 13)
        Me.Label39.TabIndex = 75
        Me.Label39.Text = "1.14  Satellite Fax Number"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(200, 454)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(114, 13)
        Me.Label32.TabIndex = 73
        Me.Label32.Text = "(Code and number)"
        '
        'txtEducationalCircuit
        '
        Me.txtEducationalCircuit.Enabled = False
        Me.txtEducationalCircuit.Location = New System.Drawing.Point(748, 152)
        Me.txtEducationalCircuit.Name = "txtEducationalCircuit"
        Me.txtEducationalCircuit.Size = New System.Drawing.Size(37, 20)
        Me.txtEducationalCircuit.TabIndex = 8
        Me.txtEducationalCircuit.Visible = False
        '
        'txtEducationalDistrict
        '
        Me.txtEducationalDistrict.Enabled = False
        Me.txtEducationalDistrict.Location = New System.Drawing.Point(254, 149)
        Me.txtEducationalDistrict.Name = "txtEducationalDistrict"
        Me.txtEducationalDistrict.Size = New System.Drawing.Size(163, 20)
        Me.txtEducationalDistrict.TabIndex = 7
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(6, 152)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 13)
        Me.Label36.TabIndex = 68
        Me.Label36.Text = "1.8    Educational district"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 454)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(197, 13)
        Me.Label21.TabIndex = 61
        Me.Label21.Text = "1.13  Satellite Telephone Number"
        '
        'txtSatelliteManager
        '
        Me.txtSatelliteManager.Enabled = False
        Me.txtSatelliteManager.Location = New System.Drawing.Point(203, 428)
        Me.txtSatelliteManager.Name = "txtSatelliteManager"
        Me.txtSatelliteManager.Size = New System.Drawing.Size(442, 20)
        Me.txtSatelliteManager.TabIndex = 20
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 432)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(190, 13)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "1.12  Name of Satellite Manager"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(7, 232)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(461, 13)
        Me.Label34.TabIndex = 57
        Me.Label34.Text = "Should the postal address be the same as the physical address, then only complete" & _
            " Section 1.10"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(7, 217)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(383, 13)
        Me.Label33.TabIndex = 56
        Me.Label33.Text = "Enter the postal address in Section 1.9 and the physical address in Section 1.10"
        '
        'txtEducationalRegion
        '
        Me.txtEducationalRegion.Enabled = False
        Me.txtEducationalRegion.Location = New System.Drawing.Point(745, 172)
        Me.txtEducationalRegion.Name = "txtEducationalRegion"
        Me.txtEducationalRegion.Size = New System.Drawing.Size(40, 20)
        Me.txtEducationalRegion.TabIndex = 6
        Me.txtEducationalRegion.Visible = False
        '
        'txtDistanceNearestCampus
        '
        Me.txtDistanceNearestCampus.Enabled = False
        Me.txtDistanceNearestCampus.Location = New System.Drawing.Point(342, 126)
        Me.txtDistanceNearestCampus.Name = "txtDistanceNearestCampus"
        Me.txtDistanceNearestCampus.Size = New System.Drawing.Size(112, 20)
        Me.txtDistanceNearestCampus.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(333, 13)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "1.7    Distance to the nearest TVET College Campus (Km)"
        '
        'txtNearestFETCampus
        '
        Me.txtNearestFETCampus.Enabled = False
        Me.txtNearestFETCampus.Location = New System.Drawing.Point(274, 106)
        Me.txtNearestFETCampus.Name = "txtNearestFETCampus"
        Me.txtNearestFETCampus.Size = New System.Drawing.Size(430, 20)
        Me.txtNearestFETCampus.TabIndex = 4
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(7, 110)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(264, 13)
        Me.Label29.TabIndex = 47
        Me.Label29.Text = "1.6    Name of nearest TVET College Campus"
        '
        'txtDistanceHO
        '
        Me.txtDistanceHO.Enabled = False
        Me.txtDistanceHO.Location = New System.Drawing.Point(364, 85)
        Me.txtDistanceHO.Name = "txtDistanceHO"
        Me.txtDistanceHO.Size = New System.Drawing.Size(109, 20)
        Me.txtDistanceHO.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(357, 13)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "1.5    Distance to the nearest TVET College Head Office (Km)"
        '
        'txtSatelliteName
        '
        Me.txtSatelliteName.Enabled = False
        Me.txtSatelliteName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSatelliteName.Location = New System.Drawing.Point(166, 38)
        Me.txtSatelliteName.Name = "txtSatelliteName"
        Me.txtSatelliteName.Size = New System.Drawing.Size(619, 20)
        Me.txtSatelliteName.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(7, 42)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(152, 13)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "1.2  Name of the Satellite"
        '
        'txtCentreName
        '
        Me.txtCentreName.Enabled = False
        Me.txtCentreName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCentreName.Location = New System.Drawing.Point(166, 17)
        Me.txtCentreName.Name = "txtCentreName"
        Me.txtCentreName.Size = New System.Drawing.Size(619, 20)
        Me.txtCentreName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1.1  Name of Main Centre"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdDeleteSatellite)
        Me.GroupBox2.Controls.Add(Me.cmdUpdateSatellite)
        Me.GroupBox2.Controls.Add(Me.satelliteList)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(257, 676)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "List of Satellites"
        '
        'cmdDeleteSatellite
        '
        Me.cmdDeleteSatellite.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteSatellite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteSatellite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteSatellite.Location = New System.Drawing.Point(130, 638)
        Me.cmdDeleteSatellite.Name = "cmdDeleteSatellite"
        Me.cmdDeleteSatellite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteSatellite.Size = New System.Drawing.Size(121, 24)
        Me.cmdDeleteSatellite.TabIndex = 38
        Me.cmdDeleteSatellite.Text = "Delete Satellite"
        Me.cmdDeleteSatellite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDeleteSatellite.UseVisualStyleBackColor = False
        '
        'cmdUpdateSatellite
        '
        Me.cmdUpdateSatellite.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdateSatellite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUpdateSatellite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUpdateSatellite.Location = New System.Drawing.Point(6, 638)
        Me.cmdUpdateSatellite.Name = "cmdUpdateSatellite"
        Me.cmdUpdateSatellite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpdateSatellite.Size = New System.Drawing.Size(121, 24)
        Me.cmdUpdateSatellite.TabIndex = 37
        Me.cmdUpdateSatellite.Text = "Update Satellite"
        Me.cmdUpdateSatellite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdUpdateSatellite.UseVisualStyleBackColor = False
        '
        'satelliteList
        '
        Me.satelliteList.AllowUserToAddRows = False
        Me.satelliteList.AllowUserToDeleteRows = False
        Me.satelliteList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.satelliteList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.number, Me.Satellite_Name})
        Me.satelliteList.Location = New System.Drawing.Point(6, 19)
        Me.satelliteList.Name = "satelliteList"
        Me.satelliteList.ReadOnly = True
        Me.satelliteList.RowHeadersVisible = False
        Me.satelliteList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.satelliteList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.satelliteList.Size = New System.Drawing.Size(245, 610)
        Me.satelliteList.TabIndex = 36
        '
        'number
        '
        Me.number.HeaderText = "#"
        Me.number.Name = "number"
        Me.number.ReadOnly = True
        Me.number.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.number.Width = 30
        '
        'Satellite_Name
        '
        Me.Satellite_Name.HeaderText = "Satellite Name"
        Me.Satellite_Name.Name = "Satellite_Name"
        Me.Satellite_Name.ReadOnly = True
        Me.Satellite_Name.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Satellite_Name.Width = 336
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 207)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 24)
        Me.Button1.TabIndex = 38
        Me.Button1.Text = "Print Satellite"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmSatellite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1187, 703)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSatellite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Satellites"
        Me.Frame2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.satelliteList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
