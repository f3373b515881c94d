Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test's steps on a thread of its own, which is the program's UI thread for that test (its
' forms' default instances live there), then disposes the forms it left open.
Friend Module Ui

    Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    steps()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        open.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' The visible form of that type, or Nothing.
    Function Showing(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso Not f.IsDisposed)
    End Function

    ' A new empty database from the shipped schema, with its first user; the program is pointed at it.
    Function NewDatabase() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "pelbelio-" & Guid.NewGuid().ToString("N") & ".mdb")
        SqliteConnection.CreateFile(path)
        Using connection As New SqliteConnection("Data Source=" & path & ";Version=3;")
            connection.Open()
            Using command As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PELBELIO.sql")), connection)
                command.ExecuteNonQuery()
            End Using
        End Using
        DataAccess.dbPath = path
        Return path
    End Function

    ' Rows of a query on the test database.
    Function Query(ByVal sql As String) As DataTable
        Return DataAccess.ExecuteSQL(sql)
    End Function
End Module

' Answers, in turn, the modal boxes the program opens while it is alive (a Yes/No/OK result, or
' text typed into an input box before OK), and keeps the text each one showed.
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly replies As Queue(Of Object)
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents clock As New Timer With {.Interval = 20}

    Public Sub New(ByVal ParamArray replies As Object())
        Me.replies = New Queue(Of Object)(replies)
        clock.Start()
    End Sub

    Private Sub clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles clock.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso answered.Add(f)).ToList()
            Dim message As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Shown.Add(If(message IsNot Nothing, CStr(message.GetValue(box)), box.Controls.OfType(Of Label)().Select(Function(l) l.Text).FirstOrDefault()))
            Dim reply As Object = If(replies.Count > 0, replies.Dequeue(), DialogResult.OK)
            If TypeOf reply Is String Then
                box.Controls.OfType(Of TextBox)().First().Text = CStr(reply)
                reply = DialogResult.OK
            End If
            box.DialogResult = CType(reply, DialogResult)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        clock.Dispose()
    End Sub
End Class
