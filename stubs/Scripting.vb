' Stand-in for the Scripting runtime (FileSystemObject), declared only: the database screen keeps
' fields of these types and never uses them.
Namespace Global.Scripting

    Public Class FileSystemObject
    End Class

    Public Class Folder
    End Class

    Public Class File
    End Class
End Namespace
