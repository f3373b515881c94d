' Stand-in for the Artinsoft.VB6 upgrade helper library, which cannot be had here: only the members
' the upgraded forms call.
Namespace Global.Artinsoft.VB6.Gui

    Public Class ActivateHelper
        Public Shared myActiveForm As System.Windows.Forms.Form
    End Class

    ' Keeps the VB6 button settings the designers give; they change nothing on screen.
    Public Class CommandButtonHelper
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly settings As New Dictionary(Of String, Object)

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetCorrectEventsBehavior(ByVal button As Button, ByVal value As Boolean)
            settings(button.Name & ".CorrectEventsBehavior") = value
        End Sub

        Public Sub SetDisabledPicture(ByVal button As Button, ByVal value As Image)
            settings(button.Name & ".DisabledPicture") = value
        End Sub

        Public Sub SetDownPicture(ByVal button As Button, ByVal value As Image)
            settings(button.Name & ".DownPicture") = value
        End Sub

        Public Sub SetMaskColor(ByVal button As Button, ByVal value As Color)
            settings(button.Name & ".MaskColor") = value
        End Sub

        Public Sub SetStyle(ByVal button As Button, ByVal value As Integer)
            settings(button.Name & ".Style") = value
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' Keeps the VB6 ItemData of each list.
    Public Class ListControlHelper
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly itemData As New Dictionary(Of Control, Integer())

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetItemData(ByVal list As Control, ByVal data As Integer())
            itemData(list) = data
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Global.Artinsoft.VB6.Utils

    Public Class MemoryHelper
        Public Shared Sub ReleaseMemory()
            GC.Collect()
        End Sub
    End Class
End Namespace

Namespace Global.Artinsoft.VB6.DB.ADO

    ' Declared for the record-set fields the forms keep; nothing uses them.
    Public Class ADORecordSetHelper
    End Class
End Namespace
