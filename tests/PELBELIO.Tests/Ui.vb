Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test's steps on a thread of its own, which is the program's UI thread for that test (its
' forms' default instances live there), from the state a login to Gauteng leaves (but the user code,
' as the program starts it), then disposes the
' forms it left open. A message box the steps do not answer themselves fails the test.
Friend Module Ui

    Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        g_user = "admin"
        g_usercode = 8
        gcaptureID = 1
        gProvCD = "7"
        gYear = Today.Year
        gEmisnumber = 0
        gStatus = 0
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    Using unexpected As New Dialogs() With {.Patience = 2000}
                        steps()
                        If unexpected.Shown.Count > 0 Then Throw New Exception("Unexpected message: " & unexpected.Shown(0))
                    End Using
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

    ' Rows of a query on the test database, its values given as parameters (?).
    Function Query(ByVal sql As String, ByVal ParamArray values As Object()) As DataTable
        Dim rows As New DataTable()
        Using connection As New SqliteConnection("Data Source=" & DataAccess.dbPath & ";Version=3;")
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                For Each value As Object In values
                    command.Parameters.Add(New SqliteParameter() With {.Value = value})
                Next
                Using adapter As New SqliteDataAdapter(command)
                    adapter.Fill(rows)
                End Using
            End Using
        End Using
        Return rows
    End Function

    ' A centre in the test database.
    Sub AddCentre(ByVal emis As Integer, ByVal name As String, ByVal province As Integer)
        Query("INSERT INTO tbl_General_Information (NatEmis, ProvinceCD, Centres_Name, CentreType) VALUES (?, ?, ?, 1)", emis, province, name)
    End Sub

    ' A control of a form by its name, for those the form keeps private.
    Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ' Raises a control's event as the user's action would, through its protected On... method.
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ' Clicks a cell of a list grid as the user does: the grid's Click comes before the cell's.
    Sub ClickCell(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Raise(grid, "OnClick", EventArgs.Empty)
        Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(column, row))
    End Sub

    ' Enters a value in a sheet cell (row and column from 1) as the user does.
    Sub Enter(ByVal grid As AxFPSpread.AxvaSpread, ByVal row As Integer, ByVal col As Integer, ByVal value As Object)
        grid.Rows(row - 1).Cells(col - 1).Value = value
    End Sub

    ' A sheet cell's value as the pages read it.
    Function Cell(ByVal grid As AxFPSpread.AxvaSpread, ByVal row As Integer, ByVal col As Integer) As String
        grid.Row = row
        grid.Col = col
        Return grid.Value.ToString()
    End Function

    ' The texts of one column of a list grid, top to bottom.
    Function Column(ByVal grid As DataGridView, ByVal index As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(index).Value)).ToArray()
    End Function
End Module

' Answers, in turn, the modal boxes the program opens while it is alive (a Yes/No/OK result, or
' text typed into an input box before OK), and keeps the text each one showed.
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly replies As Queue(Of Object)
    Private Shared ReadOnly answered As New HashSet(Of Form)
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents clock As New Timer With {.Interval = 20}

    Public Sub New(ByVal ParamArray replies As Object())
        Me.replies = New Queue(Of Object)(replies)
        clock.Start()
    End Sub

    Private Sub clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles clock.Tick
        ' A dialog shown again (a common dialog keeps its window) is a new box.
        answered.RemoveWhere(Function(f) Not f.Visible)
        seen.RemoveWhere(Function(f) Not f.Visible)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not answered.Contains(f)).ToList()
            ' A patient one leaves a box a whole tick for the test's own answers.
            If seen.Add(box) AndAlso clock.Interval > 20 Then Continue For
            answered.Add(box)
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

    ' How long a box waits before this answers it, in milliseconds.
    Public WriteOnly Property Patience As Integer
        Set(ByVal value As Integer)
            clock.Interval = value
        End Set
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        clock.Dispose()
    End Sub
End Class
