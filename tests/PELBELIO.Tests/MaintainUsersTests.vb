' Maintain users (frmMaintainUsers), opened by Security on the centre list, and the login it feeds.
Public Class MaintainUsersTests

    ''' <summary>
    ''' Reaches the users page through Security on the centre list, with a fresh database that the
    ''' first test shows holds only admin, with capture ID 1.
    ''' </summary>
    Private Shared Function OpenUsers() As frmMaintainUsers
        NewDatabase()
        Dim list As frmSelectSchool = Global.PELBELIO.My.MyProject.Forms.frmSelectSchool
        list.Show()
        list.cmdSecurity.PerformClick()
        Return Showing(Of frmMaintainUsers)()
    End Function

    ''' <summary>
    ''' Adds the user through the form's controls, so the form's own checks apply.
    ''' </summary>
    Private Shared Sub Add(ByVal users As frmMaintainUsers, ByVal name As String, ByVal password As String, ByVal captureID As String)
        users.txtUserName.Text = name
        users.txtPassword.Text = password
        users.txtCaptureID.Text = captureID
        users.cmdAdd.PerformClick()
    End Sub

    ' Logs in on a new login screen; gives whether the centre list opened.
    Private Shared Function LogsIn(ByVal name As String, ByVal password As String) As Boolean
        ' Disposes the current centre list so that the check at the end finds only a list opened
        ' by this login.
        Global.PELBELIO.My.MyProject.Forms.frmSelectSchool.Dispose()
        Dim loginForm As frmPasswordExisting = Global.PELBELIO.My.MyProject.Forms.frmPasswordExisting
        loginForm.Show()
        loginForm.txtUser.Text = name
        loginForm.txtUSerPassword.Text = password
        ' Any message the login shows is collected here. Success is judged only by whether the
        ' list opens.
        Using boxes As New Dialogs()
            loginForm.cmdOk.PerformClick()
        End Using
        Return Showing(Of frmSelectSchool)() IsNot Nothing
    End Function

    <Fact>
    Public Sub AnAddedUserLogsInWithItsCaptureId()
        Ui.Run(Sub()
                   Dim users As frmMaintainUsers = OpenUsers()
                   Add(users, "thandi", "Winter2026", "4")
                   ' Column 1 of the list holds the names and column 2 the capture IDs, and the
                   ' new user follows admin.
                   Assert.Equal({"admin", "thandi"}, Column(users.userList, 1))
                   Assert.Equal({"1", "4"}, Column(users.userList, 2))
                   ' The password is not stored as typed.
                   Assert.NotEqual("Winter2026", Query("SELECT userpassword FROM globalsec WHERE username = 'thandi'").Rows(0)(0))
                   Assert.True(LogsIn("thandi", "Winter2026"))
                   ' A successful login sets the capture ID and user-name globals from the stored
                   ' user.
                   Assert.Equal(4, gcaptureID)
                   Assert.Equal("thandi", g_user)
               End Sub)
    End Sub

    <Fact>
    Public Sub ADeletedUserCanNoLongerLogIn()
        Ui.Run(Sub()
                   Dim users As frmMaintainUsers = OpenUsers()
                   Add(users, "thandi", "Winter2026", "4")
                   ' Selecting row 1 picks the added user, and the delete prompt names that user.
                   users.userList.CurrentCell = users.userList.Rows(1).Cells(1)
                   Using boxes As New Dialogs(DialogResult.Yes)
                       users.cmdDelete.PerformClick()
                       Assert.Equal({"Are you sure you want to delete thandi?"}, boxes.Shown)
                   End Using
                   Assert.Equal({"admin"}, Column(users.userList, 1))
                   ' Once the user is deleted, the same name and password no longer open the list.
                   Assert.False(LogsIn("thandi", "Winter2026"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnExistingNameOrAnEmptyFieldIsRefused()
        Ui.Run(Sub()
                   Dim users As frmMaintainUsers = OpenUsers()
                   Using boxes As New Dialogs()
                       ' A name that already exists gets its own message. An empty password and a
                       ' non-numeric capture ID get the same message as any empty field.
                       Add(users, "admin", "Other1", "2")
                       Add(users, "sipho", "", "2")
                       Add(users, "sipho", "Other1", "x")
                       Assert.Equal({"The user admin already exists. Please enter another user name.",
                                     "Please enter the user name, the password and the capture ID.",
                                     "Please enter the user name, the password and the capture ID."}, boxes.Shown)
                   End Using
                   ' None of the three users was stored, so only admin remains.
                   Assert.Equal(1, Query("SELECT * FROM globalsec").Rows.Count)
               End Sub)
    End Sub
End Class
