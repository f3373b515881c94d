' A start-up form where the user picks a province, a year and a database file before moving on to
' the password form. On load it asks the auto-updater to check for updates, removes localized
' resource folders beside the executable and pre-fills the path with gDBName in the start-up
' folder. The shared DefInstance hands out one lazily created form. The chosen file path is
' written to the shared dbPath whenever the user picks a file. Start writes gProvCD and gYear from
' the selections, then only opens frmPasswordExisting if the file passes isValidFile.
Imports System.IO
Friend Class frmSelectDatabase
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmSelectDatabase
	''' <summary>
	''' True only while the DefInstance getter is calling CreateInstance, so the constructor knows
	''' to record itself as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmSelectDatabase
		Get
			' A new instance is built when none exists or the previous one was disposed, for
			' example after the form was closed.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = CreateInstance()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As frmSelectDatabase)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	Public Sub New()
		MyBase.New()
		' An instance made with New becomes the default only when DefInstance is building it, or
		' when this form's type declares the program entry point; the Try hides any failure of
		' that reflection lookup.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		isInitializingComponent = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		isInitializingComponent = False
		' Passing False adds no handler here; Activated is already wired through the Handles
		' clause.
		ReLoadForm(False)
	End Sub
	Public Shared Function CreateInstance() As frmSelectDatabase
		Dim theInstance As frmSelectDatabase = New frmSelectDatabase()
		Return theInstance
	End Function
#End Region 
#Region "Upgrade Support "
    Private visualControls() As String = New String() {"components", "ToolTipMain", "cmdExit", "cboProvCD", "cboYear", "cmdStart", "cmdBrowse", "txtPath", "Label4", "Label2", "Label3", "Label1", "Frame4", "Image1", "commandButtonHelper1", "listBoxComboBoxHelper1"}
    Dim fso As Scripting.FileSystemObject
    Dim vfolder As Scripting.Folder
    Dim nfolder As Scripting.Folder
    Dim vfile As Scripting.File
    Private isInitializingComponent As Boolean


    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        If addEvents Then
            AddHandler Activated, AddressOf frmSelectDatabase_Activated

        End If


    End Sub
#End Region
    Private Sub cboProvCD_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboProvCD.KeyPress
        ' A key code of 0 marks the key as handled; any other key passes through with its
        ' character unchanged.
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        eventArgs.KeyChar = Convert.ToChar(KeyAscii)
    End Sub
    Private Sub cboYear_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboYear.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        eventArgs.KeyChar = Convert.ToChar(KeyAscii)
    End Sub


    Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click
        Dim browse As OpenFileDialog = New OpenFileDialog()
        ' If the dialog is cancelled, both the text box and dbPath keep their previous values.
        If browse.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPath.Text = browse.FileName
            ' dbPath is updated together with the text box so that both hold the same path.
            dbPath = browse.FileName

        End If
        browse.Dispose()

    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        If MsgBox("Are you sure you want to exit the program?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
            Application.Exit()
        End If

    End Sub
    Private Sub cmdStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStart.Click
        Dim isValid As Boolean

        ' Each early exit below sets the cursor back to the arrow so the wait cursor does not
        ' remain.
        Me.Cursor = Cursors.WaitCursor
        If cboProvCD.Text = "" Then
            MsgBox("Please select a province.")
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If


        If cboYear.Text = "" Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Please select a year.")
            Exit Sub
        End If


        If txtPath.Text = "" Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Please select a database file.")
            Exit Sub
        End If


        ' Only an exact match on a listed name sets gProvCD; for example "Gauteng" gives 7, while
        ' other text reaches Case Else and stops.
        Select Case cboProvCD.Text
            Case "Western Cape"
                gProvCD = 1
            Case "Eastern Cape"
                gProvCD = 2
            Case "Northern Cape"
                gProvCD = 3
            Case "Free State"
                gProvCD = 4
            Case "KwaZulu Natal"
                gProvCD = 5
            Case "North West"
                gProvCD = 6
            Case "Gauteng"
                gProvCD = 7
            Case "Mpumalanga"
                gProvCD = 8
            Case "Limpopo"
                gProvCD = 9
            Case Else
                MsgBox("Select a Province from the dropdown.")
                Me.Cursor = Cursors.Arrow
                Exit Sub

        End Select
        
        ' gProvCD and gYear are set before the file check, so they keep these values even when the
        ' file is rejected.
        gYear = Trim(cboYear.Text)

        ' The cursor is reset before validation so the warning dialog appears with the normal
        ' cursor.
        Me.Cursor = Cursors.Arrow
        isValid = isValidFile()
        If (isValid) Then

            frmPasswordExisting.Show()
            ' The form is hidden rather than closed, which leaves DefInstance available for reuse.
            Me.Hide()
        End If

    End Sub
    Private Sub frmSelectDatabase_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Records the sender as the active form in the helper, assigning only when it differs from
        ' the current one.
        If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then
            Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
        End If
    End Sub


    Public Sub GetRegistry()


    End Sub
    Private Sub txtPath_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMaintainUsers.Show()

    End Sub

    Private Sub frmSelectDatabase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The year list holds only the current gYear, so that is the only year the user can pick.
        cboYear.Items.Add(gYear)
        Me.Text = gApplicationName
        Label4.Text = "Provinces must use the database provided for " & gYear & " as the CLCs centres have been " & vbCrLf & "preloaded as requested by provinces. The correct database is named " & gDBName & "."
        Console.WriteLine(System.Windows.Forms.Application.ProductVersion)
        CheckState()

        DeleteLanguageFolders()
        ' The default path is gDBName in the executable's folder; dbPath stores a trimmed copy of
        ' it.
        txtPath.Text = System.IO.Path.Combine(Application.StartupPath, gDBName)
        dbPath = txtPath.Text.Trim
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmGeneralInfo.Show()

    End Sub

    Private Sub frmSelectDatabase_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub

    Private Sub frmSelectDatabase_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub txtPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPath.Click

        Dim browse As OpenFileDialog = New OpenFileDialog()
        If browse.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPath.Text = browse.FileName
            dbPath = browse.FileName

        End If
        browse.Dispose()


    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmSatellite.Show()

    End Sub
    Private Sub CheckState()
        AutoUpdaterDotNET.AutoUpdater.Start("https://updates.example/Downloads/PelbeLioSurvey.xml")


        Console.WriteLine(System.Windows.Forms.Application.ProductVersion)

    End Sub
    Private Sub DeleteLanguageFolders()
        ' Each name has a leading backslash because it is appended directly to StartupPath, which
        ' has no trailing separator.
        Dim AllFolders As New List(Of String) From {"\da", "\de", "\es", "\fr", "\it-IT", "\nl", "\pl", "\ru", "\sv"}
        Dim FolderName As String
        Dim fullPath As String = String.Empty
        For Each FolderName In AllFolders
            fullPath = Application.StartupPath & FolderName
            If System.IO.Directory.Exists(fullPath) Then
                Try
                    ' The delete is recursive; when one folder fails, a message is shown and the
                    ' loop moves on to the next folder.
                    System.IO.Directory.Delete(fullPath, True)
                Catch ex As Exception
                    MsgBox("Could not delete language folders.")
                End Try

            End If

        Next

    End Sub
    Private Function isValidFile() As Boolean
        ' A path passes only if the file exists and it ends in "mdb", in any case, as in
        ' "C:\data\survey.mdb".
        If File.Exists(txtPath.Text) AndAlso txtPath.Text.Trim.EndsWith("mdb", StringComparison.OrdinalIgnoreCase) Then
            Return True
        Else
            MessageBox.Show("You have selected an Invalid file. " & vbCrLf & "Please select the correct database file.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

    End Function


End Class
