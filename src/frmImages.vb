' Defines a form with a shared default instance: DefInstance creates one through CreateInstance on
' first use or after the previous instance was disposed. Its setter lets callers replace or clear
' that instance, and after clearing, the next read builds a new form.
Option Strict Off
Option Explicit On
Friend Class frmImages
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As frmImages
	Private Shared m_InitializingDefInstance As Boolean

	Public Shared Property DefInstance() As frmImages
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = CreateInstance()
				m_InitializingDefInstance = False
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmImages)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Shared Function CreateInstance() As frmImages
		Dim theInstance As frmImages = New frmImages()
		Return theInstance
	End Function

	Private Sub frmImages_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
	End Sub
End Class
