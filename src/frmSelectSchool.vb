' Lists the centres of the current province, lets the user pick one and opens other capture forms
' for it. GetSchools queries tbl_General_Information using the chosen search option and prefix,
' then fills DataGridView1. Clicking a grid row copies that centre's province and EMIS into the
' shared gProvCD and gEmisnumber, which most navigation buttons test before opening their form.
' Those buttons call setStatus before Me.Close, because FormClosing ends the whole application
' when gStatus is 0 unless the close came from Application.Exit. The shared DefInstance keeps one
' lazily created form for code that refers to the form by its class name.
Option Strict Off
Option Explicit On
Friend Class frmSelectSchool
    Private visualControls() As String = New String() {"components", "ToolTipMain", "cmdprevious", "Label4", "Frame7", "cmdDone", "cmdVerification", "cmdSecurity", "cmdPrint", "Frame8", "cmdlearners", "_cmdMenu_3", "cmdAdd", "_cmdMenu_2", "_cmdMenu_1", "_cmdMenu_0", "Frame3", "cmdDisclaimer", "Frame1", "txtCentres", "optAll", "optName", "optEMIS", "cmdSearch", "txtSearch", "Label1", "Frame4", "txtSchoolName", "Frame5", "gridSchools", "Label2", "Label3", "Frame2", "cmdMenu"}
    ''' <summary>
    ''' Four buttons, indexes 0 to 3.
    ''' </summary>
    Public cmdMenu(3) As System.Windows.Forms.Button
    Dim rs As Artinsoft.VB6.DB.ADO.ADORecordSetHelper
    Dim vcol As Integer
    Dim vSchoolCode As Double
    Dim vcentrename As String = ""
    Dim vprov As Integer
    Private isInitializingComponent As Boolean

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' If no default instance exists yet, this instance becomes it in two cases: when DefInstance
    ''' is building it, or when this form's type declares the program's entry point.
    ''' isInitializingComponent is True only while InitializeComponent runs, so the option-button
    ''' handlers can ignore CheckedChanged events raised during setup.
    ''' </summary>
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
        isInitializingComponent = True
        InitializeComponent()
        isInitializingComponent = False
        ReLoadForm(False)
    End Sub

    Public Shared Function CreateInstance() As frmSelectSchool
        Dim theInstance As New frmSelectSchool()
        theInstance.Form_Load()
        Return theInstance
    End Function

    Private Shared m_vb6FormDefInstance As frmSelectSchool
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Builds a new instance when none exists or the old one was disposed.
    ''' m_InitializingDefInstance is True during that build so the constructor registers the new
    ''' form as the default.
    ''' </summary>
    Public Shared Property DefInstance() As frmSelectSchool
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmSelectSchool)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' With addEvents True this attaches Activated and Closed a second way, on top of the Handles
    ''' clauses; the constructor passes False.
    ''' </summary>
    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        Form_Load()
        If addEvents Then
            AddHandler Activated, AddressOf frmSelectSchool_Activated
            AddHandler Closed, AddressOf frmSelectSchool_Closed
        End If
    End Sub
