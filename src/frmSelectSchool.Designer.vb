<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectSchool
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents cmdReturn As System.Windows.Forms.Button
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents cmdDone As System.Windows.Forms.Button
    Public WithEvents cmdVerification As System.Windows.Forms.Button
    Public WithEvents cmdSecurity As System.Windows.Forms.Button
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents cmdlearners As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Private WithEvents _cmdMenu_0 As System.Windows.Forms.Button
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cmdDisclaimer As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents txtCentres As System.Windows.Forms.TextBox
    Public WithEvents optAll As System.Windows.Forms.RadioButton
    Public WithEvents optName As System.Windows.Forms.RadioButton
    Public WithEvents optEMIS As System.Windows.Forms.RadioButton
    Public WithEvents cmdSearch As System.Windows.Forms.Button
    Public WithEvents txtSearch As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents txtSchoolName As System.Windows.Forms.TextBox
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdStaff_Table As System.Windows.Forms.Button
    Friend WithEvents cmdLearner_Age As System.Windows.Forms.Button
    Friend WithEvents cmd_Learner_Age As System.Windows.Forms.Button
    Friend WithEvents number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Province_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMIS_Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Centre_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSatellites As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectSchool))
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.cmdReturn = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cmdDone = New System.Windows.Forms.Button
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.cmdVerification = New System.Windows.Forms.Button
        Me.cmdSecurity = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.cmdSatellites = New System.Windows.Forms.Button
        Me.cmd_Learner_Age = New System.Windows.Forms.Button
        Me.cmdLearner_Age = New System.Windows.Forms.Button
        Me.cmdStaff_Table = New System.Windows.Forms.Button
        Me.cmdlearners = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me._cmdMenu_0 = New System.Windows.Forms.Button
        Me.cmdDisclaimer = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.number = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Province_Code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EMIS_Number = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Centre_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtCentres = New System.Windows.Forms.TextBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.optAll = New System.Windows.Forms.RadioButton
        Me.optName = New System.Windows.Forms.RadioButton
        Me.optEMIS = New System.Windows.Forms.RadioButton
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.txtSchoolName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Frame7.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.cmdReturn)
        Me.Frame7.Controls.Add(Me.Label4)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(7, 523)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(593, 57)
        Me.Frame7.TabIndex = 21
        Me.Frame7.TabStop = False
        '
        'cmdReturn
        '
        Me.cmdReturn.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReturn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReturn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReturn.Location = New System.Drawing.Point(439, 17)
        Me.cmdReturn.Name = "cmdReturn"
        Me.cmdReturn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReturn.Size = New System.Drawing.Size(140, 24)
        Me.cmdReturn.TabIndex = 11
        Me.cmdReturn.Text = "Return to login Screen"
        Me.cmdReturn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdReturn.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(408, 18)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Provinces should create a user account for each data capturer"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdDone)
        Me.Frame1.Controls.Add(Me.Frame8)
        Me.Frame1.Controls.Add(Me.Frame3)
        Me.Frame1.Controls.Add(Me.cmdDisclaimer)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(614, 6)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(172, 571)
        Me.Frame1.TabIndex = 18
        Me.Frame1.TabStop = False
        '
        'cmdDone
        '
        Me.cmdDone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDone.Location = New System.Drawing.Point(19, 491)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDone.Size = New System.Drawing.Size(140, 24)
        Me.cmdDone.TabIndex = 23
        Me.cmdDone.Text = "Exit Program"
        Me.cmdDone.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDone.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.cmdVerification)
        Me.Frame8.Controls.Add(Me.cmdSecurity)
        Me.Frame8.Controls.Add(Me.cmdPrint)
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(8, 327)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(158, 149)
        Me.Frame8.TabIndex = 22
        Me.Frame8.TabStop = False
        '
        'cmdVerification
        '
        Me.cmdVerification.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVerification.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdVerification.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVerification.Location = New System.Drawing.Point(11, 22)
        Me.cmdVerification.Name = "cmdVerification"
        Me.cmdVerification.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdVerification.Size = New System.Drawing.Size(140, 24)
        Me.cmdVerification.TabIndex = 26
        Me.cmdVerification.Text = "Check Data"
        Me.cmdVerification.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdVerification.UseVisualStyleBackColor = False
        '
        'cmdSecurity
        '
        Me.cmdSecurity.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSecurity.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSecurity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSecurity.Location = New System.Drawing.Point(11, 60)
        Me.cmdSecurity.Name = "cmdSecurity"
        Me.cmdSecurity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSecurity.Size = New System.Drawing.Size(140, 24)
        Me.cmdSecurity.TabIndex = 9
        Me.cmdSecurity.Text = "Create USERS"
        Me.cmdSecurity.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSecurity.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(11, 104)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(140, 24)
        Me.cmdPrint.TabIndex = 10
        Me.cmdPrint.Text = "Print CLC centre List"
        Me.cmdPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cmdSatellites)
        Me.Frame3.Controls.Add(Me.cmd_Learner_Age)
        Me.Frame3.Controls.Add(Me.cmdLearner_Age)
        Me.Frame3.Controls.Add(Me.cmdStaff_Table)
        Me.Frame3.Controls.Add(Me.cmdlearners)
        Me.Frame3.Controls.Add(Me.cmdAdd)
        Me.Frame3.Controls.Add(Me._cmdMenu_0)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 16)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(158, 284)
        Me.Frame3.TabIndex = 20
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Survey Sections"
        '
        'cmdSatellites
        '
        Me.cmdSatellites.Location = New System.Drawing.Point(9, 249)
        Me.cmdSatellites.Name = "cmdSatellites"
        Me.cmdSatellites.Size = New System.Drawing.Size(140, 24)
        Me.cmdSatellites.TabIndex = 33
        Me.cmdSatellites.Text = "Satellite(s)"
        Me.cmdSatellites.UseVisualStyleBackColor = True
        '
        'cmd_Learner_Age
        '
        Me.cmd_Learner_Age.Location = New System.Drawing.Point(9, 214)
        Me.cmd_Learner_Age.Name = "cmd_Learner_Age"
        Me.cmd_Learner_Age.Size = New System.Drawing.Size(140, 24)
        Me.cmd_Learner_Age.TabIndex = 32
        Me.cmd_Learner_Age.Text = "Student Age Female"
        Me.cmd_Learner_Age.UseVisualStyleBackColor = True
        '
        'cmdLearner_Age
        '
        Me.cmdLearner_Age.Location = New System.Drawing.Point(9, 176)
        Me.cmdLearner_Age.Name = "cmdLearner_Age"
        Me.cmdLearner_Age.Size = New System.Drawing.Size(140, 24)
        Me.cmdLearner_Age.TabIndex = 31
        Me.cmdLearner_Age.Text = "Student Age Male"
        Me.cmdLearner_Age.UseVisualStyleBackColor = True
        '
        'cmdStaff_Table
        '
        Me.cmdStaff_Table.Location = New System.Drawing.Point(9, 100)
        Me.cmdStaff_Table.Name = "cmdStaff_Table"
        Me.cmdStaff_Table.Size = New System.Drawing.Size(140, 24)
        Me.cmdStaff_Table.TabIndex = 30
        Me.cmdStaff_Table.Text = "Staff Table"
        Me.cmdStaff_Table.UseVisualStyleBackColor = True
        '
        'cmdlearners
        '
        Me.cmdlearners.BackColor = System.Drawing.SystemColors.Control
        Me.cmdlearners.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdlearners.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdlearners.Location = New System.Drawing.Point(9, 139)
        Me.cmdlearners.Name = "cmdlearners"
        Me.cmdlearners.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdlearners.Size = New System.Drawing.Size(140, 24)
        Me.cmdlearners.TabIndex = 29
        Me.cmdlearners.Text = "Student Control Table"
        Me.cmdlearners.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdlearners.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(9, 25)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(140, 24)
        Me.cmdAdd.TabIndex = 25
        Me.cmdAdd.Text = "Add New Centre"
        Me.cmdAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        '_cmdMenu_0
        '
        Me._cmdMenu_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_0.Location = New System.Drawing.Point(9, 62)
        Me._cmdMenu_0.Name = "_cmdMenu_0"
        Me._cmdMenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_0.Size = New System.Drawing.Size(140, 24)
        Me._cmdMenu_0.TabIndex = 6
        Me._cmdMenu_0.Text = "General Information"
        Me._cmdMenu_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._cmdMenu_0.UseVisualStyleBackColor = False
        '
        'cmdDisclaimer
        '
        Me.cmdDisclaimer.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDisclaimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDisclaimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDisclaimer.Location = New System.Drawing.Point(19, 532)
        Me.cmdDisclaimer.Name = "cmdDisclaimer"
        Me.cmdDisclaimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDisclaimer.Size = New System.Drawing.Size(140, 24)
        Me.cmdDisclaimer.TabIndex = 15
        Me.cmdDisclaimer.Text = "Disclaimer"
        Me.cmdDisclaimer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDisclaimer.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.DataGridView1)
        Me.Frame2.Controls.Add(Me.txtCentres)
        Me.Frame2.Controls.Add(Me.Frame4)
        Me.Frame2.Controls.Add(Me.Frame5)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 8)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(594, 513)
        Me.Frame2.TabIndex = 16
        Me.Frame2.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.number, Me.Province_Code, Me.EMIS_Number, Me.Centre_Name})
        Me.DataGridView1.Location = New System.Drawing.Point(8, 122)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(577, 385)
        Me.DataGridView1.TabIndex = 28
        '
        'number
        '
        Me.number.HeaderText = "#"
        Me.number.Name = "number"
        Me.number.ReadOnly = True
        Me.number.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.number.Width = 41
        '
        'Province_Code
        '
        Me.Province_Code.HeaderText = "Province Code"
        Me.Province_Code.Name = "Province_Code"
        Me.Province_Code.ReadOnly = True
        Me.Province_Code.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Province_Code.Width = 105
        '
        'EMIS_Number
        '
        Me.EMIS_Number.HeaderText = "EMIS Number"
        Me.EMIS_Number.Name = "EMIS_Number"
        Me.EMIS_Number.ReadOnly = True
        Me.EMIS_Number.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Centre_Name
        '
        Me.Centre_Name.HeaderText = "Centre Name"
        Me.Centre_Name.Name = "Centre_Name"
        Me.Centre_Name.ReadOnly = True
        Me.Centre_Name.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Centre_Name.Width = 325
        '
        'txtCentres
        '
        Me.txtCentres.AcceptsReturn = True
        Me.txtCentres.BackColor = System.Drawing.SystemColors.Window
        Me.txtCentres.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCentres.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCentres.Location = New System.Drawing.Point(543, 96)
        Me.txtCentres.MaxLength = 0
        Me.txtCentres.Name = "txtCentres"
        Me.txtCentres.ReadOnly = True
        Me.txtCentres.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCentres.Size = New System.Drawing.Size(40, 20)
        Me.txtCentres.TabIndex = 24
        Me.txtCentres.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.optAll)
        Me.Frame4.Controls.Add(Me.optName)
        Me.Frame4.Controls.Add(Me.optEMIS)
        Me.Frame4.Controls.Add(Me.cmdSearch)
        Me.Frame4.Controls.Add(Me.txtSearch)
        Me.Frame4.Controls.Add(Me.Label1)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(272, 16)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(313, 79)
        Me.Frame4.TabIndex = 14
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Search for a CLC Centre"
        '
        'optAll
        '
        Me.optAll.BackColor = System.Drawing.SystemColors.Control
        Me.optAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.optAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAll.Location = New System.Drawing.Point(216, 24)
        Me.optAll.Name = "optAll"
        Me.optAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optAll.Size = New System.Drawing.Size(69, 18)
        Me.optAll.TabIndex = 3
        Me.optAll.Text = "Show All"
        Me.optAll.UseVisualStyleBackColor = False
        '
        'optName
        '
        Me.optName.BackColor = System.Drawing.SystemColors.Control
        Me.optName.Cursor = System.Windows.Forms.Cursors.Default
        Me.optName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optName.Location = New System.Drawing.Point(104, 24)
        Me.optName.Name = "optName"
        Me.optName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optName.Size = New System.Drawing.Size(89, 17)
        Me.optName.TabIndex = 2
        Me.optName.Text = "Centre Name"
        Me.optName.UseVisualStyleBackColor = False
        '
        'optEMIS
        '
        Me.optEMIS.BackColor = System.Drawing.SystemColors.Control
        Me.optEMIS.Checked = True
        Me.optEMIS.Cursor = System.Windows.Forms.Cursors.Default
        Me.optEMIS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optEMIS.Location = New System.Drawing.Point(8, 24)
        Me.optEMIS.Name = "optEMIS"
        Me.optEMIS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optEMIS.Size = New System.Drawing.Size(97, 17)
        Me.optEMIS.TabIndex = 1
        Me.optEMIS.TabStop = True
        Me.optEMIS.Text = "EMIS Number"
        Me.optEMIS.UseVisualStyleBackColor = False
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSearch.Location = New System.Drawing.Point(252, 45)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearch.Size = New System.Drawing.Size(54, 24)
        Me.cmdSearch.TabIndex = 5
        Me.cmdSearch.Text = "GO"
        Me.cmdSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'txtSearch
        '
        Me.txtSearch.AcceptsReturn = True
        Me.txtSearch.BackColor = System.Drawing.SystemColors.Window
        Me.txtSearch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSearch.Location = New System.Drawing.Point(91, 48)
        Me.txtSearch.MaxLength = 0
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSearch.Size = New System.Drawing.Size(155, 20)
        Me.txtSearch.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(7, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(78, 19)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Search for:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.txtSchoolName)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(8, 16)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(257, 79)
        Me.Frame5.TabIndex = 13
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Selected Centre"
        '
        'txtSchoolName
        '
        Me.txtSchoolName.AcceptsReturn = True
        Me.txtSchoolName.BackColor = System.Drawing.SystemColors.Window
        Me.txtSchoolName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSchoolName.Enabled = False
        Me.txtSchoolName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSchoolName.Location = New System.Drawing.Point(8, 40)
        Me.txtSchoolName.MaxLength = 0
        Me.txtSchoolName.Name = "txtSchoolName"
        Me.txtSchoolName.ReadOnly = True
        Me.txtSchoolName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSchoolName.Size = New System.Drawing.Size(240, 20)
        Me.txtSchoolName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(308, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(218, 14)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Click on column heading to sort the column"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(264, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "CLICK on a centre name to select the centre"
        '
        'frmSelectSchool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(798, 588)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(137, 133)
        Me.MaximizeBox = False
        Me.Name = "frmSelectSchool"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Snap Survey : (Select Centre)"
        Me.Frame7.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
