' Dialog for replacing a centre's EMIS number with a new one. On load it shows the current number
' from gCentreEMISNo. Save parses the new number and checks tbl_General_Information for an
' existing row with it. If none is found, it rewrites natemis from the original to the new value
' in five tables, reopens frmDataCaptured and closes itself. A shared default instance is created
' on demand and reused while it is not disposed.
Imports VB = Microsoft.VisualBasic

Friend Class frmEmisNumber
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As frmEmisNumber
	Private Shared m_InitializingDefInstance As Boolean
	Private visualControls() As String = New String() {"components", "ToolTipMain", "cmdCancel", "cmdSAVE", "txtNewEMIS", "txtoriginalEMIS", "Label2", "Label1", "commandButtonHelper1"}

	Public Sub New()
		MyBase.New()
		' The new form becomes the default instance only if none exists yet, and only when the
		' DefInstance getter is creating it or this class declares the entry point.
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
		' Passing False adds no handlers, because the Handles clauses already wire these events
		' and adding them again would run each handler twice.
		ReLoadForm(False)
	End Sub

	Public Shared Property DefInstance() As frmEmisNumber
		Get
			' The form is rebuilt when it was never created or has been disposed after closing, so
			' callers get a usable form.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = CreateInstance()
				m_InitializingDefInstance = False
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmEmisNumber)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Shared Function CreateInstance() As frmEmisNumber
		Dim theInstance As frmEmisNumber = New frmEmisNumber()
		Return theInstance
	End Function

	Public Sub ReLoadForm(ByVal addEvents As Boolean)
		If addEvents Then
			AddHandler Me.Activated, AddressOf frmEmisNumber_Activated
			AddHandler Me.Closed, AddressOf frmEmisNumber_Closed
		End If
	End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub cmdSAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSAVE.Click
        Dim numCentreEMIS As Integer
        Dim rstEMIS As DataTable
        Try
            ' CInt rejects non-numeric text but rounds decimals, so "12.6" is saved as 13.
            numCentreEMIS = CInt(txtNewEMIS.Text)
        Catch ex As Exception
            MsgBox("The new EMIS number can only contain numbers.", MsgBoxStyle.Critical)
            Exit Sub
        End Try
        rstEMIS = DataAccess.ExecuteSQL("Select NatEMIS from tbl_General_Information where natemis = " & numCentreEMIS)
        ' Any matching row means the number is taken, including when it equals the original, e.g.
        ' 500 to 500.
        If rstEMIS.Rows.Count > 0 Then
            MsgBox("You already have a centre with the EMIS number " & txtNewEMIS.Text & " and cannot use this number again. Please enter another valid EMIS number.")
        Else
            ' Each table is matched on the original number shown on the form, and the five updates
            ' run as separate statements in this order.
            DataAccess.ExecuteNonResultQuery("UPDATE tbl_General_Information set natemis = " & numCentreEMIS & " where natemis = " & CInt(txtoriginalEMIS.Text))
            DataAccess.ExecuteNonResultQuery("UPDATE tbl_LearnerAges set natemis = " & numCentreEMIS & " where natemis = " & CInt(txtoriginalEMIS.Text))
            DataAccess.ExecuteNonResultQuery("UPDATE tbl_StaffCount set natemis = " & numCentreEMIS & " where natemis = " & CInt(txtoriginalEMIS.Text))
            DataAccess.ExecuteNonResultQuery("UPDATE tbl_LearnerEnrolment set natemis = " & numCentreEMIS & " where natemis = " & CInt(txtoriginalEMIS.Text))
            DataAccess.ExecuteNonResultQuery("UPDATE tbl_LearnerLevels set natemis = " & numCentreEMIS & " where natemis = " & CInt(txtoriginalEMIS.Text))
            MsgBox("The EMIS number has been successfully updated.", MsgBoxStyle.Information)
            frmDataCaptured.Close()
            frmDataCaptured.Show()
            Me.Close()
        End If
	End Sub

	Private Sub frmEmisNumber_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' The helper's active-form reference is only reassigned when it points at a different
		' form.
		If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then
			Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
		End If
	End Sub

	Private Sub txtNewEMIS_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNewEMIS.KeyDown
		Dim KeyCode As Integer = eventArgs.KeyCode
		Dim Shift As Integer = IIf(eventArgs.Shift, 1, 0)
	End Sub

    Private Sub frmEmisNumber_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
    End Sub

    Private Sub frmEmisNumber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This value is what Save later reads back through CInt to find the rows to change.
        txtoriginalEMIS.Text = gCentreEMISNo
    End Sub
End Class
