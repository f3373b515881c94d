<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmImages
#Region "Windows Form Designer generated code "
	Public Sub New()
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
	Public ToolTipMain As System.Windows.Forms.ToolTip
	Public WithEvents picmessage As System.Windows.Forms.PictureBox
	Public WithEvents picSaved As System.Windows.Forms.PictureBox
	Public WithEvents picStop As System.Windows.Forms.PictureBox
	Public WithEvents picQuestion As System.Windows.Forms.PictureBox
	Public WithEvents picError As System.Windows.Forms.PictureBox
	Public WithEvents ImageList1 As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImages))
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.picmessage = New System.Windows.Forms.PictureBox
        Me.picSaved = New System.Windows.Forms.PictureBox
        Me.picStop = New System.Windows.Forms.PictureBox
        Me.picQuestion = New System.Windows.Forms.PictureBox
        Me.picError = New System.Windows.Forms.PictureBox
        Me.ImageList1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'picmessage
        '
        Me.picmessage.BackColor = System.Drawing.Color.Yellow
        Me.picmessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picmessage.CausesValidation = True
        Me.picmessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picmessage.Dock = System.Windows.Forms.DockStyle.None
        Me.picmessage.Enabled = True
        Me.picmessage.Image = CType(resources.GetObject("picmessage.Image"), System.Drawing.Image)
        Me.picmessage.Location = New System.Drawing.Point(45, 40)
        Me.picmessage.Name = "picmessage"
        Me.picmessage.Size = New System.Drawing.Size(35, 36)
        Me.picmessage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.picmessage.TabIndex = 4
        Me.picmessage.TabStop = True
        Me.picmessage.Visible = True
        '
        'picSaved
        '
        Me.picSaved.BackColor = System.Drawing.Color.Yellow
        Me.picSaved.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picSaved.CausesValidation = True
        Me.picSaved.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSaved.Dock = System.Windows.Forms.DockStyle.None
        Me.picSaved.Enabled = True
        Me.picSaved.Image = CType(resources.GetObject("picSaved.Image"), System.Drawing.Image)
        Me.picSaved.Location = New System.Drawing.Point(44, 84)
        Me.picSaved.Name = "picSaved"
        Me.picSaved.Size = New System.Drawing.Size(38, 37)
        Me.picSaved.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.picSaved.TabIndex = 3
        Me.picSaved.TabStop = True
        Me.picSaved.Visible = True
        '
        'picStop
        '
        Me.picStop.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.picStop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picStop.CausesValidation = True
        Me.picStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.picStop.Dock = System.Windows.Forms.DockStyle.None
        Me.picStop.Enabled = True
        Me.picStop.Image = CType(resources.GetObject("picStop.Image"), System.Drawing.Image)
        Me.picStop.Location = New System.Drawing.Point(3, 83)
        Me.picStop.Name = "picStop"
        Me.picStop.Size = New System.Drawing.Size(36, 36)
        Me.picStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.picStop.TabIndex = 2
        Me.picStop.TabStop = True
        Me.picStop.Visible = True
        '
        'picQuestion
        '
        Me.picQuestion.BackColor = System.Drawing.Color.Yellow
        Me.picQuestion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picQuestion.CausesValidation = True
        Me.picQuestion.Cursor = System.Windows.Forms.Cursors.Default
        Me.picQuestion.Dock = System.Windows.Forms.DockStyle.None
        Me.picQuestion.Enabled = True
        Me.picQuestion.Image = CType(resources.GetObject("picQuestion.Image"), System.Drawing.Image)
        Me.picQuestion.Location = New System.Drawing.Point(3, 42)
        Me.picQuestion.Name = "picQuestion"
        Me.picQuestion.Size = New System.Drawing.Size(35, 37)
        Me.picQuestion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.picQuestion.TabIndex = 1
        Me.picQuestion.TabStop = True
        Me.picQuestion.Visible = True
        '
        'picError
        '
        Me.picError.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.picError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picError.CausesValidation = True
        Me.picError.Cursor = System.Windows.Forms.Cursors.Default
        Me.picError.Dock = System.Windows.Forms.DockStyle.None
        Me.picError.Enabled = True
        Me.picError.Image = CType(resources.GetObject("picError.Image"), System.Drawing.Image)
        Me.picError.Location = New System.Drawing.Point(45, 0)
        Me.picError.Name = "picError"
        Me.picError.Size = New System.Drawing.Size(36, 35)
        Me.picError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.picError.TabIndex = 0
        Me.picError.TabStop = True
        Me.picError.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.BackColor = System.Drawing.SystemColors.Window
        Me.ImageList1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImageList1.CausesValidation = True
        Me.ImageList1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImageList1.Dock = System.Windows.Forms.DockStyle.None
        Me.ImageList1.Enabled = True
        Me.ImageList1.Location = New System.Drawing.Point(3, 0)
        Me.ImageList1.Name = "ImageList1"
        Me.ImageList1.Size = New System.Drawing.Size(80, 32)
        Me.ImageList1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.ImageList1.TabIndex = 5
        Me.ImageList1.TabStop = True
        Me.ImageList1.Visible = True
        '
        'frmImages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("frmImages.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(85, 126)
        Me.Controls.Add(Me.picmessage)
        Me.Controls.Add(Me.picSaved)
        Me.Controls.Add(Me.picStop)
        Me.Controls.Add(Me.picQuestion)
        Me.Controls.Add(Me.picError)
        Me.Controls.Add(Me.ImageList1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImages"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Images"
        Me.ResumeLayout(False)

    End Sub
	Public Sub ReLoadForm(ByVal addEvents As Boolean)
		If addEvents Then
			AddHandler Me.Closed, AddressOf Me.frmImages_Closed
		End If
	End Sub
	Private visualControls() As String = New String() {"components", "ToolTipMain", "picmessage", "picSaved", "picStop", "picQuestion", "picError", "ImageList1"}
#End Region
End Class
