' Stand-in for Microsoft.Office.Interop.Excel (Excel is a host program): the members the Export of
' Data captured uses. A worksheet keeps its cells' texts; deleting a column or a row moves the later
' ones up by one, as Excel does. SaveAs writes the cells as tab-separated text, a plain form every
' spreadsheet program opens; fonts, colours and alignment are kept but do not reach the file.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property ActiveSheet As New Worksheet

        Public Sub SaveAs(ByVal fileName As String)
            IO.File.WriteAllLines(fileName, ActiveSheet.Texts.Select(Function(row) String.Join(vbTab, row)))
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        ' The cells' texts, a list per row, counted from 0.
        Friend ReadOnly Texts As New List(Of List(Of String))

        Public Property Cells(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Return New Range(Me, row, column, row, column)
            End Get
            Set(ByVal value As Object)
                While Texts.Count < row
                    Texts.Add(New List(Of String))
                End While
                While Texts(row - 1).Count < column
                    Texts(row - 1).Add("")
                End While
                Texts(row - 1)(column - 1) = CStr(value)
            End Set
        End Property

        Public Function Range(ByVal cell1 As Object, ByVal cell2 As Object) As Range
            Dim first As Range = CType(cell1, Range)
            Dim last As Range = CType(cell2, Range)
            Return New Range(Me, first.Row, first.Column, last.Row, last.Column)
        End Function

        ' A whole column, or every column.
        Public Function Columns(Optional ByVal index As Object = Nothing, Optional ByVal unused As Object = Nothing) As Range
            Return If(index Is Nothing, New Range(Me, 0, 1, 0, Integer.MaxValue), New Range(Me, 0, CInt(index), 0, CInt(index)))
        End Function

        ' A whole row.
        Public Function Rows(ByVal index As Object, Optional ByVal unused As Object = Nothing) As Range
            Return New Range(Me, CInt(index), 0, CInt(index), 0)
        End Function

        Public Sub Delete()
            Texts.Clear()
        End Sub
    End Class

    ' A block of cells; row 0 stands for whole columns and column 0 for whole rows.
    Public Class Range
        Private ReadOnly sheet As Worksheet
        Friend ReadOnly Row, Column, LastRow, LastColumn As Integer

        Public Property Font As New Font
        Public Property Interior As New Interior
        Public Property HorizontalAlignment As Object

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal column As Integer, ByVal lastRow As Integer, ByVal lastColumn As Integer)
            Me.sheet = sheet
            Me.Row = row
            Me.Column = column
            Me.LastRow = lastRow
            Me.LastColumn = lastColumn
        End Sub

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(sheet, 0, Column, 0, LastColumn)
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(sheet, Row, 0, LastRow, 0)
            End Get
        End Property

        Public Sub AutoFit()
        End Sub

        ' Deletes whole columns or whole rows; the later ones move up.
        Public Sub Delete()
            If Row = 0 Then
                For Each cells As List(Of String) In sheet.Texts
                    If cells.Count >= Column Then cells.RemoveRange(Column - 1, Math.Min(LastColumn, cells.Count) - Column + 1)
                Next
            ElseIf Column = 0 And sheet.Texts.Count >= Row Then
                sheet.Texts.RemoveRange(Row - 1, Math.Min(LastRow, sheet.Texts.Count) - Row + 1)
            End If
        End Sub
    End Class

    Public Class Font
        Public Property Color As Object
        Public Property Bold As Object
        Public Property Size As Object
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class
End Namespace
