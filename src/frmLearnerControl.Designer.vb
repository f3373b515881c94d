<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLearnerControl
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents gridlearners As AxFPSpread.AxvaSpread
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdPrintPage As System.Windows.Forms.Button
    Public WithEvents cmdPrevious As System.Windows.Forms.Button
    Public WithEvents cmdMenu As System.Windows.Forms.Button
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents lblTab As System.Windows.Forms.Label
    Public WithEvents lblEnter As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    'Note: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLearnerControl))
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gridlearners = New AxFPSpread.AxvaSpread()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.cmdPrintPage = New System.Windows.Forms.Button()
        Me.cmdPrevious = New System.Windows.Forms.Button()
        Me.cmdMenu = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.lblTab = New System.Windows.Forms.Label()
        Me.lblEnter = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Frame1.SuspendLayout()
        CType(Me.gridlearners, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.gridlearners)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 9)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(642, 336)
        Me.Frame1.TabIndex = 8
        Me.Frame1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(610, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "that grade/level and gender. If the grade/level is NOT offered by your centre at " &
    "all, then mark the level/grade as Not Applicable."
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 265)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(613, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "** Not Applicable = If there are no learners in a particular grade/level OFFERED " &
    "at your centre, enter 0 to indicate no learners for "
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(449, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "* Skills Develpment = Other Courses offered at the centre (e.g. Short and skills-" &
    "based courses)"
        '
        'gridlearners
        '
        Me.gridlearners.Location = New System.Drawing.Point(6, 19)
        Me.gridlearners.Name = "gridlearners"
        Me.gridlearners.OcxState = CType(resources.GetObject("gridlearners.OcxState"), System.Windows.Forms.AxHost.State)
        Me.gridlearners.Size = New System.Drawing.Size(625, 193)
        Me.gridlearners.TabIndex = 9
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmdPrintPage)
        Me.Frame2.Controls.Add(Me.cmdPrevious)
        Me.Frame2.Controls.Add(Me.cmdMenu)
        Me.Frame2.Controls.Add(Me.cmdSave)
        Me.Frame2.Controls.Add(Me.cmdNext)
        Me.Frame2.Controls.Add(Me.lblTab)
        Me.Frame2.Controls.Add(Me.lblEnter)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(656, 9)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(109, 336)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        '
        'cmdPrintPage
        '
        Me.cmdPrintPage.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintPage.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintPage.Location = New System.Drawing.Point(8, 168)
        Me.cmdPrintPage.Name = "cmdPrintPage"
        Me.cmdPrintPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintPage.Size = New System.Drawing.Size(94, 24)
        Me.cmdPrintPage.TabIndex = 5
        Me.cmdPrintPage.Text = "Print Page"
        Me.cmdPrintPage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrintPage.UseVisualStyleBackColor = False
        '
        'cmdPrevious
        '
        Me.cmdPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrevious.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrevious.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrevious.Location = New System.Drawing.Point(8, 93)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrevious.Size = New System.Drawing.Size(94, 24)
        Me.cmdPrevious.TabIndex = 4
        Me.cmdPrevious.Text = "Previous Page"
        Me.cmdPrevious.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrevious.UseVisualStyleBackColor = False
        '
        'cmdMenu
        '
        Me.cmdMenu.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMenu.Location = New System.Drawing.Point(8, 131)
        Me.cmdMenu.Name = "cmdMenu"
        Me.cmdMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMenu.Size = New System.Drawing.Size(94, 24)
        Me.cmdMenu.TabIndex = 3
        Me.cmdMenu.Text = "Menu"
        Me.cmdMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdMenu.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(8, 19)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(94, 24)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Text = "Save"
        Me.cmdSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(8, 56)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(94, 24)
        Me.cmdNext.TabIndex = 1
        Me.cmdNext.Text = "Next Page"
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'lblTab
        '
        Me.lblTab.BackColor = System.Drawing.SystemColors.Control
        Me.lblTab.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTab.Location = New System.Drawing.Point(8, 212)
        Me.lblTab.Name = "lblTab"
        Me.lblTab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTab.Size = New System.Drawing.Size(83, 39)
        Me.lblTab.TabIndex = 7
        Me.lblTab.Text = "TAB button to move between controls"
        '
        'lblEnter
        '
        Me.lblEnter.BackColor = System.Drawing.SystemColors.Control
        Me.lblEnter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEnter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnter.Location = New System.Drawing.Point(8, 265)
        Me.lblEnter.Name = "lblEnter"
        Me.lblEnter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEnter.Size = New System.Drawing.Size(83, 39)
        Me.lblEnter.TabIndex = 6
        Me.lblEnter.Text = "ENTER to move between cells on grids"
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
        'frmLearnerControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(813, 348)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "frmLearnerControl"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Student Information"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.gridlearners, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
