' Login form that takes a username and password, checks them with Validation, and on success
' stores the trimmed name in g_user, opens frmSelectSchool and closes itself. DefInstance holds a
' shared instance that is created lazily through CreateInstance, which also runs Form_Load. Each
' rejected login adds one to vcount, and once three have been rejected the next OK press exits the
' application. Editing either text box turns the OK button yellow, and Cancel asks for
' confirmation before exiting.
Option Explicit On
Imports System.Data.SqlClient
Friend Class frmPasswordExisting
	Inherits System.Windows.Forms.Form
    Private Shared m_vb6FormDefInstance As frmPasswordExisting
    Private Shared m_InitializingDefInstance As Boolean
    Private visualControls() As String = New String() {"components", "ToolTipMain", "cmdDisclaimer", "txtUSerPassword", "txtUser", "Label1", "Label4", "Label3", "Frame2", "cmdOk", "cmdCancel", "Image1"}
    Private rs As Artinsoft.VB6.DB.ADO.ADORecordSetHelper
    ''' <summary>
    ''' Counts rejected logins for this instance only, so a newly created default instance starts
    ''' again at zero.
    ''' </summary>
    Dim vcount As Integer = 0

    Public Shared Property DefInstance() As frmPasswordExisting
        Get
            ' A new instance is built when none exists yet or the previous one was disposed, for
            ' example after Login closed it on success.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is true only while CreateInstance is running.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmPasswordExisting)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Shared Function CreateInstance() As frmPasswordExisting
        Dim theInstance As frmPasswordExisting = New frmPasswordExisting()
        ' Form_Load runs right after construction, so the username box gets focus both here and in
        ' ReLoadForm.
        theInstance.Form_Load()
        Return theInstance
    End Function

    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        Form_Load()
        If addEvents Then
            AddHandler Me.Closed, AddressOf Me.frmPasswordExisting_Closed
        End If
    End Sub

    Private Sub frmPasswordExisting_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Stores the activated form in ActivateHelper.myActiveForm and skips the assignment when
		' it is already stored there.
		If Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then Exit Sub
		Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
	End Sub
	
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Dim ans As MsgBoxResult

        ans = MsgBox("Are you sure you want to exit the program?", MsgBoxStyle.YesNo, "Confirmation")


        If ans = MsgBoxResult.Yes Then
            Application.Exit()
        End If

    End Sub
	
    Private Sub cmdDisclaimer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDisclaimer.Click
		frmAbout.Show()
    End Sub
    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Call Login()
    End Sub
	Private Sub Form_Load()
		Call txtUser.Focus()
	End Sub

    Private Sub frmPasswordExisting_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

    End Sub

    Private Sub frmPasswordExisting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtUser.Focus()
        txtUser.TabIndex = 0
        txtUSerPassword.TabIndex = 1

        Me.ActiveControl = txtUser

    End Sub


    Private Sub txtUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUser.Click

    End Sub

    Private Sub txtUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUser.TextChanged
        ' Highlights OK after any edit, and nothing in this form resets the colour.
        cmdOk.BackColor = Color.Yellow
    End Sub


    Private Sub txtUSerPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUSerPassword.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmSatellite.Show()

    End Sub

    Private Sub txtUSerPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUSerPassword.TextChanged
        cmdOk.BackColor = Color.Yellow
    End Sub

    Private Sub Login()

        Dim pswd As String
        Dim user As String

        Me.Cursor = Cursors.WaitCursor

        ' This guard runs before the empty-field checks. Example: after three rejections vcount is
        ' 3, so the fourth press exits whatever was typed.
        If vcount >= 3 Then

            MsgBox("You do not have the correct password.")
            Me.Cursor = Cursors.Arrow
            Application.Exit()
            Exit Sub

        End If

        'this is a helper function used to access the database and identify the user. 
        'We will then proceed to the School List and display

        'first check for the username
        If txtUser.Text = "" Then
            ' The username is checked before the password. An empty field only shows a prompt and
            ' leaves vcount unchanged, so it never counts toward the limit.
            Me.Cursor = Cursors.Arrow
            MsgBox("Please enter your username.")

        ElseIf txtUSerPassword.Text = "" Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Please enter your password.")

        Else 'if we have some data in both username and password
            user = txtUser.Text
            pswd = txtUSerPassword.Text

            ' Validation gets both texts exactly as typed, while only the copy stored in g_user is
            ' trimmed.
            If Validation(user, pswd) = True Then

                'set to global variables

                g_user = Trim(txtUser.Text)

                ' The next form is shown before this one closes, so the program keeps a visible
                ' window.
                frmSelectSchool.Show()

                Me.Cursor = Cursors.Arrow

                Me.Close()
            Else

                MsgBox("You have not entered a valid user login.")


                ' The count rises only after Validation rejects a login that had both fields
                ' filled in.
                vcount = vcount + 1

                Me.Cursor = Cursors.Arrow

            End If


            End If

    End Sub

End Class
