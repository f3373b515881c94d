<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmisNumber
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTipMain As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdSAVE As System.Windows.Forms.Button
	Public WithEvents txtNewEMIS As System.Windows.Forms.TextBox
	Public WithEvents txtoriginalEMIS As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmisNumber))
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSAVE = New System.Windows.Forms.Button()
        Me.txtNewEMIS = New System.Windows.Forms.TextBox()
        Me.txtoriginalEMIS = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.commandButtonHelper1 = New Artinsoft.VB6.Gui.CommandButtonHelper(Me.components)
        CType(Me.commandButtonHelper1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.commandButtonHelper1.SetCorrectEventsBehavior(Me.cmdCancel, True)
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.commandButtonHelper1.SetDisabledPicture(Me.cmdCancel, Nothing)
        Me.commandButtonHelper1.SetDownPicture(Me.cmdCancel, Nothing)
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(8, 87)
        Me.commandButtonHelper1.SetMaskColor(Me.cmdCancel, System.Drawing.Color.Silver)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(84, 24)
        Me.commandButtonHelper1.SetStyle(Me.cmdCancel, 0)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdSAVE
        '
        Me.cmdSAVE.BackColor = System.Drawing.SystemColors.Control
        Me.commandButtonHelper1.SetCorrectEventsBehavior(Me.cmdSAVE, True)
        Me.cmdSAVE.Cursor = System.Windows.Forms.Cursors.Default
        Me.commandButtonHelper1.SetDisabledPicture(Me.cmdSAVE, Nothing)
        Me.commandButtonHelper1.SetDownPicture(Me.cmdSAVE, Nothing)
        Me.cmdSAVE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSAVE.Location = New System.Drawing.Point(143, 87)
        Me.commandButtonHelper1.SetMaskColor(Me.cmdSAVE, System.Drawing.Color.Silver)
        Me.cmdSAVE.Name = "cmdSAVE"
        Me.cmdSAVE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSAVE.Size = New System.Drawing.Size(145, 24)
        Me.commandButtonHelper1.SetStyle(Me.cmdSAVE, 1)
        Me.cmdSAVE.TabIndex = 3
        Me.cmdSAVE.Text = "Save New EMIS Number"
        Me.cmdSAVE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSAVE.UseVisualStyleBackColor = False
        '
        'txtNewEMIS
        '
        Me.txtNewEMIS.AcceptsReturn = True
        Me.txtNewEMIS.BackColor = System.Drawing.SystemColors.Window
        Me.txtNewEMIS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNewEMIS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNewEMIS.Location = New System.Drawing.Point(179, 49)
        Me.txtNewEMIS.MaxLength = 9
        Me.txtNewEMIS.Name = "txtNewEMIS"
        Me.txtNewEMIS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNewEMIS.Size = New System.Drawing.Size(109, 20)
        Me.txtNewEMIS.TabIndex = 1
        Me.txtNewEMIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtoriginalEMIS
        '
        Me.txtoriginalEMIS.AcceptsReturn = True
        Me.txtoriginalEMIS.BackColor = System.Drawing.SystemColors.Window
        Me.txtoriginalEMIS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtoriginalEMIS.Enabled = False
        Me.txtoriginalEMIS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtoriginalEMIS.Location = New System.Drawing.Point(179, 14)
        Me.txtoriginalEMIS.MaxLength = 0
        Me.txtoriginalEMIS.Name = "txtoriginalEMIS"
        Me.txtoriginalEMIS.ReadOnly = True
        Me.txtoriginalEMIS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtoriginalEMIS.Size = New System.Drawing.Size(109, 20)
        Me.txtoriginalEMIS.TabIndex = 0
        Me.txtoriginalEMIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(151, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Updated EMIS Number:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(149, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Original EMIS number:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmEmisNumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(332, 119)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSAVE)
        Me.Controls.Add(Me.txtNewEMIS)
        Me.Controls.Add(Me.txtoriginalEMIS)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmisNumber"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update EMIS number"
        CType(Me.commandButtonHelper1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub

    Private commandButtonHelper1 As Artinsoft.VB6.Gui.CommandButtonHelper
#End Region 
End Class
