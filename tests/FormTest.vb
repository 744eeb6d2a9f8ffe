<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test works in a new folder holding FAST.mdb and Odal.mdb made from the shipped scripts,
' and the windows it leaves open are closed after it.
Public MustInherit Class FormTest
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly _start As String = Environment.CurrentDirectory

    Protected Sub New()
        Directory.CreateDirectory(_folder)
        For Each name As String In New String() {"FAST", "Odal"}
            Run(name, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name & ".sql")))
        Next
        Environment.CurrentDirectory = _folder
    End Sub

    Private Function Open(ByVal database As String) As Mono.Data.Sqlite.SqliteConnection
        Dim connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(_folder, database & ".mdb"))
        connection.Open()
        Return connection
    End Function

    ' Runs SQL on FAST.mdb or Odal.mdb, the values bound to its ? markers in order.
    Protected Sub Run(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object)
        Using connection As Mono.Data.Sqlite.SqliteConnection = Open(database)
            Using command As New Mono.Data.Sqlite.SqliteCommand(sql, connection)
                For Each value As Object In values
                    command.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = value})
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' The rows a query gives, each as its cells joined by "|", NULL as empty.
    Protected Function Rows(ByVal database As String, ByVal sql As String) As List(Of String)
        Dim result As New List(Of String)()
        Using connection As Mono.Data.Sqlite.SqliteConnection = Open(database)
            Using reader As IDataReader = New Mono.Data.Sqlite.SqliteCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    Dim cells(reader.FieldCount - 1) As Object
                    reader.GetValues(cells)
                    result.Add(String.Join("|", cells))
                End While
            End Using
        End Using
        Return result
    End Function

    ' The grid's rows, as Rows gives them, for the columns named.
    Protected Shared Function Listed(ByVal table As DataTable, ByVal ParamArray columns() As String) As List(Of String)
        Return table.Rows.Cast(Of DataRow)().Select(Function(row) String.Join("|", columns.Select(Function(c) row(c)))).ToList()
    End Function

    Protected Shared Function Shown(Of T As Form)(ByVal form As T) As T
        form.Show()
        Return form
    End Function

    Protected Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ' Clicks the button, closing the message box it shows; gives the box's text, or Nothing.
    Protected Shared Function Click(ByVal button As Button) As String
        Dim message As String = Nothing
        Using timer As New Timer() With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name.Contains("MessageBox"))
                    If box Is Nothing Then Return
                    message = box.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                        .Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(box))).First(Function(s) Not String.IsNullOrEmpty(s))
                    box.Close()
                End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return message
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
        Next
        Environment.CurrentDirectory = _start
        Directory.Delete(_folder, True)
    End Sub
End Class
