<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeneralInfo2
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents cmdNext As System.Windows.Forms.Button
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents cmdMenu As System.Windows.Forms.Button
	Public WithEvents cmdPrintPage As System.Windows.Forms.Button
	Public WithEvents lblTab As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents CentreName As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Province As System.Windows.Forms.ComboBox
	Friend WithEvents EducationDistrict As System.Windows.Forms.TextBox
	Friend WithEvents EducationRegion As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents CentreType As System.Windows.Forms.ComboBox
	Friend WithEvents Email As System.Windows.Forms.TextBox
	Friend WithEvents ManCellNumber As System.Windows.Forms.TextBox
	Friend WithEvents ManTelNumber As System.Windows.Forms.TextBox
	Friend WithEvents CentreFaxNumber As System.Windows.Forms.TextBox
	Friend WithEvents CenterTelNumber As System.Windows.Forms.TextBox
	Friend WithEvents LocalMunicipality As System.Windows.Forms.TextBox
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents PostalCode2 As System.Windows.Forms.TextBox
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents StreetName As System.Windows.Forms.TextBox
	Friend WithEvents StreetNumber As System.Windows.Forms.TextBox
	Friend WithEvents Building As System.Windows.Forms.TextBox
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents PostalCode As System.Windows.Forms.TextBox
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents TownOrCity As System.Windows.Forms.TextBox
	Friend WithEvents PostOffice As System.Windows.Forms.TextBox
	Friend WithEvents PrivateBag As System.Windows.Forms.TextBox
	Friend WithEvents POBox As System.Windows.Forms.TextBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents TownOrCityOrVillage As System.Windows.Forms.TextBox
	Friend WithEvents latitude As System.Windows.Forms.TextBox
	Friend WithEvents longitude As System.Windows.Forms.TextBox
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents txtMinutes As System.Windows.Forms.TextBox
	Friend WithEvents cboComputer As System.Windows.Forms.ComboBox
	Friend WithEvents Label48 As System.Windows.Forms.Label
	Friend WithEvents txtHours As System.Windows.Forms.TextBox
	Friend WithEvents Label47 As System.Windows.Forms.Label
	Friend WithEvents txtDays As System.Windows.Forms.TextBox
	Friend WithEvents Label46 As System.Windows.Forms.Label
	Friend WithEvents cboEvening As System.Windows.Forms.ComboBox
	Friend WithEvents Label45 As System.Windows.Forms.Label
	Friend WithEvents cboAfternoon As System.Windows.Forms.ComboBox
	Friend WithEvents Label44 As System.Windows.Forms.Label
	Friend WithEvents cboMorning As System.Windows.Forms.ComboBox
	Friend WithEvents Label43 As System.Windows.Forms.Label
	Friend WithEvents Label42 As System.Windows.Forms.Label
	Friend WithEvents cboInternetAccess As System.Windows.Forms.ComboBox
	Friend WithEvents Label41 As System.Windows.Forms.Label
	Friend WithEvents Label50 As System.Windows.Forms.Label
	Friend WithEvents Label49 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGeneralInfo2))
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdMenu = New System.Windows.Forms.Button
        Me.cmdPrintPage = New System.Windows.Forms.Button
        Me.lblTab = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtMinutes = New System.Windows.Forms.TextBox
        Me.cboComputer = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtHours = New System.Windows.Forms.TextBox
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
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.latitude = New System.Windows.Forms.TextBox
        Me.longitude = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TownOrCityOrVillage = New System.Windows.Forms.TextBox
        Me.Email = New System.Windows.Forms.TextBox
        Me.ManCellNumber = New System.Windows.Forms.TextBox
        Me.ManTelNumber = New System.Windows.Forms.TextBox
        Me.CentreFaxNumber = New System.Windows.Forms.TextBox
        Me.CenterTelNumber = New System.Windows.Forms.TextBox
        Me.LocalMunicipality = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.PostalCode2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.StreetName = New System.Windows.Forms.TextBox
        Me.StreetNumber = New System.Windows.Forms.TextBox
        Me.Building = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.PostalCode = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TownOrCity = New System.Windows.Forms.TextBox
        Me.PostOffice = New System.Windows.Forms.TextBox
        Me.PrivateBag = New System.Windows.Forms.TextBox
        Me.POBox = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.EducationDistrict = New System.Windows.Forms.TextBox
        Me.EducationRegion = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CentreType = New System.Windows.Forms.ComboBox
        Me.Province = New System.Windows.Forms.ComboBox
        Me.CentreName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Button1)
        Me.Frame2.Controls.Add(Me.cmdNext)
        Me.Frame2.Controls.Add(Me.cmdSave)
        Me.Frame2.Controls.Add(Me.cmdMenu)
        Me.Frame2.Controls.Add(Me.cmdPrintPage)
        Me.Frame2.Controls.Add(Me.lblTab)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(667, 6)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(131, 661)
        Me.Frame2.TabIndex = 5
        Me.Frame2.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(20, 177)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(94, 24)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Satellite(s)"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(20, 58)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(94, 24)
        Me.cmdNext.TabIndex = 2
        Me.cmdNext.Text = "Next Page"
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(20, 19)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(94, 24)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "Save"
        Me.cmdSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdMenu
        '
        Me.cmdMenu.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMenu.Location = New System.Drawing.Point(20, 97)
        Me.cmdMenu.Name = "cmdMenu"
        Me.cmdMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMenu.Size = New System.Drawing.Size(94, 24)
        Me.cmdMenu.TabIndex = 3
        Me.cmdMenu.Text = "Menu"
        Me.cmdMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdMenu.UseVisualStyleBackColor = False
        '
        'cmdPrintPage
        '
        Me.cmdPrintPage.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintPage.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintPage.Location = New System.Drawing.Point(20, 136)
        Me.cmdPrintPage.Name = "cmdPrintPage"
        Me.cmdPrintPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintPage.Size = New System.Drawing.Size(94, 24)
        Me.cmdPrintPage.TabIndex = 4
        Me.cmdPrintPage.Text = "Print Page"
        Me.cmdPrintPage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrintPage.UseVisualStyleBackColor = False
        '
        'lblTab
        '
        Me.lblTab.BackColor = System.Drawing.SystemColors.Control
        Me.lblTab.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTab.Location = New System.Drawing.Point(6, 380)
        Me.lblTab.Name = "lblTab"
        Me.lblTab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTab.Size = New System.Drawing.Size(83, 39)
        Me.lblTab.TabIndex = 6
        Me.lblTab.Text = "TAB button to move between cells on the grid"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Menu
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.txtMinutes)
        Me.GroupBox1.Controls.Add(Me.cboComputer)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.txtHours)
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
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.latitude)
        Me.GroupBox1.Controls.Add(Me.longitude)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TownOrCityOrVillage)
        Me.GroupBox1.Controls.Add(Me.Email)
        Me.GroupBox1.Controls.Add(Me.ManCellNumber)
        Me.GroupBox1.Controls.Add(Me.ManTelNumber)
        Me.GroupBox1.Controls.Add(Me.CentreFaxNumber)
        Me.GroupBox1.Controls.Add(Me.CenterTelNumber)
        Me.GroupBox1.Controls.Add(Me.LocalMunicipality)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.PostalCode2)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.StreetName)
        Me.GroupBox1.Controls.Add(Me.StreetNumber)
        Me.GroupBox1.Controls.Add(Me.Building)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.PostalCode)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TownOrCity)
        Me.GroupBox1.Controls.Add(Me.PostOffice)
        Me.GroupBox1.Controls.Add(Me.PrivateBag)
        Me.GroupBox1.Controls.Add(Me.POBox)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.EducationDistrict)
        Me.GroupBox1.Controls.Add(Me.EducationRegion)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.CentreType)
        Me.GroupBox1.Controls.Add(Me.Province)
        Me.GroupBox1.Controls.Add(Me.CentreName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(656, 675)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GENERAL INFORMATION AND CONTACT DETAILS"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(42, 659)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(578, 13)
        Me.Label30.TabIndex = 118
        Me.Label30.Text = "GIS Longitude - must be between 16 and 33" & Global.Microsoft.VisualBasic.ChrW(9) & ":  00.0000" & _
            "000        GIS Latitude - must be between -35 and -22" & Global.Microsoft.VisualBasic.ChrW(9) & ": -00" & _
            ".0000000"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(629, 576)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(23, 13)
        Me.Label50.TabIndex = 117
        Me.Label50.Text = "min"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(586, 576)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(16, 13)
        Me.Label49.TabIndex = 116
        Me.Label49.Text = "hr"
        '
        'txtMinutes
        '
        Me.txtMinutes.Enabled = False
        Me.txtMinutes.Location = New System.Drawing.Point(603, 572)
        Me.txtMinutes.MaxLength = 2
        Me.txtMinutes.Name = "txtMinutes"
        Me.txtMinutes.Size = New System.Drawing.Size(26, 20)
        Me.txtMinutes.TabIndex = 29
        '
        'cboComputer
        '
        Me.cboComputer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboComputer.FormattingEnabled = True
        Me.cboComputer.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboComputer.Location = New System.Drawing.Point(510, 595)
        Me.cboComputer.Name = "cboComputer"
        Me.cboComputer.Size = New System.Drawing.Size(54, 21)
        Me.cboComputer.TabIndex = 30
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(7, 598)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(497, 13)
        Me.Label48.TabIndex = 115
        Me.Label48.Text = "1.15    Does the Main Centre have a computer in working order for administrative us" & _
            "e?"
        '
        'txtHours
        '
        Me.txtHours.Location = New System.Drawing.Point(559, 572)
        Me.txtHours.MaxLength = 2
        Me.txtHours.Name = "txtHours"
        Me.txtHours.Size = New System.Drawing.Size(26, 20)
        Me.txtHours.TabIndex = 28
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(7, 576)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(550, 13)
        Me.Label47.TabIndex = 114
        Me.Label47.Text = "1.14.2  Number of hours per day/night that the Main Centre operates, (hours, min" & _
            "utes e.g. 2,45)"
        '
        'txtDays
        '
        Me.txtDays.Location = New System.Drawing.Point(418, 550)
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Size = New System.Drawing.Size(50, 20)
        Me.txtDays.TabIndex = 27
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(7, 551)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(408, 13)
        Me.Label46.TabIndex = 113
        Me.Label46.Text = "1.14.1  Number of days/nights per week that the Main Centre operates"
        '
        'cboEvening
        '
        Me.cboEvening.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvening.FormattingEnabled = True
        Me.cboEvening.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboEvening.Location = New System.Drawing.Point(439, 526)
        Me.cboEvening.Name = "cboEvening"
        Me.cboEvening.Size = New System.Drawing.Size(54, 21)
        Me.cboEvening.TabIndex = 26
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(351, 530)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(82, 13)
        Me.Label45.TabIndex = 112
        Me.Label45.Text = "1.13.3  Evening"
        '
        'cboAfternoon
        '
        Me.cboAfternoon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAfternoon.FormattingEnabled = True
        Me.cboAfternoon.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboAfternoon.Location = New System.Drawing.Point(285, 526)
        Me.cboAfternoon.Name = "cboAfternoon"
        Me.cboAfternoon.Size = New System.Drawing.Size(54, 21)
        Me.cboAfternoon.TabIndex = 25
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(193, 530)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(89, 13)
        Me.Label44.TabIndex = 111
        Me.Label44.Text = "1.13.2  Afternoon"
        '
        'cboMorning
        '
        Me.cboMorning.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMorning.FormattingEnabled = True
        Me.cboMorning.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboMorning.Location = New System.Drawing.Point(126, 526)
        Me.cboMorning.Name = "cboMorning"
        Me.cboMorning.Size = New System.Drawing.Size(54, 21)
        Me.cboMorning.TabIndex = 24
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(40, 530)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 13)
        Me.Label43.TabIndex = 110
        Me.Label43.Text = "1.13.1  Morning"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(7, 508)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(481, 13)
        Me.Label42.TabIndex = 109
        Me.Label42.Text = "1.13  The operating time of the Main Centre (You may select more than one option." & _
            ")"
        '
        'cboInternetAccess
        '
        Me.cboInternetAccess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInternetAccess.FormattingEnabled = True
        Me.cboInternetAccess.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboInternetAccess.Location = New System.Drawing.Point(305, 482)
        Me.cboInternetAccess.Name = "cboInternetAccess"
        Me.cboInternetAccess.Size = New System.Drawing.Size(54, 21)
        Me.cboInternetAccess.TabIndex = 23
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(7, 485)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(297, 13)
        Me.Label41.TabIndex = 108
        Me.Label41.Text = "1.12  Does the Main Centre have internet access? "
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(7, 140)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(455, 13)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "Should the physical address be the same as the postal address, then only complete" & _
            " Section 1.5"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(7, 126)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(379, 13)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "Enter the Postal address in Section 1.4 and the Physical address in Section 1.5"
        '
        'latitude
        '
        Me.latitude.Location = New System.Drawing.Point(452, 634)
        Me.latitude.MaxLength = 11
        Me.latitude.Name = "latitude"
        Me.latitude.Size = New System.Drawing.Size(147, 20)
        Me.latitude.TabIndex = 32
        '
        'longitude
        '
        Me.longitude.Location = New System.Drawing.Point(157, 634)
        Me.longitude.MaxLength = 10
        Me.longitude.Name = "longitude"
        Me.longitude.Size = New System.Drawing.Size(147, 20)
        Me.longitude.TabIndex = 31
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(331, 637)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(105, 13)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "1.16.2   GIS Latitude"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(36, 637)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(114, 13)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "1.16.1   GIS Longitude"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(7, 618)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(329, 13)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "1.16  Please provide GIS Coordinates of the Main Centre"
        '
        'TownOrCityOrVillage
        '
        Me.TownOrCityOrVillage.Location = New System.Drawing.Point(487, 266)
        Me.TownOrCityOrVillage.Name = "TownOrCityOrVillage"
        Me.TownOrCityOrVillage.Size = New System.Drawing.Size(164, 20)
        Me.TownOrCityOrVillage.TabIndex = 15
        '
        'Email
        '
        Me.Email.Location = New System.Drawing.Point(135, 454)
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(514, 20)
        Me.Email.TabIndex = 22
        '
        'ManCellNumber
        '
        Me.ManCellNumber.Location = New System.Drawing.Point(265, 430)
        Me.ManCellNumber.MaxLength = 10
        Me.ManCellNumber.Name = "ManCellNumber"
        Me.ManCellNumber.Size = New System.Drawing.Size(132, 20)
        Me.ManCellNumber.TabIndex = 21
        '
        'ManTelNumber
        '
        Me.ManTelNumber.Location = New System.Drawing.Point(373, 403)
        Me.ManTelNumber.MaxLength = 10
        Me.ManTelNumber.Name = "ManTelNumber"
        Me.ManTelNumber.Size = New System.Drawing.Size(132, 20)
        Me.ManTelNumber.TabIndex = 20
        '
        'CentreFaxNumber
        '
        Me.CentreFaxNumber.Location = New System.Drawing.Point(373, 380)
        Me.CentreFaxNumber.MaxLength = 10
        Me.CentreFaxNumber.Name = "CentreFaxNumber"
        Me.CentreFaxNumber.Size = New System.Drawing.Size(132, 20)
        Me.CentreFaxNumber.TabIndex = 19
        '
        'CenterTelNumber
        '
        Me.CenterTelNumber.Location = New System.Drawing.Point(373, 356)
        Me.CenterTelNumber.MaxLength = 10
        Me.CenterTelNumber.Name = "CenterTelNumber"
        Me.CenterTelNumber.Size = New System.Drawing.Size(132, 20)
        Me.CenterTelNumber.TabIndex = 18
        '
        'LocalMunicipality
        '
        Me.LocalMunicipality.Location = New System.Drawing.Point(181, 334)
        Me.LocalMunicipality.Name = "LocalMunicipality"
        Me.LocalMunicipality.Size = New System.Drawing.Size(356, 20)
        Me.LocalMunicipality.TabIndex = 17
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(7, 457)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(122, 13)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "1.11  E-mail address"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(7, 433)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(242, 13)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "1.10  Centre Manager Cell Phone Number"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(7, 407)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(345, 13)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "1.9  Centre Manager Telephone Number (Code and number)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 384)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(252, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "1.8  Centre Fax Number (Code and number)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 360)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(300, 13)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "1.7    Centre Telephone Number (Code and number)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(7, 338)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(143, 13)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "1.6    Local Municipality"
        '
        'PostalCode2
        '
        Me.PostalCode2.Location = New System.Drawing.Point(487, 286)
        Me.PostalCode2.MaxLength = 4
        Me.PostalCode2.Name = "PostalCode2"
        Me.PostalCode2.Size = New System.Drawing.Size(164, 20)
        Me.PostalCode2.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(333, 290)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "1.5.5    Postal Code"
        '
        'StreetName
        '
        Me.StreetName.Location = New System.Drawing.Point(181, 310)
        Me.StreetName.Name = "StreetName"
        Me.StreetName.Size = New System.Drawing.Size(146, 20)
        Me.StreetName.TabIndex = 14
        '
        'StreetNumber
        '
        Me.StreetNumber.Location = New System.Drawing.Point(181, 290)
        Me.StreetNumber.Name = "StreetNumber"
        Me.StreetNumber.Size = New System.Drawing.Size(146, 20)
        Me.StreetNumber.TabIndex = 13
        '
        'Building
        '
        Me.Building.Location = New System.Drawing.Point(181, 270)
        Me.Building.Name = "Building"
        Me.Building.Size = New System.Drawing.Size(146, 20)
        Me.Building.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(333, 270)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "1.5.4    Town or City or Village"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(7, 315)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(164, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "1.5.3    Street/Block/Zone Name"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 294)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(173, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "1.5.2    Street/Block/Zone Number"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(7, 273)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "1.5.1    Building"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 253)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(213, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "1.5    Physical Address (Compulsory)"
        '
        'PostalCode
        '
        Me.PostalCode.Location = New System.Drawing.Point(449, 198)
        Me.PostalCode.MaxLength = 4
        Me.PostalCode.Name = "PostalCode"
        Me.PostalCode.Size = New System.Drawing.Size(200, 20)
        Me.PostalCode.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(332, 202)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "1.4.5    Postal Code"
        '
        'TownOrCity
        '
        Me.TownOrCity.Location = New System.Drawing.Point(449, 178)
        Me.TownOrCity.Name = "TownOrCity"
        Me.TownOrCity.Size = New System.Drawing.Size(200, 20)
        Me.TownOrCity.TabIndex = 10
        '
        'PostOffice
        '
        Me.PostOffice.Location = New System.Drawing.Point(112, 222)
        Me.PostOffice.Name = "PostOffice"
        Me.PostOffice.Size = New System.Drawing.Size(205, 20)
        Me.PostOffice.TabIndex = 9
        '
        'PrivateBag
        '
        Me.PrivateBag.Location = New System.Drawing.Point(112, 202)
        Me.PrivateBag.Name = "PrivateBag"
        Me.PrivateBag.Size = New System.Drawing.Size(205, 20)
        Me.PrivateBag.TabIndex = 8
        '
        'POBox
        '
        Me.POBox.Location = New System.Drawing.Point(112, 182)
        Me.POBox.Name = "POBox"
        Me.POBox.Size = New System.Drawing.Size(205, 20)
        Me.POBox.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(332, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "1.4.4    Town or City"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 227)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "1.4.3    Post Office"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 206)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "1.4.2    Private Bag"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "1.4.1    P.O. Box"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 165)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "1.4    Post Address"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Address"
        '
        'EducationDistrict
        '
        Me.EducationDistrict.Location = New System.Drawing.Point(231, 70)
        Me.EducationDistrict.Name = "EducationDistrict"
        Me.EducationDistrict.Size = New System.Drawing.Size(205, 20)
        Me.EducationDistrict.TabIndex = 6
        '
        'EducationRegion
        '
        Me.EducationRegion.Location = New System.Drawing.Point(622, 66)
        Me.EducationRegion.Name = "EducationRegion"
        Me.EducationRegion.Size = New System.Drawing.Size(27, 20)
        Me.EducationRegion.TabIndex = 5
        Me.EducationRegion.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(224, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "1.3  Educational district (If applicable)"
        '
        'CentreType
        '
        Me.CentreType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CentreType.FormattingEnabled = True
        Me.CentreType.Items.AddRange(New Object() {"Public Centre", "Private Centre"})
        Me.CentreType.Location = New System.Drawing.Point(622, 39)
        Me.CentreType.Name = "CentreType"
        Me.CentreType.Size = New System.Drawing.Size(27, 21)
        Me.CentreType.TabIndex = 4
        Me.CentreType.Visible = False
        '
        'Province
        '
        Me.Province.BackColor = System.Drawing.SystemColors.Window
        Me.Province.Cursor = System.Windows.Forms.Cursors.Default
        Me.Province.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Province.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Province.Items.AddRange(New Object() {"Western Cape", "Eastern Cape", "Northern Cape", "Free State", "KwaZulu Natal", "North West", "Gauteng", "Mpumalanga", "Limpopo"})
        Me.Province.Location = New System.Drawing.Point(121, 39)
        Me.Province.Name = "Province"
        Me.Province.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Province.Size = New System.Drawing.Size(205, 21)
        Me.Province.TabIndex = 3
        '
        'CentreName
        '
        Me.CentreName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CentreName.Location = New System.Drawing.Point(121, 18)
        Me.CentreName.Name = "CentreName"
        Me.CentreName.Size = New System.Drawing.Size(528, 20)
        Me.CentreName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "1.2  Province"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1.1  Centre name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 130)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'frmGeneralInfo2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(810, 687)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "frmGeneralInfo2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "General Information"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
