' Provides a form reached through a shared default instance: DefInstance builds one via
' CreateInstance on first use or once the previous one is disposed, and its setter lets callers
' replace or clear it. Whenever the form is activated it records itself as the active form in a
' shared helper.
Option Strict Off
Option Explicit On
Friend Class frmHelp
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As frmHelp
	Private Shared m_InitializingDefInstance As Boolean
	Dim m_source As String = ""

	Public Shared Property DefInstance() As frmHelp
		Get
			' A disposed form cannot be shown again, so the IsDisposed check makes the next read
			' build a replacement instead of returning it.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = CreateInstance()
				m_InitializingDefInstance = False
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmHelp)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Shared Function CreateInstance() As frmHelp
		Dim theInstance As frmHelp = New frmHelp()
		Return theInstance
	End Function

	Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
	End Sub
    Private Sub frmHelp_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Assigns only when the recorded form differs, leaving the shared reference untouched on
        ' repeated activation.
        If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then
            Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
        End If
    End Sub
    WriteOnly Property FormSource() As String
        Set(ByVal Value As String)
        End Set
    End Property


	Private Sub frmHelp_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
    End Sub
End Class
