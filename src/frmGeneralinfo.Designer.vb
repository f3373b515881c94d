<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeneralInfo
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents gridStaff As AxFPSpread.AxvaSpread
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdNext As System.Windows.Forms.Button
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents cmdMenu As System.Windows.Forms.Button
	Public WithEvents cmdPrevious As System.Windows.Forms.Button
	Public WithEvents cmdPrintPage As System.Windows.Forms.Button
	Public WithEvents lblEnter As System.Windows.Forms.Label
	Public WithEvents lblTab As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGeneralInfo))
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.gridStaff = New AxFPSpread.AxvaSpread()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.cmdNext = New System.Windows.Forms.Button()
		Me.cmdSave = New System.Windows.Forms.Button()
		Me.cmdMenu = New System.Windows.Forms.Button()
		Me.cmdPrevious = New System.Windows.Forms.Button()
		Me.cmdPrintPage = New System.Windows.Forms.Button()
		Me.lblEnter = New System.Windows.Forms.Label()
		Me.lblTab = New System.Windows.Forms.Label()
		Me.Frame1.SuspendLayout()
		CType(Me.gridStaff, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame2.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Label10)
		Me.Frame1.Controls.Add(Me.Label9)
		Me.Frame1.Controls.Add(Me.Label8)
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.Controls.Add(Me.Label6)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.gridStaff)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(11, 8)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(713, 570)
		Me.Frame1.TabIndex = 9
		Me.Frame1.TabStop = False
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(94, 552)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(239, 13)
		Me.Label10.TabIndex = 20
		Me.Label10.Text = "gardens; catering services; and security services."
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(94, 539)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(569, 13)
		Me.Label9.TabIndex = 19
		Me.Label9.Text = "support services; human resource managemnet; financial management; administration;" & _
    " maintenance of the building and "
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(15, 526)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(637, 13)
		Me.Label8.TabIndex = 18
		Me.Label8.Text = "*** Support staff, all other staff who are not teaching, i.e. Support staff inclu" & _
    "des staff who render  - academic support services; student "
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(15, 513)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(255, 13)
		Me.Label7.TabIndex = 17
		Me.Label7.Text = "** Management staff, the centre manager of a centre"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(94, 500)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(287, 13)
		Me.Label6.TabIndex = 16
		Me.Label6.Text = "therapy and educational psychological services at a centre."
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(15, 487)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(659, 13)
		Me.Label5.TabIndex = 15
		Me.Label5.Text = "* Lecturer staff, any person who teaches, educates or trains a learner, or provid" & _
    "es professional educational services, including professional "
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(15, 474)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(605, 13)
		Me.Label4.TabIndex = 14
		Me.Label4.Text = "Part-time sftaff, an employee appointed to work fewer hours than a full-time empl" & _
    "oyee, i.e. less than 35 to 40 hour working week"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(15, 461)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(557, 13)
		Me.Label3.TabIndex = 13
		Me.Label3.Text = "Full-time staff, an employee appointed in a full-time substantive post that works" & _
    " full week, i.e. 35 to 40 hours per week"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(15, 448)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(274, 13)
		Me.Label2.TabIndex = 12
		Me.Label2.Text = "Permanent staff, staff employed on a permanent contract"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(15, 435)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(252, 13)
		Me.Label1.TabIndex = 11
		Me.Label1.Text = "Temporary staff, staff employed on a limited contract"
		'
		'gridStaff
		'
		Me.gridStaff.Location = New System.Drawing.Point(6, 19)
		Me.gridStaff.Name = "gridStaff"
		Me.gridStaff.OcxState = CType(resources.GetObject("gridStaff.OcxState"), System.Windows.Forms.AxHost.State)
		Me.gridStaff.Size = New System.Drawing.Size(701, 398)
		Me.gridStaff.TabIndex = 0
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.cmdNext)
		Me.Frame2.Controls.Add(Me.cmdSave)
		Me.Frame2.Controls.Add(Me.cmdMenu)
		Me.Frame2.Controls.Add(Me.cmdPrevious)
		Me.Frame2.Controls.Add(Me.cmdPrintPage)
		Me.Frame2.Controls.Add(Me.lblEnter)
		Me.Frame2.Controls.Add(Me.lblTab)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(730, 8)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(109, 554)
		Me.Frame2.TabIndex = 6
		Me.Frame2.TabStop = False
		'
		'cmdNext
		'
		Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNext.Location = New System.Drawing.Point(8, 49)
		Me.cmdNext.Name = "cmdNext"
		Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNext.Size = New System.Drawing.Size(95, 24)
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
		Me.cmdSave.Location = New System.Drawing.Point(8, 19)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSave.Size = New System.Drawing.Size(95, 24)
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
		Me.cmdMenu.Location = New System.Drawing.Point(8, 131)
		Me.cmdMenu.Name = "cmdMenu"
		Me.cmdMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMenu.Size = New System.Drawing.Size(95, 24)
		Me.cmdMenu.TabIndex = 4
		Me.cmdMenu.Text = "Menu"
		Me.cmdMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.cmdMenu.UseVisualStyleBackColor = False
		'
		'cmdPrevious
		'
		Me.cmdPrevious.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrevious.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrevious.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrevious.Location = New System.Drawing.Point(8, 86)
		Me.cmdPrevious.Name = "cmdPrevious"
		Me.cmdPrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrevious.Size = New System.Drawing.Size(95, 24)
		Me.cmdPrevious.TabIndex = 3
		Me.cmdPrevious.Text = "Previous Page"
		Me.cmdPrevious.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.cmdPrevious.UseVisualStyleBackColor = False
		'
		'cmdPrintPage
		'
		Me.cmdPrintPage.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrintPage.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrintPage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrintPage.Location = New System.Drawing.Point(8, 168)
		Me.cmdPrintPage.Name = "cmdPrintPage"
		Me.cmdPrintPage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrintPage.Size = New System.Drawing.Size(95, 24)
		Me.cmdPrintPage.TabIndex = 5
		Me.cmdPrintPage.Text = "Print Page"
		Me.cmdPrintPage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.cmdPrintPage.UseVisualStyleBackColor = False
		'
		'lblEnter
		'
		Me.lblEnter.BackColor = System.Drawing.SystemColors.Control
		Me.lblEnter.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEnter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEnter.Location = New System.Drawing.Point(8, 325)
		Me.lblEnter.Name = "lblEnter"
		Me.lblEnter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEnter.Size = New System.Drawing.Size(83, 39)
		Me.lblEnter.TabIndex = 8
		Me.lblEnter.Text = "ENTER to move between cells on grids"
		'
		'lblTab
		'
		Me.lblTab.BackColor = System.Drawing.SystemColors.Control
		Me.lblTab.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTab.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTab.Location = New System.Drawing.Point(8, 268)
		Me.lblTab.Name = "lblTab"
		Me.lblTab.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTab.Size = New System.Drawing.Size(83, 39)
		Me.lblTab.TabIndex = 7
		Me.lblTab.Text = "TAB button to move between controls"
		'
		'frmGeneralInfo
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(845, 590)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Frame2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "frmGeneralInfo"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Staff Information"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		CType(Me.gridStaff, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
