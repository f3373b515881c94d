' Stand-in for the spreadsheet ActiveX grid (AxFPSpread.AxvaSpread), which cannot be had here: a
' Windows Forms grid with only the members the pages use. Its sheet, which the ActiveX kept in its
' OcxState, is read when first needed from the form's .resx under "<grid name>.Layout", a line each:
'   size <rows> <columns>
'   width <columns> <pixels>
'   text <rows> <columns> [text]          fixed text, not editable (empty: a cell only the program writes)
'   check <rows> <columns>                check boxes
'   sum <row> <columns> <rows>            each column's total of those rows
'   diff <row> <columns> <rowA> <rowB>    each column's rowA less rowB
' where <rows> and <columns> are a number or a range such as 3-10, counted from 1. Other cells take
' the user's entries.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Global.AxFPSpread

    Public Class AxvaSpread
        Inherits DataGridView

        Public Event ClickEvent(ByVal sender As Object, ByVal e As _DSpreadEvents_ClickEvent)
        Public Event RightClick(ByVal sender As Object, ByVal e As _DSpreadEvents_RightClickEvent)
        Public Event KeyDownEvent(ByVal sender As Object, ByVal e As _DSpreadEvents_KeyDownEvent)
        Public Event EditChange(ByVal sender As Object, ByVal e As _DSpreadEvents_EditChangeEvent)
        Public Event ButtonClicked(ByVal sender As Object, ByVal e As _DSpreadEvents_ButtonClickedEvent)
        Public Event Advance(ByVal sender As Object, ByVal e As _DSpreadEvents_AdvanceEvent)

        ' The current cell of the members below, counted from 1.
        Public Property Col As Integer = 1
        ''' <summary>
        ''' Row and Col of 0, which address the headers in Spread, or -1, which there addresses a
        ''' whole row or column, are not handled in this stub: Value and Lock read Cell(Row, Col),
        ''' which indexes Rows(Row - 1).Cells(Col - 1), so such values throw.
        ''' </summary>
        Public Property Row As Integer = 1
        ''' <summary>
        ''' This stub keeps the text but never shows or reads it, unlike Spread, which shows it in
        ''' the dialog that lets the user stop a print job.
        ''' </summary>
        Public Property PrintAbortMsg As String = ""
        ''' <summary>
        ''' Never read in this stub, so assigning a saved state here changes nothing about the
        ''' sheet.
        ''' </summary>
        Public Property OcxState As AxHost.State

        Private ReadOnly fixedTexts As New Dictionary(Of DataGridViewCell, String)
        Private ReadOnly totals As New Dictionary(Of DataGridViewCell, Func(Of Double))
        Private sheetRead As Boolean
        ' Set while the grid or the program writes cells, so that only the user's edits raise events.
        Private quiet As Boolean

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            ColumnHeadersVisible = False
            RowHeadersVisible = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.CellSelect
            RowTemplate.Height = 20
        End Sub

        ''' <summary>
        ''' Read-only in this stub, unlike Spread, where Value also sets the current cell's content.
        ''' </summary>
        Public ReadOnly Property Value As Object
            Get
                Dim current As DataGridViewCell = Cell(Row, Col)
                If TypeOf current Is DataGridViewCheckBoxCell Then Return If(Checked(current), 1, 0)
                If totals.ContainsKey(current) Then Return totals(current).Invoke()
                Return If(current.Value Is Nothing, "", current.Value.ToString())
            End Get
        End Property

        Public Property Lock As Boolean
            Get
                Return Cell(Row, Col).ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Cell(Row, Col).ReadOnly = value
            End Set
        End Property

        Public Sub SetText(ByVal col As Integer, ByVal row As Integer, ByVal value As Object)
            Write(Cell(row, col), CStr(value))
            Recalculate()
        End Sub

        ' Empties what was entered in the range; the sheet's own texts, check boxes and totals stay.
        Public Sub ClearRange(ByVal col As Integer, ByVal row As Integer, ByVal col2 As Integer, ByVal row2 As Integer, ByVal dataOnly As Boolean)
            ReadSheet()
            For r As Integer = row To Math.Min(row2, RowCount)
                For c As Integer = col To Math.Min(col2, ColumnCount)
                    Dim target As DataGridViewCell = Cell(r, c)
                    If fixedTexts.ContainsKey(target) Then
                        Write(target, fixedTexts(target))
                    ElseIf Not totals.ContainsKey(target) Then
                        Write(target, "")
                    End If
                Next
            Next
            Recalculate()
        End Sub

        ' Prints the cells' texts in their rows and columns on one page of the default printer.
        Public Sub PrintSheet()
            ReadSheet()
            Using document As New PrintDocument()
                document.DocumentName = Name
                document.PrintController = New StandardPrintController()
                AddHandler document.PrintPage, AddressOf PrintPage
                document.Print()
            End Using
        End Sub

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            ' Laid out in points, the grid's pixels scaled to fit the margins (given in hundredths of an
            ' inch); the font is sized in world units, which Mono's printing draws at their true size.
            e.Graphics.PageUnit = GraphicsUnit.Point
            Dim page As New RectangleF(e.MarginBounds.Left * 0.72F, e.MarginBounds.Top * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
            Dim width As Integer = Columns.Cast(Of DataGridViewColumn)().Sum(Function(c) c.Width)
            Dim scale As Single = CSng(Math.Min(0.75, Math.Min(page.Width / width, page.Height / (RowCount * RowTemplate.Height))))
            Using print As New Font(Font.FontFamily, Font.SizeInPoints / 0.75F * scale, Font.Style, GraphicsUnit.World)
                Dim y As Single = page.Top
                For r As Integer = 1 To RowCount
                    Dim x As Single = page.Left
                    For c As Integer = 1 To ColumnCount
                        Dim box As New RectangleF(x, y, Columns(c - 1).Width * scale, RowTemplate.Height * scale)
                        e.Graphics.DrawRectangle(Pens.Gray, box.X, box.Y, box.Width, box.Height)
                        Dim current As DataGridViewCell = Cell(r, c)
                        Dim text As String = If(TypeOf current Is DataGridViewCheckBoxCell, If(Checked(current), "[X]", "[ ]"), CStr(current.Value))
                        e.Graphics.SetClip(box)
                        e.Graphics.DrawString(text, print, Brushes.Black, box.X + 1, box.Y + 1)
                        e.Graphics.ResetClip()
                        x += box.Width
                    Next
                    y += RowTemplate.Height * scale
                Next
            End Using
        End Sub

        Private Function Cell(ByVal row As Integer, ByVal col As Integer) As DataGridViewCell
            ReadSheet()
            Return Rows(row - 1).Cells(col - 1)
        End Function

        Private Shared Function Checked(ByVal box As DataGridViewCell) As Boolean
            Return box.Value IsNot Nothing AndAlso CBool(box.Value)
        End Function

        Private Sub Write(ByVal target As DataGridViewCell, ByVal text As String)
            quiet = True
            If TypeOf target Is DataGridViewCheckBoxCell Then
                target.Value = Val(text) <> 0
            Else
                target.Value = text
            End If
            quiet = False
        End Sub

        Private Function Number(ByVal row As Integer, ByVal col As Integer) As Double
            Dim source As DataGridViewCell = Rows(row - 1).Cells(col - 1)
            If totals.ContainsKey(source) Then Return totals(source).Invoke()
            Return Val(CStr(source.Value))
        End Function

        Private Sub Recalculate()
            For Each total As KeyValuePair(Of DataGridViewCell, Func(Of Double)) In totals
                Write(total.Key, total.Value.Invoke().ToString())
            Next
        End Sub

        Private Sub ReadSheet()
            If sheetRead Then Return
            Dim form As Form = FindForm()
            If form Is Nothing Then Return
            sheetRead = True
            Dim sheet As String = New ComponentResourceManager(form.GetType()).GetString(Name & ".Layout")
            If sheet Is Nothing Then Return
            For Each line As String In sheet.Split(ControlChars.Lf)
                Dim word As String() = line.Trim().Split(New Char() {" "c}, 4)
                Select Case word(0)
                    Case "size"
                        ColumnCount = CInt(word(2))
                        RowCount = CInt(word(1))
                        For Each column As DataGridViewColumn In Columns
                            column.SortMode = DataGridViewColumnSortMode.NotSortable
                        Next
                    Case "width"
                        For Each c As Integer In Span(word(1))
                            Columns(c - 1).Width = CInt(word(2))
                        Next
                    Case "text", "check"
                        For Each r As Integer In Span(word(1))
                            For Each c As Integer In Span(word(2))
                                If word(0) = "check" Then
                                    Rows(r - 1).Cells(c - 1) = New DataGridViewCheckBoxCell()
                                    Write(Rows(r - 1).Cells(c - 1), "0")
                                Else
                                    Dim target As DataGridViewCell = Rows(r - 1).Cells(c - 1)
                                    fixedTexts(target) = If(word.Length > 3, word(3), "")
                                    Write(target, fixedTexts(target))
                                    target.ReadOnly = True
                                    target.Style.BackColor = SystemColors.Control
                                End If
                            Next
                        Next
                    Case "sum", "diff"
                        Dim r As Integer = CInt(word(1))
                        Dim parts As String() = word(3).Split(" "c)
                        For Each column As Integer In Span(word(2))
                            Dim c As Integer = column
                            Dim sumOf As Integer() = Span(parts(0))
                            Dim formula As Func(Of Double)
                            If word(0) = "sum" Then
                                formula = Function() sumOf.Sum(Function(summed) Number(summed, c))
                            Else
                                formula = Function() Number(CInt(parts(0)), c) - Number(CInt(parts(1)), c)
                            End If
                            totals(Rows(r - 1).Cells(c - 1)) = formula
                            Rows(r - 1).Cells(c - 1).ReadOnly = True
                            Rows(r - 1).Cells(c - 1).Style.BackColor = SystemColors.Info
                        Next
                End Select
            Next
            Recalculate()
        End Sub

        ' "7" gives 7; "3-10" gives 3 to 10.
        Private Shared Function Span(ByVal text As String) As Integer()
            Dim ends As String() = text.Split("-"c)
            Dim first As Integer = CInt(ends(0))
            Return Enumerable.Range(first, CInt(ends(ends.Length - 1)) - first + 1).ToArray()
        End Function

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            ReadSheet()
            MyBase.OnHandleCreated(e)
        End Sub

        ' A ticked or cleared check box takes effect at once.
        Protected Overrides Sub OnCellContentClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            If TypeOf CurrentCell Is DataGridViewCheckBoxCell Then EndEdit()
        End Sub

        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If quiet OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Recalculate()
            If TypeOf Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewCheckBoxCell Then
                RaiseEvent ButtonClicked(Me, New _DSpreadEvents_ButtonClickedEvent())
            Else
                ' Raised only once an edit is committed, since DataGridView changes a cell's value
                ' when editing ends, unlike Spread, whose EditChange follows each change to the
                ' text while the cell is being edited.
                RaiseEvent EditChange(Me, New _DSpreadEvents_EditChangeEvent())
            End If
        End Sub

        Protected Overrides Sub OnCellMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If e.Button = MouseButtons.Left Then RaiseEvent ClickEvent(Me, New _DSpreadEvents_ClickEvent())
            If e.Button = MouseButtons.Right Then RaiseEvent RightClick(Me, New _DSpreadEvents_RightClickEvent())
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            ' Raised before the grid handles the key, and its arguments carry no key code or shift
            ' state, unlike Spread's KeyDown arguments.
            RaiseEvent KeyDownEvent(Me, New _DSpreadEvents_KeyDownEvent())
            MyBase.OnKeyDown(e)
        End Sub

        ' Enter or Tab on the sheet's last cell moves on from the sheet.
        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) AndAlso CurrentCell IsNot Nothing AndAlso
               CurrentCell.RowIndex = RowCount - 1 AndAlso CurrentCell.ColumnIndex = ColumnCount - 1 Then
                EndEdit()
                RaiseEvent Advance(Me, New _DSpreadEvents_AdvanceEvent())
            End If
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
    End Class

    ' The events' argument types; the pages read none of their members.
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

    ''' <summary>
    ''' No event here takes this type, so nothing is raised on a mouse press, unlike Spread's
    ''' MouseDown event.
    ''' </summary>
    Public Class _DSpreadEvents_MouseDownEvent
    End Class
End Namespace
