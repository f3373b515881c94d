'// Prints a list grid as a table
Public Class DataGridViewPrinter

    Public Shared Sub StartPrint(ByVal grid As DataGridView, ByVal preview As Boolean, ByVal withTitle As Boolean, ByVal title As String, ByVal subTitle As String)
    End Sub
End Class
