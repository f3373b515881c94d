' Stand-in for the PowerPacks VB6 compatibility Printer, which cannot be had here: the members the
' General information and Satellite pages call. Positions are in twips (1440 to the inch) from the
' page's printable corner; Print writes at the current position in the current font, then moves to
' the start of the next line; EndDoc sends the page to the default printer.
Imports System.Drawing.Printing

Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    Public Class Printer
        Public Property FontName As String = "Arial"
        Public Property FontSize As Single = 10
        Public Property FontBold As Boolean
        Public Property CurrentX As Single
        Public Property CurrentY As Single

        Private ReadOnly page As New List(Of Tuple(Of String, Font, PointF))

        Public Sub Print(ByVal ParamArray values As Object())
            Dim font As New Font(FontName, FontSize, If(FontBold, FontStyle.Bold, FontStyle.Regular))
            If values.Length > 0 Then page.Add(Tuple.Create(String.Concat(values), font, New PointF(CurrentX, CurrentY)))
            CurrentX = 0
            CurrentY += font.GetHeight(72) * 20
        End Sub

        Public Sub EndDoc()
            Using document As New PrintDocument()
                document.PrintController = New StandardPrintController()
                AddHandler document.PrintPage, AddressOf PrintPage
                document.Print()
            End Using
            page.Clear()
        End Sub

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            ' In points (a twip is a twentieth of one), the font sized in world units, which Mono's
            ' printing draws at their true size.
            e.Graphics.PageUnit = GraphicsUnit.Point
            For Each text As Tuple(Of String, Font, PointF) In page
                Using font As New Font(text.Item2.FontFamily, text.Item2.SizeInPoints, text.Item2.Style, GraphicsUnit.World)
                    e.Graphics.DrawString(text.Item1, font, Brushes.Black, text.Item3.X / 20, text.Item3.Y / 20)
                End Using
            Next
        End Sub
    End Class
End Namespace
