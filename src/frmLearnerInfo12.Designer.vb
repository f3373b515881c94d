<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmLearnerInfo12
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        ReLoadForm(False)
	End Sub
	'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents cmdPrintPage As System.Windows.Forms.Button
    Public WithEvents cmdPrevious As System.Windows.Forms.Button
    Public WithEvents cmdMenu As System.Windows.Forms.Button
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Public WithEvents lblTab As System.Windows.Forms.Label
    Public WithEvents lblEnter As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents gridLearners As AxFPSpread.AxvaSpread
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLearnerInfo12))
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.cmdPrintPage = New System.Windows.Forms.Button
        Me.cmdPrevious = New System.Windows.Forms.Button
        Me.cmdMenu = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.lblTab = New System.Windows.Forms.Label
        Me.lblEnter = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.gridLearners = New AxFPSpread.AxvaSpread
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.gridLearners, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmdPrintPage)
        Me.Frame2.Controls.Add(Me.cmdPrevious)
        Me.Frame2.Controls.Add(Me.cmdMenu)
        Me.Frame2.Controls.Add(Me.cmdSave)
        Me.Frame2.Controls.Add(Me.lblTab)
        Me.Frame2.Controls.Add(Me.lblEnter)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(815, 8)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(108, 536)
        Me.Frame2.TabIndex = 7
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
        Me.cmdPrevious.TabIndex = 3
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
        Me.cmdMenu.TabIndex = 4
        Me.cmdMenu.Text = "Menu"
        Me.cmdMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdMenu.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(8, 19)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(94, 24)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "Save"
        Me.cmdSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'lblTab
        '
        Me.lblTab.BackColor = System.Drawing.SystemColors.Control
        Me.lblTab.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTab.Location = New System.Drawing.Point(8, 280)
        Me.lblTab.Name = "lblTab"
        Me.lblTab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTab.Size = New System.Drawing.Size(83, 39)
        Me.lblTab.TabIndex = 9
        Me.lblTab.Text = "TAB button to move between controls"
        '
        'lblEnter
        '
        Me.lblEnter.BackColor = System.Drawing.SystemColors.Control
        Me.lblEnter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEnter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnter.Location = New System.Drawing.Point(8, 333)
        Me.lblEnter.Name = "lblEnter"
        Me.lblEnter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEnter.Size = New System.Drawing.Size(83, 39)
        Me.lblEnter.TabIndex = 8
        Me.lblEnter.Text = "ENTER to move between cells on grids"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.gridLearners)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(5, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(800, 536)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        '
        'gridLearners
        '
        Me.gridLearners.Location = New System.Drawing.Point(7, 15)
        Me.gridLearners.Name = "gridLearners"
        Me.gridLearners.OcxState = CType(resources.GetObject("gridLearners.OcxState"), System.Windows.Forms.AxHost.State)
        Me.gridLearners.Size = New System.Drawing.Size(779, 515)
        Me.gridLearners.TabIndex = 0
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 557)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(535, 26)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Note: Age must be calculated from the verified birth year of the student recorded" & _
            " on the student registration form." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "THE TOTAL FOR TABLES 3.2 + 3.3 MUST EQUAL " & _
            "THE TOTAL IN TABLE 3.1."
        '
        'frmLearnerInfo12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(928, 592)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "frmLearnerInfo12"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Student Information"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.gridLearners, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region 
End Class
