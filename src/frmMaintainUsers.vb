'// Keeps the users who may log in (globalsec): lists them, adds one and deletes one.
Friend Class frmMaintainUsers
    Inherits System.Windows.Forms.Form

    Private Sub frmMaintainUsers_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then
            Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
        End If
    End Sub

    Private Sub frmMaintainUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetUsers()
    End Sub

    ''' <summary>
    ''' Reloads the grid from globalsec sorted by name, with code, name and capture ID in that
    ''' order. It is called on load and after each add or delete, and cmdDelete_Click relies on
    ''' cells 0 and 1 being code and name.
    ''' </summary>
    Private Sub GetUsers()
        userList.Rows.Clear()
        For Each row As DataRow In ExecuteSQL("SELECT usercode, username, captureID FROM globalsec ORDER BY username").Rows
            userList.Rows.Add(row("usercode").ToString, row("username").ToString, row("captureID").ToString)
        Next
    End Sub

    Private Sub txtCaptureID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCaptureID.TextChanged
        TextIsInteger(txtCaptureID)
    End Sub

    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Dim password As String
        Dim userCode As Integer

        ' The name is checked after trimming, but the password is checked as typed.
        If Trim(txtUserName.Text) = "" Or txtPassword.Text = "" Or txtCaptureID.Text = "" Then
            MsgBox("Please enter the user name, the password and the capture ID.")
            Exit Sub
        End If
        If verifyUser(Trim(txtUserName.Text)) Then
            MsgBox("The user " & Trim(txtUserName.Text) & " already exists. Please enter another user name.")
            Exit Sub
        End If

        ' The password is stored encoded under the new user's code, as Validation decodes it.
        userCode = Val(ExecuteSQL("SELECT MAX(usercode) FROM globalsec").Rows(0)(0).ToString) + 1
        password = txtPassword.Text
        Encode_Decode_Password(password, userCode)
        ' The new code is one above the highest stored. On an empty table MAX yields NULL, whose
        ' text Val reads as 0, so the first user gets 1. The values fill the ? placeholders in
        ' order.
        ExecuteCommand("INSERT INTO globalsec (usercode, username, userpassword, captureID) VALUES (?, ?, ?, ?)", userCode, Trim(txtUserName.Text), password, CInt(txtCaptureID.Text))

        txtUserName.Text = ""
        txtPassword.Text = ""
        txtCaptureID.Text = ""
        ' The inputs are cleared and the grid reloaded so the new user appears in name order.
        GetUsers()
    End Sub

    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        ' CurrentRow is Nothing when the grid has no rows, and the cell reads below would then
        ' fail.
        If userList.CurrentRow Is Nothing Then
            MsgBox("Please select the user you wish to delete.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Are you sure you want to delete " & userList.CurrentRow.Cells(1).Value & "?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
            ' The row is deleted by its code, so two users with the same name cannot be mixed up.
            ExecuteCommand("DELETE FROM globalsec WHERE usercode = ?", CInt(userList.CurrentRow.Cells(0).Value))
            GetUsers()
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
