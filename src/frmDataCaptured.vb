' Lists every centre in the current province in the centreList grid with per-year enrolment, age
' and staff totals. It also shows three summary counts, and lets the user filter, print, export to
' Excel, change a centre's EMIS number or delete a centre. On load, getGeneral runs the queries
' and fills the grid, and the delete handler calls it again to refresh. The three option buttons
' share the grid: each shows or hides its own columns and resets which rows are visible. The
' export handler depends on that state, because it skips hidden rows and drops sheet columns
' according to the checked option. The select-school form stays disabled from this form's Load
' until FormClosing.
Imports System.Data
Imports System.Data.OleDb
Partial Friend Class frmDataCaptured
	Inherits System.Windows.Forms.Form
	#Region "Upgrade Support "
	''' <summary>
	''' Shared default instance used by the DefInstance property; replaced whenever it is missing or
	''' disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmDataCaptured
	''' <summary>
	''' Set only while CreateInstance runs inside DefInstance, so the constructor knows to register
	''' the new form as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As frmDataCaptured
        Get
            ' Lazily builds a new default form on first use or after the previous one was
            ' disposed. The flag brackets CreateInstance so New assigns the shared field itself.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmDataCaptured)
            m_vb6FormDefInstance = Value
        End Set
    End Property
	#End Region 
	
	#Region "Upgrade Support "
	''' <summary>
	''' Builds the form and runs Form_Load once more after the constructor's own call through
	''' ReLoadForm.
	''' </summary>
	Public Shared Function CreateInstance() As frmDataCaptured
		Dim theInstance As New frmDataCaptured()
		theInstance.Form_Load()
		Return theInstance
	End Function
	#End Region 

    Private visualControls() As String = New String() {"components", "ToolTipMain", "cmdExport", "cmdChangeEMIS", "cmdPrint", "cmdDelete", "cmdMenu", "Administration", "gridschools", "Label4", "Frame2", "optStaff", "optLearner", "optGen", "txtStaff", "txtLearner", "txtGeneral", "Label3", "Label2", "Label1", "Frame1"}
    Dim rs As Artinsoft.VB6.DB.ADO.ADORecordSetHelper
    Dim reportString As String = ""
    ''' <summary>
    ''' Selection gate for deletion: zero means no grid cell has been clicked yet. The content-click
    ''' handler sets it from the first grid column, and the delete handler overwrites it with the
    ''' EMIS column before building its queries.
    ''' </summary>
    Dim cEMIS As Integer = 0
    Private isInitializingComponent As Boolean

	Public Sub New()
		MyBase.New()
		' A form becomes the default instance only when none exists yet, and either DefInstance is
		' creating it or its type is the one holding the program entry point. Any reflection
		' failure just leaves it unregistered.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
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
		' Passes False because the Activated and Closed handlers are already wired through Handles
		' clauses, and adding them again would run each twice.
		ReLoadForm(False)
	End Sub

	''' <summary>
	''' Runs Form_Load, and attaches the Activated and Closed handlers only when asked.
	''' </summary>
	Public Sub ReLoadForm(ByVal addEvents As Boolean)
		Form_Load()
		If addEvents Then
			AddHandler Activated, AddressOf frmDataCaptured_Activated
			AddHandler Closed, AddressOf frmDataCaptured_Closed
		End If
	End Sub

    Private Sub cmdChangeEMIS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChangeEMIS.Click
        If centreList.CurrentRow Is Nothing Then
            MsgBox("Please select a centre to change.")
            Exit Sub
        End If
        ' Column 1 holds the NatEMIS value. It is handed to the EMIS-number form through the
        ' shared gCentreEMISNo variable.
        gCentreEMISNo = centreList.Rows(centreList.CurrentRow.Index).Cells(1).Value
        frmEmisNumber.Show()
    End Sub
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Refuses to delete until a cell has been clicked, so CurrentRow is set for the two
        ' confirmation prompts below.
        If cEMIS = 0 Then
            MsgBox("Please select a centre to delete.")
            Cursor = System.Windows.Forms.Cursors.Arrow
            Exit Sub
        End If

        If MsgBox("Are you sure you want to delete " & centreList.Rows(centreList.CurrentRow.Index).Cells(1).Value & "?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
            If MsgBox("Please CONFIRM that " & centreList.Rows(centreList.CurrentRow.Index).Cells(1).Value & " is the centre you want to delete. " & "This action will delete all the data for the centre and CANNOT be reversed. Are you sure you want to continue?.", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                ' The value assigned here is the centre's NatEMIS from column 1, converted to
                ' Integer by assignment, and it is concatenated straight into each DELETE
                ' statement.
                cEMIS = centreList.Rows(centreList.CurrentRow.Index).Cells(1).Value.ToString
                'delete instructions here
                ExecuteNonResultQuery("DELETE * FROM tbl_General_Information WHERE NatEmis = " & cEMIS)
                ' The general-information delete above has no year filter and removes the centre
                ' entirely. These four only remove the current gYear's rows from the detail
                ' tables.
                ExecuteNonResultQuery("DELETE * FROM tbl_LearnerAges WHERE NatEmis = " & cEMIS & " and datayear = " & gYear)
                ExecuteNonResultQuery("DELETE * FROM tbl_Learnerenrolment WHERE NatEmis = " & cEMIS & " and datayear = " & gYear)
                ExecuteNonResultQuery("DELETE * FROM tbl_Staffcount WHERE NatEmis = " & cEMIS & " and datayear = " & gYear)
                ExecuteNonResultQuery("DELETE * FROM tbl_learnerlevels WHERE NatEmis = " & cEMIS & " and datayear = " & gYear)
                ' Logs the deletion against the current user and the deleted EMIS number before
                ' the grid is rebuilt.
                SaveLogData(g_user, g_usercode, "Delete records", cEMIS, Now())
                MsgBox("The Centre has been successfully deleted.", MsgBoxStyle.Information)
                ' Clears the grid and re-queries so the deleted centre and the summary counts
                ' disappear.
                centreList.Rows.Clear()
                getGeneral()
                Cursor = System.Windows.Forms.Cursors.Arrow
            Else
                Cursor = System.Windows.Forms.Cursors.Arrow
                Exit Sub
            End If
        Else
            Cursor = System.Windows.Forms.Cursors.Arrow
            Exit Sub
        End If
       

        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Copies the grid into a new Excel workbook. It removes the columns that don't belong to the
    ''' checked option and the rows hidden in the grid, then saves the file as Centres.xls in a
    ''' folder the user picks.
    ''' </summary>
    Private Sub cmdExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExport.Click
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim range As Microsoft.Office.Interop.Excel.Range
        Exporting.Show()
        Exporting.Text = "Preparing Data..."
        Dim xls As New Microsoft.Office.Interop.Excel.Application
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim r As MsgBoxResult
        Dim workBook As Microsoft.Office.Interop.Excel.Workbook
        workBook = xls.Workbooks.Add()
        sheet = workBook.ActiveSheet
        Dim cellRowIndex As Integer = 1
        Dim cellColumnIndex As Integer = 1
        ' Sheet row 1 receives the header text. Excel is 1-based, so sheet column c takes grid
        ' column c-1.
        For cellColumnIndex = 1 To centreList.Columns.Count
            sheet.Cells(1, cellColumnIndex) = centreList.Columns(cellColumnIndex - 1).HeaderText
        Next
        Exporting.Text = "Exporting Data..."
        For cellRowIndex = 0 To centreList.Rows.Count - 1
            ' Grid row i goes to sheet row i+2. Hidden rows are skipped, which leaves a blank
            ' sheet row in their place; the loop further down deletes those rows.
            If centreList.Rows(cellRowIndex).Visible.ToString <> "False" Then
                For cellColumnIndex = 0 To centreList.Columns.Count - 1
                    sheet.Cells(cellRowIndex + 2, cellColumnIndex + 1) = centreList.Rows(cellRowIndex).Cells(cellColumnIndex).Value.ToString
                    sheet.Cells(cellRowIndex + 2, 2).Font.Color = Color.Blue
                Next
            End If

            ' Progress is the row index over the last index. For example, with 5 rows, index 2
            ' gives 2/4*100 = 50. A single row jumps straight to 100 to avoid dividing by zero.
            If centreList.RowCount > 1 Then
                Exporting.ProgressBar1.Value = ((cellRowIndex / (centreList.RowCount - 1)) * 100)
            Else
                Exporting.ProgressBar1.Value = 100
            End If
            Exporting.Label1.Text = Exporting.ProgressBar1.Value.ToString & "%"

        Next
        ' Styles the header row as bold white 12-point text on black, then auto-fits all columns.
        With sheet
            .Range(.Cells(1, 1), .Cells(1, centreList.ColumnCount)).Font.Color = Color.White
            .Range(.Cells(1, 1), .Cells(1, centreList.ColumnCount)).Font.Bold = 1
            .Range(.Cells(1, 1), .Cells(1, centreList.ColumnCount)).Font.Size = 12
            .Range(.Cells(1, 1), .Cells(1, centreList.ColumnCount)).Interior.Color = Color.Black
            .Columns.AutoFit()
            .Columns.HorizontalAlignment = 2
        End With
        Exporting.Text = "Preparing Excel File..."
        ' Sheet columns follow the grid order: 1 number, 2 EMIS, 3 name, 4 level, 5 enrolment, 6
        ' ages, 7 staff. Columns are deleted from the highest index down so the lower indices
        ' still point at the same data; here 7, 6 and 5 go, leaving number to level.
        If optGen.Checked = True Then 'general
            range = sheet.Columns(7, Type.Missing)
            range.EntireColumn.Delete()
            range = sheet.Columns(6, Type.Missing)
            range.EntireColumn.Delete()
            range = sheet.Columns(5, Type.Missing)
            range.EntireColumn.Delete()
        End If

        ' Drops staff (7) and level (4), keeping the enrolment and age totals.
        If optLearner.Checked = True Then 'Learner
            range = sheet.Columns(7, Type.Missing)
            range.EntireColumn.Delete()
            range = sheet.Columns(4, Type.Missing)
            range.EntireColumn.Delete()
        End If

        ' Drops ages, enrolment and level (6, 5, 4), keeping number, EMIS, name and the staff
        ' total.
        If optStaff.Checked = True Then 'Staff
            range = sheet.Columns(6, Type.Missing)
            range.EntireColumn.Delete()
            range = sheet.Columns(5, Type.Missing)
            range.EntireColumn.Delete()
            range = sheet.Columns(4, Type.Missing)
            range.EntireColumn.Delete()
        End If


        ' Walks the grid from its last row upward and deletes the matching blank sheet row for
        ' each hidden grid row. For example, with 10 rows, i = 1 checks grid row 9 and sheet row
        ' 11. Going bottom-up keeps the rows above at their positions.
        For cellRowIndex = 1 To centreList.RowCount
            If centreList.Rows(centreList.RowCount - cellRowIndex).Visible.ToString = "False" Then
                range = sheet.Rows((centreList.RowCount - cellRowIndex + 2), Type.Missing)
                range.EntireRow.Delete()
            End If
        Next

        Dim savePath As String = ""

        Try
            Exporting.Text = "Saving Excel File..."

            ' Cancelling the folder dialog deletes the sheet and leaves without saving.
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                savePath = FolderBrowserDialog1.SelectedPath
            Else
                Exporting.Close()
                sheet.Delete()
                Cursor = System.Windows.Forms.Cursors.Arrow
                Exit Sub
            End If

            ' Any failure while saving or closing is reported in a message box and ends the export
            ' with the cursor restored.
            workBook.SaveAs(savePath & "\Centres.xls")
            workBook.Close()

        Catch ex As Exception
            Exporting.Close()
            Cursor = System.Windows.Forms.Cursors.Arrow
            MsgBox("The file could not be saved. " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        Exporting.Close()

        r = MsgBox("Process completed, Would you like to open file?", MsgBoxStyle.YesNo)
        If r = MsgBoxResult.Yes Then

            Process.Start(savePath & "\Centres.xls")
        Else
            Cursor = System.Windows.Forms.Cursors.Arrow
            Exit Sub
        End If

        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Releases a COM reference and forces a garbage collection, even when the release throws.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMenu.Click
        frmSelectSchool.Show()
        Me.Close()
    End Sub
    Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
        DataGridViewPrinter.StartPrint(centreList, False, True, "List of Centres", "")

    End Sub
    
    ''' <summary>
    ''' Records this form as the active form in the shared activation helper each time it is
    ''' activated.
    ''' </summary>
    Private Sub frmDataCaptured_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If Artinsoft.VB6.Gui.ActivateHelper.myActiveForm IsNot eventSender Then
            Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
        End If

    End Sub
    
    
    Private Sub Form_Load()
    End Sub
    Private Sub gridschools_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_ClickEvent)
        
    End Sub
    ''' <summary>
    ''' Shows the Level column only under the general option and makes every row visible again,
    ''' undoing the staff option's row filter.
    ''' </summary>
    Private Sub optGen_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optGen.CheckedChanged
        If optGen.Checked = True Then
            centreList.Columns.Item("Level").Visible = True
        Else
            centreList.Columns.Item("Level").Visible = False
        End If

        For intRow As Integer = 0 To centreList.Rows.Count - 1
            centreList.Rows(intRow).Visible = True
        Next
    End Sub
    ''' <summary>
    ''' Shows the enrolment and age columns only under the learner option and makes every row
    ''' visible again.
    ''' </summary>
    Private Sub optLearner_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLearner.CheckedChanged
        If optLearner.Checked = True Then
            centreList.Columns.Item("EnrolmentTotal").Visible = True
            centreList.Columns.Item("AgeTotal").Visible = True

        Else
            centreList.Columns.Item("EnrolmentTotal").Visible = False
            centreList.Columns.Item("AgeTotal").Visible = False
        End If

        For intRow As Integer = 0 To centreList.Rows.Count - 1
            centreList.Rows(intRow).Visible = True
        Next
    End Sub
    Private Sub optStaff_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optStaff.CheckedChanged
        If optStaff.Checked = True Then
            centreList.Columns.Item("TotalStaff").Visible = True
        Else
            centreList.Columns.Item("TotalStaff").Visible = False
        End If

        ' Hides each row whose staff total in column 6 is empty. That happens when the staff
        ' subquery summed no rows for the year, because a null value converts to an empty string.
        For intRow As Integer = 0 To centreList.Rows.Count - 1
            Dim totalStaff As String
            totalStaff = centreList.Rows(intRow).Cells(6).Value.ToString()

            If totalStaff = "" Then
                centreList.Rows(intRow).Visible = False
            Else
                centreList.Rows(intRow).Visible = True

            End If

        Next
    End Sub
    
    Private Sub frmDataCaptured_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Call Artinsoft.VB6.Utils.MemoryHelper.ReleaseMemory()

    End Sub
    
    ''' <summary>
    ''' Disables the select-school form while this one is open. FormClosing turns it back on.
    ''' </summary>
    Private Sub frmDataCaptured_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        frmSelectSchool.Enabled = False
        centreList.Rows.Clear()
        getGeneral()
        ' White selection colours hide the highlight until the first cell-content click switches
        ' the background to blue.
        centreList.DefaultCellStyle.SelectionForeColor = Color.Black
        centreList.DefaultCellStyle.SelectionBackColor = Color.White
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the province-wide queries. The three text boxes show row counts of
    ''' the first three queries, not sums.
    ''' </summary>
    Private Sub getGeneral()
        centreList.Rows.Clear()
        Dim general As DataTable

        ' Counts distinct centres in the province across all years.
        general = ExecuteSQL("SELECT DISTINCT NatEMIS FROM tbl_General_Information WHERE provincecd = " & gProvCD)
        txtGeneral.Text = general.Rows.Count.ToString

        Dim learner As DataTable
        ' Counts distinct centres with learner-age data for this year, province and capture.
        learner = ExecuteSQL("SELECT DISTINCT NAtEMIS FROM tbl_LearnerAges WHERE datayear = " & gYear & " and provincecd = " & gProvCD & " and capturecd = " & gcaptureID)
        txtLearner.Text = learner.Rows.Count.ToString

        Dim staff As DataTable

        ' Returns one row per NatEMIS, centre name and captureCD combination with staff rows this
        ' year, so txtStaff shows that row count rather than the summed quantity.
        staff = ExecuteSQL("SELECT Sum(tbl_Staffcount.quantity)  FROM tbl_Staffcount LEFT JOIN tbl_General_Information ON tbl_Staffcount.NatEMIS = tbl_General_Information.NatEMIS where tbl_Staffcount.datayear = " & gYear & " and tbl_General_Information.provincecd = " & gProvCD & " GROUP BY tbl_Staffcount.NatEMIS, tbl_General_Information.centres_name,tbl_Staffcount.captureCD")
        txtStaff.Text = staff.Rows.Count.ToString

        Dim schools As DataTable

        ' One row per centre in the province, ordered by name. The level is 'Private Centre' when
        ' CentreType is 2 and 'Public Centre' otherwise. Each total is a correlated subquery for
        ' gYear, so it is null when the centre has no rows that year.
        schools = ExecuteSQL("SELECT  tbl_General_Information.NatEMIS, tbl_General_Information.Centres_Name, IIF(tbl_General_Information.CentreType = 2, 'Private Centre', 'Public Centre') as [Level], " &
 " (select sum(cellvalue) as total from tbl_learnerEnrolment where natemis =  tbl_General_Information.NatEMIS " &
 " and  datayear = " & gYear & ") as EnrolmentTotal, " &
 " (select sum(cellvalue) as total from tbl_learnerAges where natemis = tbl_General_Information.NatEMIS and  datayear =  " & gYear & " ) as AgesTotal, " &
 " (select sum(quantity) as total from tbl_staffcount where natemis = tbl_General_Information.NatEMIS " &
 " and  datayear = " & gYear & " ) as TotalStaff " &
 " FROM tbl_General_Information where   provincecd = " & gProvCD & "  order by tbl_General_Information.Centres_Name")

        ' cCount indexes the grid row just added, and k is the 1-based display number written to
        ' column 0.
        Dim cCount As Integer = 0
        Dim k As Integer = 1
        For Each rowItem As DataRow In schools.Rows
            centreList.Rows.Add()
            centreList.Rows(cCount).Cells(0).Value = k.ToString
            centreList.Rows(cCount).Cells(1).Value = rowItem("NatEMIS").ToString
            centreList.Rows(cCount).Cells(2).Value = rowItem("Centres_name").ToString
            centreList.Rows(cCount).Cells(3).Value = rowItem("Level").ToString
            centreList.Rows(cCount).Cells(4).Value = rowItem("EnrolmentTotal").ToString
            centreList.Rows(cCount).Cells(5).Value = rowItem("AgesTotal").ToString
            centreList.Rows(cCount).Cells(6).Value = rowItem("TotalStaff").ToString

            cCount += 1
            k += 1

        Next
    End Sub


    ''' <summary>
    ''' Takes cEMIS from column 0, the display number, which only serves as the delete handler's
    ''' selection gate. It also makes the selection highlight visible.
    ''' </summary>
    Private Sub centreList_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles centreList.CellContentClick
        cEMIS = centreList.Rows(centreList.CurrentRow.Index).Cells(0).Value
        centreList.DefaultCellStyle.SelectionForeColor = Color.Black
        centreList.DefaultCellStyle.SelectionBackColor = Color.DodgerBlue
    End Sub

    Private Sub Frame1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame1.Enter

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Renders only the grid's on-screen area into a bitmap ten times the grid's height and draws
    ''' it at the page origin.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim bmp As New Bitmap(centreList.Width, ((centreList.Height) * 10))
        ' Draw DataGridView to bmp     
        centreList.DrawToBitmap(bmp, New Rectangle(0, 0, centreList.Width, centreList.Height))
        e.Graphics.DrawImage(bmp, 0, 0)
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
      
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Re-enables the select-school form that Load disabled.
    ''' </summary>
    Private Sub frmDataCaptured_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmSelectSchool.Enabled = True
    End Sub
End Class
