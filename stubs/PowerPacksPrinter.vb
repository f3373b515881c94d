' Stand-in for the PowerPacks VB6 compatibility Printer, which cannot be had here.
Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    Public Class Printer
        Public Property FontName As String = ""
        Public Property FontSize As Single
        Public Property FontBold As Boolean
        Public Property CurrentX As Single
        Public Property CurrentY As Single

        Public Sub Print(ByVal ParamArray values As Object())
        End Sub

        Public Sub EndDoc()
        End Sub
    End Class
End Namespace
