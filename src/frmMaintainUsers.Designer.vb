<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaintainUsers
#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents userList As System.Windows.Forms.DataGridView
    Public WithEvents userCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents userNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents captureIDColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents txtUserName As System.Windows.Forms.TextBox
    Public WithEvents txtPassword As System.Windows.Forms.TextBox
    Public WithEvents txtCaptureID As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.userList = New System.Windows.Forms.DataGridView()
        Me.userCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.userNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.captureIDColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtCaptureID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        CType(Me.userList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'userList
        '
        Me.userList.AllowUserToAddRows = False
        Me.userList.AllowUserToDeleteRows = False
        Me.userList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.userCodeColumn, Me.userNameColumn, Me.captureIDColumn})
        Me.userList.Location = New System.Drawing.Point(12, 12)
        Me.userList.MultiSelect = False
        Me.userList.Name = "userList"
        Me.userList.ReadOnly = True
        Me.userList.RowHeadersVisible = False
        Me.userList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.userList.Size = New System.Drawing.Size(300, 200)
        Me.userList.TabIndex = 0
        '
        'userCodeColumn
        '
        Me.userCodeColumn.HeaderText = "User Code"
        Me.userCodeColumn.Name = "userCodeColumn"
        Me.userCodeColumn.Visible = False
        '
        'userNameColumn
        '
        Me.userNameColumn.HeaderText = "User Name"
        Me.userNameColumn.Name = "userNameColumn"
        Me.userNameColumn.Width = 180
        '
        'captureIDColumn
        '
        Me.captureIDColumn.HeaderText = "Capture ID"
        Me.captureIDColumn.Name = "captureIDColumn"
        Me.captureIDColumn.Width = 100
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.txtUserName)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.txtPassword)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.txtCaptureID)
        Me.Frame1.Controls.Add(Me.cmdAdd)
        Me.Frame1.Location = New System.Drawing.Point(324, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(250, 150)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "New user"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(94, 22)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(146, 20)
        Me.txtUserName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Password:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(94, 50)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(146, 20)
        Me.txtPassword.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Capture ID:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCaptureID
        '
        Me.txtCaptureID.Location = New System.Drawing.Point(94, 78)
        Me.txtCaptureID.MaxLength = 9
        Me.txtCaptureID.Name = "txtCaptureID"
        Me.txtCaptureID.Size = New System.Drawing.Size(60, 20)
        Me.txtCaptureID.TabIndex = 5
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(145, 112)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(95, 24)
        Me.cmdAdd.TabIndex = 6
        Me.cmdAdd.Text = "Add User"
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(12, 220)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(95, 24)
        Me.cmdDelete.TabIndex = 2
        Me.cmdDelete.Text = "Delete User"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(479, 220)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(95, 24)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Close"
        '
        'frmMaintainUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 256)
        Me.Controls.Add(Me.userList)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMaintainUsers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Maintain Users"
        CType(Me.userList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
