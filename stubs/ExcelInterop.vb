' Stand-in for Microsoft.Office.Interop.Excel (Excel is a host program).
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
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Public Property Cells(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Return New Range
            End Get
            Set(ByVal value As Object)
            End Set
        End Property

        Public Function Range(ByVal cell1 As Object, ByVal cell2 As Object) As Range
            Return New Range
        End Function

        Public Function Columns(Optional ByVal index As Object = Nothing, Optional ByVal unused As Object = Nothing) As Range
            Return New Range
        End Function

        Public Function Rows(Optional ByVal index As Object = Nothing, Optional ByVal unused As Object = Nothing) As Range
            Return New Range
        End Function

        Public Sub Delete()
        End Sub
    End Class

    Public Class Range
        Public Font As Object
        Public Interior As Object
        Public EntireColumn As Object
        Public EntireRow As Object
        Public HorizontalAlignment As Object

        Public Sub AutoFit()
        End Sub
    End Class
End Namespace
