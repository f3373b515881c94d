<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDataCaptured
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents cmdExport As System.Windows.Forms.Button
    Public WithEvents cmdChangeEMIS As System.Windows.Forms.Button
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdMenu As System.Windows.Forms.Button
    Public WithEvents Administration As System.Windows.Forms.GroupBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents optStaff As System.Windows.Forms.RadioButton
    Public WithEvents optLearner As System.Windows.Forms.RadioButton
    Public WithEvents optGen As System.Windows.Forms.RadioButton
    Public WithEvents txtStaff As System.Windows.Forms.TextBox
    Public WithEvents txtLearner As System.Windows.Forms.TextBox
    Public WithEvents txtGeneral As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataCaptured))
        Me.Administration = New System.Windows.Forms.GroupBox()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.cmdChangeEMIS = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdMenu = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.centreList = New System.Windows.Forms.DataGridView()
        Me.n = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmisNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CentreName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Level = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnrolmentTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgeTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalStaff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.optStaff = New System.Windows.Forms.RadioButton()
        Me.optLearner = New System.Windows.Forms.RadioButton()
        Me.optGen = New System.Windows.Forms.RadioButton()
        Me.txtStaff = New System.Windows.Forms.TextBox()
        Me.txtLearner = New System.Windows.Forms.TextBox()
        Me.txtGeneral = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Administration.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.centreList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Administration
        '
        Me.Administration.BackColor = System.Drawing.SystemColors.Control
        Me.Administration.Controls.Add(Me.cmdExport)
        Me.Administration.Controls.Add(Me.cmdChangeEMIS)
        Me.Administration.Controls.Add(Me.cmdPrint)
        Me.Administration.Controls.Add(Me.cmdDelete)
        Me.Administration.Controls.Add(Me.cmdMenu)
        Me.Administration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Administration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Administration.Location = New System.Drawing.Point(616, 8)
        Me.Administration.Name = "Administration"
        Me.Administration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Administration.Size = New System.Drawing.Size(153, 586)
        Me.Administration.TabIndex = 17
        Me.Administration.TabStop = False
        Me.Administration.Text = "Administration"
        '
        'cmdExport
        '
        Me.cmdExport.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExport.Location = New System.Drawing.Point(14, 170)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExport.Size = New System.Drawing.Size(127, 24)
        Me.cmdExport.TabIndex = 10
        Me.cmdExport.Text = "Export to Excel"
        Me.cmdExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdExport.UseVisualStyleBackColor = False
        '
        'cmdChangeEMIS
        '
        Me.cmdChangeEMIS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChangeEMIS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChangeEMIS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChangeEMIS.Location = New System.Drawing.Point(14, 127)
        Me.cmdChangeEMIS.Name = "cmdChangeEMIS"
        Me.cmdChangeEMIS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChangeEMIS.Size = New System.Drawing.Size(127, 24)
        Me.cmdChangeEMIS.TabIndex = 9
        Me.cmdChangeEMIS.Text = "Update EMIS number"
        Me.cmdChangeEMIS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdChangeEMIS.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(14, 213)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(127, 38)
        Me.cmdPrint.TabIndex = 11
        Me.cmdPrint.Text = "Print  AET centre  List"
        Me.cmdPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(14, 84)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(127, 24)
        Me.cmdDelete.TabIndex = 8
        Me.cmdDelete.Text = "Delete Centre"
        Me.cmdDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdMenu
        '
        Me.cmdMenu.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMenu.Location = New System.Drawing.Point(14, 41)
        Me.cmdMenu.Name = "cmdMenu"
        Me.cmdMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMenu.Size = New System.Drawing.Size(127, 24)
        Me.cmdMenu.TabIndex = 7
        Me.cmdMenu.Text = "Main Menu"
        Me.cmdMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdMenu.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.centreList)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(6, 135)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(598, 459)
        Me.Frame2.TabIndex = 16
        Me.Frame2.TabStop = False
        '
        'centreList
        '
        Me.centreList.AllowUserToAddRows = False
        Me.centreList.AllowUserToDeleteRows = False
        Me.centreList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.centreList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.n, Me.EmisNumber, Me.CentreName, Me.Level, Me.EnrolmentTotal, Me.AgeTotal, Me.TotalStaff})
        Me.centreList.Location = New System.Drawing.Point(9, 35)
        Me.centreList.Name = "centreList"
        Me.centreList.ReadOnly = True
        Me.centreList.RowHeadersVisible = False
        Me.centreList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.centreList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.centreList.Size = New System.Drawing.Size(578, 415)
        Me.centreList.TabIndex = 19
        '
        'n
        '
        Me.n.HeaderText = ""
        Me.n.Name = "n"
        Me.n.ReadOnly = True
        Me.n.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n.Width = 50
        '
        'EmisNumber
        '
        Me.EmisNumber.HeaderText = "Emis Number"
        Me.EmisNumber.Name = "EmisNumber"
        Me.EmisNumber.ReadOnly = True
        '
        'CentreName
        '
        Me.CentreName.HeaderText = "Centre Name"
        Me.CentreName.Name = "CentreName"
        Me.CentreName.ReadOnly = True
        Me.CentreName.Width = 270
        '
        'Level
        '
        Me.Level.HeaderText = "Level"
        Me.Level.Name = "Level"
        Me.Level.ReadOnly = True
        Me.Level.Visible = False
        Me.Level.Width = 110
        '
        'EnrolmentTotal
        '
        Me.EnrolmentTotal.HeaderText = "Enrolment Total"
        Me.EnrolmentTotal.Name = "EnrolmentTotal"
        Me.EnrolmentTotal.ReadOnly = True
        Me.EnrolmentTotal.Visible = False
        Me.EnrolmentTotal.Width = 110
        '
        'AgeTotal
        '
        Me.AgeTotal.HeaderText = "Age Total"
        Me.AgeTotal.Name = "AgeTotal"
        Me.AgeTotal.ReadOnly = True
        Me.AgeTotal.Visible = False
        Me.AgeTotal.Width = 80
        '
        'TotalStaff
        '
        Me.TotalStaff.HeaderText = "Total Staff"
        Me.TotalStaff.Name = "TotalStaff"
        Me.TotalStaff.ReadOnly = True
        Me.TotalStaff.Visible = False
        Me.TotalStaff.Width = 80
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(11, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(391, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Click on column heading to order by the column"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.optStaff)
        Me.Frame1.Controls.Add(Me.optLearner)
        Me.Frame1.Controls.Add(Me.optGen)
        Me.Frame1.Controls.Add(Me.txtStaff)
        Me.Frame1.Controls.Add(Me.txtLearner)
        Me.Frame1.Controls.Add(Me.txtGeneral)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(596, 121)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Data Captured"
        '
        'optStaff
        '
        Me.optStaff.BackColor = System.Drawing.SystemColors.Control
        Me.optStaff.Cursor = System.Windows.Forms.Cursors.Default
        Me.optStaff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optStaff.Location = New System.Drawing.Point(325, 81)
        Me.optStaff.Name = "optStaff"
        Me.optStaff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optStaff.Size = New System.Drawing.Size(231, 15)
        Me.optStaff.TabIndex = 5
        Me.optStaff.TabStop = True
        Me.optStaff.Text = "View centres with Staff Data captured"
        Me.optStaff.UseVisualStyleBackColor = False
        '
        'optLearner
        '
        Me.optLearner.BackColor = System.Drawing.SystemColors.Control
        Me.optLearner.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLearner.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLearner.Location = New System.Drawing.Point(325, 53)
        Me.optLearner.Name = "optLearner"
        Me.optLearner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLearner.Size = New System.Drawing.Size(261, 15)
        Me.optLearner.TabIndex = 4
        Me.optLearner.TabStop = True
        Me.optLearner.Text = "Check Learner Data captured"
        Me.optLearner.UseVisualStyleBackColor = False
        '
        'optGen
        '
        Me.optGen.BackColor = System.Drawing.SystemColors.Control
        Me.optGen.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optGen.Location = New System.Drawing.Point(325, 24)
        Me.optGen.Name = "optGen"
        Me.optGen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGen.Size = New System.Drawing.Size(223, 15)
        Me.optGen.TabIndex = 3
        Me.optGen.TabStop = True
        Me.optGen.Text = "View centres in dataset"
        Me.optGen.UseVisualStyleBackColor = False
        '
        'txtStaff
        '
        Me.txtStaff.AcceptsReturn = True
        Me.txtStaff.BackColor = System.Drawing.SystemColors.Window
        Me.txtStaff.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStaff.Enabled = False
        Me.txtStaff.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStaff.Location = New System.Drawing.Point(242, 80)
        Me.txtStaff.MaxLength = 0
        Me.txtStaff.Name = "txtStaff"
        Me.txtStaff.ReadOnly = True
        Me.txtStaff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStaff.Size = New System.Drawing.Size(44, 20)
        Me.txtStaff.TabIndex = 2
        Me.txtStaff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLearner
        '
        Me.txtLearner.AcceptsReturn = True
        Me.txtLearner.BackColor = System.Drawing.SystemColors.Window
        Me.txtLearner.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLearner.Enabled = False
        Me.txtLearner.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLearner.Location = New System.Drawing.Point(242, 50)
        Me.txtLearner.MaxLength = 0
        Me.txtLearner.Name = "txtLearner"
        Me.txtLearner.ReadOnly = True
        Me.txtLearner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLearner.Size = New System.Drawing.Size(44, 20)
        Me.txtLearner.TabIndex = 1
        Me.txtLearner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGeneral
        '
        Me.txtGeneral.AcceptsReturn = True
        Me.txtGeneral.BackColor = System.Drawing.SystemColors.Window
        Me.txtGeneral.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGeneral.Enabled = False
        Me.txtGeneral.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGeneral.Location = New System.Drawing.Point(242, 22)
        Me.txtGeneral.MaxLength = 0
        Me.txtGeneral.Name = "txtGeneral"
        Me.txtGeneral.ReadOnly = True
        Me.txtGeneral.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGeneral.Size = New System.Drawing.Size(44, 20)
        Me.txtGeneral.TabIndex = 0
        Me.txtGeneral.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(5, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(231, 18)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Total number of centres with staff data "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(230, 18)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Total number of centres in dataset "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(230, 18)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Total number of centres with learner data "
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmDataCaptured
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(777, 606)
        Me.Controls.Add(Me.Administration)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.Name = "frmDataCaptured"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistics relating to AET centres"
        Me.Administration.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        CType(Me.centreList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
    Friend WithEvents centreList As System.Windows.Forms.DataGridView
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents n As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmisNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentreName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnrolmentTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgeTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalStaff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