#End Region
    ''' <summary>
    ''' InputBox returns an empty string when the user cancels, so cancelling leaves silently before
    ''' any validation.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Dim vEMIS As String
        vEMIS = InputBox("Please enter a National EMIS number of the centre.")
        Dim length As Integer = Len(vEMIS)
        If String.IsNullOrEmpty(vEMIS) Then Exit Sub

        Dim emis As Integer
        ' Both tests are evaluated. Digits alone are taken, with no sign or spaces. Any 9-digit
        ' number fits in Integer, since the largest is 999,999,999 and Integer goes up to
        ' 2,147,483,647.
        If length <> 9 Or Integer.TryParse(vEMIS, Globalization.NumberStyles.None, Nothing, emis) = False Then
            MsgBox("The EMIS number you entered is incorrect. A National EMIS number containing 9 digits should be used.")
            Exit Sub
        Else
            ' The nine-digit text is stored in the shared gEmisnumber, the value the other buttons
            ' test, so the new centre counts as selected. For example, "12345678" (8 digits) or
            ' "1234567a8" is rejected, while "123456789" is accepted.
            gEmisnumber = vEMIS
            frmGeneralInfo2.Show()
            setStatus()
            Me.Close()
        End If
    End Sub

    Private Sub cmdDisclaimer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDisclaimer.Click
        frmAbout.Show()
    End Sub

    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        ' Application.Exit raises FormClosing with CloseReason.ApplicationExitCall, so the
        ' FormClosing handler calls resetStatus rather than exiting again.
        If MsgBox("Are you sure you want to exit the program?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub cmdlearners_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdlearners.Click
        ' gEmisnumber is 0 from Load until a grid row with an EMIS is clicked or a number is
        ' entered through cmdAdd.
        If gEmisnumber = 0 Then
            MsgBox("Please select a centre to continue.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            frmLearnerControl.Show()
            setStatus()
            Me.Close()
        End If
    End Sub

    Private Sub cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdMenu_0.Click
        If gEmisnumber = 0 Then
            MsgBox("Please select a centre to continue.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            frmGeneralInfo2.Show()
            setStatus()

            Me.Close()
        End If
    End Sub

    Private Sub cmdReturn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReturn.Click
        ' setStatus runs before Close; FormClosing ends the program whenever gStatus is still 0
        ' and the close was not an Application.Exit.
        setStatus()
        frmPasswordExisting.Show()
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
        DataGridViewPrinter.StartPrint(Me.DataGridView1, False, True, "List of AET Centres", "")
    End Sub

    Private Sub cmdSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSearch.Click
        ' The search uses whatever txtSearch holds now and then clears it. An earlier selection
        ' stays in gEmisnumber, so the navigation buttons still accept it after a new search.
        GetSchools()
        txtSchoolName.Text = ""
        txtSearch.Text = ""
    End Sub

    Private Sub cmdSecurity_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSecurity.Click
        frmMaintainUsers.Show()
    End Sub

    Private Sub cmdVerification_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerification.Click
        frmDataCaptured.Show()
    End Sub

    Private Sub frmSelectSchool_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Records this form as the helper's active form, assigning only when it changes.
        If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then
            Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
        End If
    End Sub

    Private Sub Form_Load()
    End Sub

    Private Sub frmSelectSchool_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Runs each time this form closes, including when a navigation button closes it.
        Artinsoft.VB6.Utils.MemoryHelper.ReleaseMemory()
    End Sub

    Private Sub gridSchools_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_ClickEvent)
    End Sub

    Private Sub optAll_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAll.CheckedChanged
        ' Changing the option does nothing by itself; the chosen option is read on the next
        ' GetSchools call.
        If eventSender.Checked Then
            If Me.isInitializingComponent Then Exit Sub
        End If
    End Sub

    Private Sub optEMIS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEMIS.CheckedChanged
        If eventSender.Checked Then
            If Me.isInitializingComponent Then Exit Sub
        End If
    End Sub

    Private Sub optName_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optName.CheckedChanged
        If eventSender.Checked Then
            If Me.isInitializingComponent Then Exit Sub
        End If
    End Sub

    Private Sub frmSelectSchool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared so a centre chosen on an earlier visit is not carried over; the title therefore
        ' shows EMIS = 0 until a row is clicked.
        gEmisnumber = 0
        Me.Text = gApplicationName & " (Select centre CaptureID = " & gcaptureID & ") EMIS = " & CStr(CInt(gEmisnumber))
        GetSchools()
        ' The first row is deselected so no centre appears chosen while gEmisnumber is 0.
        If Me.DataGridView1.Rows.Count > 0 Then
            Me.DataGridView1.Rows(0).Selected = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView1 from scratch. Cell 0 holds a 1-based row number, cell 1 the province
    ''' code, cell 2 the EMIS and cell 3 the centre name. The click handlers read cells 1 to 3 back.
    ''' </summary>
    Private Sub GetSchools()
        Try
            Dim row As Integer
            Dim counter As Integer = 0
            Dim j As Integer
            Me.DataGridView1.Rows.Clear()
            row = 2
            j = 0
            Dim table As New DataTable
            ' Single quotes are doubled so that a name such as "St John's" becomes "St John''s"
            ' inside the SQL literal. The query matches it as a prefix through the trailing % in
            ' LIKE.
            Dim search As String = Me.txtSearch.Text.Replace("'", "''")
            If optEMIS.Checked = True Then
                ' Every branch also filters on gProvCD, so the list holds only the current
                ' province. If no option is checked, the table stays empty and the grid and count
                ' show nothing.
                table = ExecuteSQL("Select ProvinceCD,NatEMIS,Centres_name from tbl_General_Information where NatEMIS like '" + search + "%' and provincecd = " + gProvCD + " order by Centres_name ")
            ElseIf optName.Checked = True Then
                table = ExecuteSQL("Select ProvinceCD,NatEMIS,Centres_name from tbl_General_Information where Centres_Name like  '" + search + "%' and provincecd = " + gProvCD + " order by Centres_name ")
            ElseIf optAll.Checked = True Then
                table = ExecuteSQL("Select ProvinceCD,NatEMIS,Centres_name from tbl_General_Information where ProvinceCD = " + gProvCD + " order by Centres_name ")
            End If
            txtCentres.Text = table.Rows.Count

            ' counter ends equal to table.Rows.Count. The loop below adds that many blank rows,
            ' which are then filled by index j.
            For Each r As DataRow In table.Rows
                counter += 1
            Next r

            For i As Integer = 1 To counter
                Me.DataGridView1.Rows.Add()
            Next i

            For Each r As DataRow In table.Rows
                ' A NatEMIS of 0 leaves the EMIS cell empty. Clicking such a row gives
                ' CDbl(Nothing), which is 0, so the navigation buttons treat that row as no centre
                ' chosen.
                If r("NatEMIS") <> 0 Then
                    Me.DataGridView1.Rows(j).Cells(2).Value = r("NatEMIS").ToString
                End If
                Me.DataGridView1.Rows(j).Cells(3).Value = r("Centres_name").ToString
                Me.DataGridView1.Rows(j).Cells(1).Value = r("ProvinceCD").ToString
                ' row starts at 2, so the first data row is numbered 1, the second 2, and so on.
                Me.DataGridView1.Rows(j).Cells(0).Value = row - 1
                j = j + 1
                row = row + 1
            Next r

        Catch ex As Exception
            ' The grid was cleared at the start, so after an error it holds only the rows written
            ' before the failure.
            MsgBox("The list of centres could not be loaded. " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub gridSchools_Advance(ByVal sender As System.Object, ByVal e As AxFPSpread._DSpreadEvents_AdvanceEvent)

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Besides the globals, this also copies the name into frmSatellite's centre box, which the
        ' grid's Click handler does not do.
        Me.txtSchoolName.Text = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(3).Value
        frmSatellite.txtCentreName.Text = Me.txtSchoolName.Text
        gProvCD = CInt(DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value)
        gEmisnumber = CDbl(DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value)
        ' CInt suffices for the title because a nine-digit EMIS is at most 999,999,999. For
        ' example, clicking a row holding 123456789 shows "EMIS = 123456789".
        Me.Text = gApplicationName & " (Select centre CaptureID = " & gcaptureID & ") EMIS = " & CStr(CInt(gEmisnumber))
    End Sub

    Private Sub cmdStaff_Table_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStaff_Table.Click
        If gEmisnumber = 0 Then
            MsgBox("Please select a centre to continue.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            frmGeneralInfo.Show()
            setStatus()
            Me.Close()
        End If
    End Sub

    Private Sub cmdLearner_Age_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLearner_Age.Click
        If gEmisnumber = 0 Then
            MsgBox("Please select a centre to continue.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            frmLearnerInfo1.Show()
            setStatus()
            Me.Close()
        End If
    End Sub

    Private Sub cmd_Learner_Age_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Learner_Age.Click
        If gEmisnumber = 0 Then
            MsgBox("Please select a centre to continue.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            frmLearnerInfo12.Show()
            setStatus()
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DataGridView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.Click
        ' CurrentRow is Nothing when the grid has no current row, for example an empty list, so
        ' the handler leaves before indexing.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Me.txtSchoolName.Text = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(3).Value
        gProvCD = CInt(DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value)
        gEmisnumber = CDbl(DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value)
        Me.Text = gApplicationName & " (Select centre CaptureID = " & gcaptureID & ") EMIS = " & CStr(CInt(gEmisnumber))
    End Sub

    Private Sub frmSelectSchool_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub

    Private Sub frmSelectSchool_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' VB's And evaluates both sides. For example, closing with the title-bar button while
        ' gStatus is 0 (reason UserClosing) ends the program; a close after Application.Exit, or
        ' with gStatus not 0, calls resetStatus instead.
        If gStatus = 0 And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
        Else
            resetStatus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other navigation buttons, this one neither calls setStatus nor closes this form,
    ''' so frmSatellite opens alongside it.
    ''' </summary>
    Private Sub cmdSatellites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSatellites.Click
        If gEmisnumber = 0 Then
            MsgBox("Please select a centre to continue.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            frmSatellite.txtCentreName.Text = Me.txtSchoolName.Text
            frmSatellite.Show()
        End If
    End Sub
End Class
