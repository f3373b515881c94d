' Choosing the database and logging in, from the program's first screen.
Public Class StartTests

    ''' <summary>
    ''' Fills the selection screen directly and takes the first year item, which the test below
    ''' expects to be the current year.
    ''' </summary>
    Private Shared Sub ChooseDatabase(ByVal screen As frmSelectDatabase, ByVal province As String, ByVal path As String)
        screen.cboProvCD.Text = province
        screen.cboYear.SelectedIndex = 0
        ' As Browse does: the box and the path the data layer uses are set together.
        screen.txtPath.Text = path
        DataAccess.dbPath = path
    End Sub

    <Fact>
    Public Sub ContinueHandsAGoodChoiceToTheLogin()
        Ui.Run(Sub()
                   Dim database As String = NewDatabase()
                   Dim screen As frmSelectDatabase = Global.PELBELIO.My.MyProject.Forms.frmSelectDatabase
                   screen.Show()
                   ChooseDatabase(screen, "Gauteng", database)
                   screen.cmdStart.PerformClick()
                   ' Continue hides the selection screen rather than disposing it, and opens the
                   ' login form.
                   Assert.NotNull(Showing(Of frmPasswordExisting)())
                   Assert.False(screen.Visible)
                   ' The chosen province is kept as its code, 7 for Gauteng, and the first year as
                   ' the current year.
                   Assert.Equal("7", gProvCD)
                   Assert.Equal(Today.Year, gYear)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContinueRefusesAMissingChoiceOrAFileThatIsNotTheDatabase()
        Ui.Run(Sub()
                   Dim database As String = NewDatabase()
                   ' An existing, empty file whose extension is not .mdb.
                   Dim notDatabase As String = IO.Path.ChangeExtension(database, ".txt")
                   IO.File.WriteAllText(notDatabase, "")
                   Dim screen As frmSelectDatabase = Global.PELBELIO.My.MyProject.Forms.frmSelectDatabase
                   screen.Show()
                   ' These boxes tick every 20 ms, so they answer before the patient Dialogs that
                   ' Ui.Run holds, which would fail the test on any box it reached.
                   Using boxes As New Dialogs()
                       ' The checks run in order, province then year then file, and each click
                       ' shows only the first that fails; here no province is chosen.
                       screen.cmdStart.PerformClick()
                       screen.cboProvCD.Text = "Limpopo"
                       screen.cmdStart.PerformClick()
                       screen.cboYear.SelectedIndex = 0
                       ' An empty path asks for a file. The two-letter name, the missing .mdb and
                       ' the .txt file each get the same invalid-file message, three in all.
                       For Each path As String In {"", "ab", database & ".missing.mdb", notDatabase}
                           screen.txtPath.Text = path
                           screen.cmdStart.PerformClick()
                       Next
                       Assert.Equal({"Please select a province.", "Please select a year.", "Please select a database file."}.Concat(
                                     Enumerable.Repeat("You have selected an Invalid file. " & vbCrLf & "Please select the correct database file.", 3)), boxes.Shown)
                   End Using
                   ' None of the six refusals opened the login form.
                   Assert.Null(Showing(Of frmPasswordExisting)())
                   ' The database's extension may be written in capitals.
                   screen.txtPath.Text = IO.Path.ChangeExtension(database, ".MDB")
                   ' Copying gives the capitalised name a real file, so Continue accepting it
                   ' shows that the extension check ignores case.
                   IO.File.Copy(database, screen.txtPath.Text)
                   screen.cmdStart.PerformClick()
                   Assert.NotNull(Showing(Of frmPasswordExisting)())
               End Sub)
    End Sub

    ''' <summary>
    ''' Types the name and password and clicks OK; the form's own checks decide what follows.
    ''' </summary>
    Private Shared Sub LogIn(ByVal login As frmPasswordExisting, ByVal user As String, ByVal password As String)
        login.txtUser.Text = user
        login.txtUSerPassword.Text = password
        login.cmdOk.PerformClick()
    End Sub

    <Fact>
    Public Sub TheRightPasswordReachesTheCentreList()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim loginForm As frmPasswordExisting = Global.PELBELIO.My.MyProject.Forms.frmPasswordExisting
                   loginForm.Show()
                   ' admin and admin123 are the first user that NewDatabase's schema creates.
                   LogIn(loginForm, "admin", "admin123")
                   Assert.NotNull(Showing(Of frmSelectSchool)())
                   ' The selection screen is only hidden, but the login form is disposed once the
                   ' login succeeds.
                   Assert.True(loginForm.IsDisposed)
                   Assert.Equal("admin", g_user)
                   ' Ui.Run starts with user code 8, so the 1 here is set by the login.
                   Assert.Equal(1, g_usercode)
                   Assert.Equal(1, gcaptureID)
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefusedAndCounted()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim loginForm As frmPasswordExisting = Global.PELBELIO.My.MyProject.Forms.frmPasswordExisting
                   loginForm.Show()
                   Using boxes As New Dialogs()
                       ' Each wrong password is refused with the same message and counted.
                       For attempt As Integer = 1 To 3
                           LogIn(loginForm, "admin", "wrong" & attempt)
                       Next
                       ' The fourth try is refused whatever it holds, and the program ends.
                       LogIn(loginForm, "admin", "admin123")
                       ' After three failures even the right password gets a different refusal.
                       Assert.Equal(Enumerable.Repeat("You have not entered a valid user login.", 3).Concat({"You do not have the correct password."}), boxes.Shown)
                   End Using
                   Assert.Null(Showing(Of frmSelectSchool)())
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyNameOrPasswordIsRefusedWithoutCounting()
        Ui.Run(Sub()
                   NewDatabase()
                   Dim loginForm As frmPasswordExisting = Global.PELBELIO.My.MyProject.Forms.frmPasswordExisting
                   loginForm.Show()
                   Using boxes As New Dialogs()
                       ' Two rounds of an empty name and an empty password make four refusals,
                       ' more than the three failures that end the login, yet the right password
                       ' still succeeds, so empty fields are not counted.
                       For attempt As Integer = 1 To 2
                           LogIn(loginForm, "", "admin123")
                           LogIn(loginForm, "admin", "")
                       Next
                       Assert.Equal({"Please enter your username.", "Please enter your password.", "Please enter your username.", "Please enter your password."}, boxes.Shown)
                   End Using
                   LogIn(loginForm, "admin", "admin123")
                   Assert.NotNull(Showing(Of frmSelectSchool)())
               End Sub)
    End Sub
End Class
