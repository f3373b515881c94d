Partial Friend Class frmSplash

    ''' <summary>
    ''' This is the instance DefInstance hands out; it is rebuilt whenever it is missing or has been
    ''' disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmSplash
    ''' <summary>
    ''' Set only while DefInstance is creating a form, so the constructor knows to record itself as
    ''' the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Private visualControls() As String = New String() {"components", "ToolTipMain", "Timer1", "Image1"}

    Public Shared Property DefInstance() As frmSplash
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal value As frmSplash)
            m_vb6FormDefInstance = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' A form built outside DefInstance becomes the default only when none exists yet.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' If the form's type declares the assembly's entry point, it also becomes the
                ' default. Any exception from this check is ignored, leaving the default unset.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Passing False attaches nothing, since the Handles clauses already wire KeyDown and
        ' Closed. Passing True would subscribe them a second time, so each would run twice.
        ReLoadForm(False)
    End Sub

    Public Shared Function CreateInstance() As frmSplash
        Dim theInstance As New frmSplash()
        Return theInstance
    End Function

    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        If addEvents Then
            AddHandler Me.KeyDown, AddressOf frmSplash_KeyDown
            AddHandler Me.Closed, AddressOf frmSplash_Closed
        End If
    End Sub

    Private Sub frmSplash_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Records this form in the shared helper as the active form, skipping the assignment when
        ' it already is.
        If Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then Exit Sub

        Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
    End Sub

    Private Sub frmSplash_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Integer = eventArgs.KeyCode
        Dim Shift As Integer = IIf(eventArgs.Shift, 1, 0)
    End Sub

    Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
    End Sub

    Private Sub frmSplash_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
    End Sub
End Class
