Imports System.Drawing.Printing

'// Prints a list grid as a table: its visible columns, headings first, and its visible rows, on as
'// many pages as it takes, under the title and subtitle, to the default printer.
Public Class DataGridViewPrinter

    ''' <summary>
    ''' Row 0 holds the column headings and each later row holds one grid row's texts, all in the
    ''' same column order as widths.
    ''' </summary>
    Private ReadOnly table As List(Of String())
    Private ReadOnly widths As Single()
    Private ReadOnly titles As New List(Of String)
    Private ReadOnly gridFont As Font
    ''' <summary>
    ''' Index in table of the next data row to print. It starts past the headings and carries from
    ''' one PrintPage call to the next, so each page resumes where the last one stopped.
    ''' </summary>
    Private nextRow As Integer = 1

    Private Sub New(ByVal grid As DataGridView, ByVal withTitle As Boolean, ByVal title As String, ByVal subTitle As String)
        table = Cells(grid)
        ' Pixel widths of the visible columns, in the order Cells uses, so widths(c) sizes the
        ' c-th text of every row.
        widths = VisibleColumns(grid).Select(Function(c) CSng(c.Width)).ToArray()
        gridFont = grid.Font
        ' Empty titles are dropped, so whichever is kept first gets the larger font. With no title
        ' but a subtitle, the subtitle prints at 14.
        If withTitle Then titles.AddRange({title, subTitle}.Where(Function(t) Not String.IsNullOrEmpty(t)))
    End Sub

    Public Shared Sub StartPrint(ByVal grid As DataGridView, ByVal preview As Boolean, ByVal withTitle As Boolean, ByVal title As String, ByVal subTitle As String)
        Dim printer As New DataGridViewPrinter(grid, withTitle, title, subTitle)
        Using document As New PrintDocument()
            document.DocumentName = title
            ' StandardPrintController prints without the page-progress window PrintDocument shows
            ' by default.
            document.PrintController = New StandardPrintController()
            AddHandler document.PrintPage, AddressOf printer.PrintPage
            If preview Then
                Using dialog As New PrintPreviewDialog()
                    dialog.Document = document
                    dialog.ShowDialog()
                End Using
            Else
                document.Print()
            End If
        End Using
    End Sub

    '// The table to print: the visible columns' headings, then the visible rows' texts.
    Friend Shared Function Cells(ByVal grid As DataGridView) As List(Of String())
        Dim columns As List(Of DataGridViewColumn) = VisibleColumns(grid)
        Dim rows As New List(Of String()) From {columns.Select(Function(c) c.HeaderText).ToArray()}
        For Each row As DataGridViewRow In grid.Rows
            ' Hidden rows and the grid's new-row placeholder are skipped, and an empty cell value
            ' prints as an empty string.
            If row.Visible And Not row.IsNewRow Then rows.Add(columns.Select(Function(c) If(row.Cells(c.Index).Value, "").ToString()).ToArray())
        Next
        Return rows
    End Function

    Private Shared Function VisibleColumns(ByVal grid As DataGridView) As List(Of DataGridViewColumn)
        ' Sorting by DisplayIndex prints the columns in on-screen order rather than collection
        ' order.
        Return grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
    End Function

    Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Laid out in points, the grid's column widths (in pixels) fitted to the margins (in hundredths of
        ' an inch); fonts are sized in world units, which Mono's printing draws at their true size.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' Multiplying by 0.72 turns hundredths of an inch into points (72 per inch), so a 650-wide
        ' margin area becomes 468 points.
        Dim page As New RectangleF(e.MarginBounds.Left * 0.72F, e.MarginBounds.Top * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        ' Columns are scaled to fill the width exactly: widths of 100 and 200 on 468 points give
        ' scale 1.56, so the cells are 156 and 312 wide.
        Dim scale As Single = page.Width / widths.Sum()
        Dim y As Single = page.Top
        ' Titles print only while no data row has been printed yet.
        If nextRow = 1 Then
            For Each title As String In titles
                Using titleFont As New Font(gridFont.FontFamily, If(title Is titles(0), 14, 11), FontStyle.Bold, GraphicsUnit.World)
                    e.Graphics.DrawString(title, titleFont, Brushes.Black, page.Left, y)
                    ' Lines advance by 1.8 times the font size, so a 14-unit title takes 25.2
                    ' points.
                    y += titleFont.Size * 1.8F
                End Using
            Next
        End If
        Using regular As New Font(gridFont.FontFamily, gridFont.SizeInPoints, FontStyle.Regular, GraphicsUnit.World),
              bold As New Font(gridFont.FontFamily, gridFont.SizeInPoints, FontStyle.Bold, GraphicsUnit.World)
            Dim height As Single = regular.Size * 1.8F
            ' The bold heading row is repeated at the top of each page.
            PrintRow(e.Graphics, table(0), bold, page.Left, y, scale, height)
            y += height
            ' A row is printed only if it fits entirely above the bottom margin; the rest wait for
            ' the next page.
            While nextRow < table.Count And y + height <= page.Bottom
                PrintRow(e.Graphics, table(nextRow), regular, page.Left, y, scale, height)
                y += height
                nextRow += 1
            End While
        End Using
        ' While rows remain, PrintDocument raises PrintPage again for another page.
        e.HasMorePages = nextRow < table.Count
    End Sub

    Private Sub PrintRow(ByVal graphics As Graphics, ByVal texts As String(), ByVal rowFont As Font, ByVal x As Single, ByVal y As Single, ByVal scale As Single, ByVal height As Single)
        For c As Integer = 0 To texts.Length - 1
            Dim box As New RectangleF(x, y, widths(c) * scale, height)
            graphics.DrawRectangle(Pens.Gray, box.X, box.Y, box.Width, box.Height)
            ' Clipping to the cell keeps long text out of its neighbours; the text starts 2 points
            ' inside the box.
            graphics.SetClip(box)
            graphics.DrawString(texts(c), rowFont, Brushes.Black, box.X + 2, box.Y + 2)
            graphics.ResetClip()
            x += box.Width
        Next
    End Sub
End Class
