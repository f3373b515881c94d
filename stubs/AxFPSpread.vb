' Stand-in for the spreadsheet ActiveX grid (AxFPSpread.AxvaSpread), which cannot be had here.
Namespace Global.AxFPSpread

    Public Class AxvaSpread
        Inherits DataGridView

        Public Event ClickEvent(ByVal sender As Object, ByVal e As _DSpreadEvents_ClickEvent)
        Public Event RightClick(ByVal sender As Object, ByVal e As _DSpreadEvents_RightClickEvent)
        Public Event KeyDownEvent(ByVal sender As Object, ByVal e As _DSpreadEvents_KeyDownEvent)
        Public Event EditChange(ByVal sender As Object, ByVal e As _DSpreadEvents_EditChangeEvent)
        Public Event ButtonClicked(ByVal sender As Object, ByVal e As _DSpreadEvents_ButtonClickedEvent)
        Public Event Advance(ByVal sender As Object, ByVal e As _DSpreadEvents_AdvanceEvent)

        Public Property Col As Integer
        Public Property Row As Integer
        Public Property Lock As Boolean
        Public Property PrintAbortMsg As String = ""
        Public Property OcxState As AxHost.State

        Public ReadOnly Property Value As Object
            Get
                Return ""
            End Get
        End Property

        Public Sub SetText(ByVal col As Integer, ByVal row As Integer, ByVal value As Object)
        End Sub

        Public Sub ClearRange(ByVal col As Integer, ByVal row As Integer, ByVal col2 As Integer, ByVal row2 As Integer, ByVal dataOnly As Boolean)
        End Sub

        Public Sub PrintSheet()
        End Sub
    End Class

    Public Class _DSpreadEvents_ClickEvent
    End Class

    Public Class _DSpreadEvents_RightClickEvent
    End Class

    Public Class _DSpreadEvents_KeyDownEvent
    End Class

    Public Class _DSpreadEvents_EditChangeEvent
    End Class

    Public Class _DSpreadEvents_ButtonClickedEvent
    End Class

    Public Class _DSpreadEvents_AdvanceEvent
    End Class

    Public Class _DSpreadEvents_MouseDownEvent
    End Class
End Namespace
