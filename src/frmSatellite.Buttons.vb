' Declares the satellite form's command buttons and a few event handlers, chiefly one that turns
' the save button yellow whenever the educational district text is edited.
Partial Public Class frmSatellite
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdNew_Satellite As System.Windows.Forms.Button
    Public WithEvents cmdDeleteSatellite As System.Windows.Forms.Button
    Public WithEvents cmdUpdateSatellite As System.Windows.Forms.Button
    Public WithEvents cmdMenu As System.Windows.Forms.Button
    Public WithEvents cmdReturn As System.Windows.Forms.Button

    Private Sub txtEducationalDistrict_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEducationalDistrict.TextChanged
        ' Yellow marks that the district field has been edited; this handler only sets the colour
        ' and saves nothing.
        Me.cmdSave.BackColor = color.yellow
    End Sub


    Private Sub Label35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label36.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes the form directly, without saving any pending edits.
        Me.Close()
    End Sub


End Class
