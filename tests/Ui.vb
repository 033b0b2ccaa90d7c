Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

' Starts the program as its own start does (My.MyApplication, which shows frmMain) in the current
' working folder, and plays a test's steps on the program's UI thread, one step per timer tick.
' Message boxes are modal: each one is recorded as "caption: text" and closed with the next of
' the given answers (OK when none is left).
Friend Module Ui
    Friend Boxes As New List(Of String)
    Private Answers As Queue(Of DialogResult)
    Private Steps As Queue(Of Action)
    Private Failure As Exception

    ' A new empty working folder: the program keeps 10by10.mdb and its licence folder there.
    Friend Sub NewFolder()
        Dim d As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(d)
        Environment.CurrentDirectory = d
    End Sub

    Friend Function Main() As frmMain
        Return Application.OpenForms.OfType(Of frmMain)().LastOrDefault()
    End Function

    Friend Function Dialog(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

    Friend Sub Start(ByVal answers() As DialogResult, ByVal ParamArray steps() As Action)
        Boxes.Clear()
        Failure = Nothing
        Ui.Answers = New Queue(Of DialogResult)(answers)
        Ui.Steps = New Queue(Of Action)(steps)
        Dim th As New Thread(AddressOf RunProgram)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        If Not th.Join(60000) Then Throw New TimeoutException("the program did not end")
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message & vbLf & Failure.StackTrace, Failure)
        Assert.Empty(Ui.Steps)
    End Sub

    Private Sub RunProgram()
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, AddressOf Tick
        t.Start()
        Try
            Dim app As New _10_multiplied_by_10.My.MyApplication
            app.Run(New String() {})
        Catch ex As Exception
            Failure = ex
        End Try
        t.Stop()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" Then
                Boxes.Add(f.Text & ": " & f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                Exit Sub
            ElseIf f.GetType().Name = "ThreadExceptionDialog" Then
                Fail(New Exception("the program raised an unhandled exception"))
                Exit Sub
            End If
        Next
        If Steps.Count > 0 AndAlso Main() IsNot Nothing AndAlso Main().IsHandleCreated Then
            Dim s As Action = Steps.Dequeue()
            ' Posted, so that a step that opens a modal dialog does not hold up this timer.
            Main().BeginInvoke(New Action(Sub()
                                              Try
                                                  s()
                                              Catch ex As Exception
                                                  Fail(ex)
                                              End Try
                                          End Sub))
        End If
    End Sub

    Private Sub Fail(ByVal ex As Exception)
        If Failure Is Nothing Then Failure = ex
        Application.Exit()
    End Sub

    ' Changes the program's database straight through SQLite, the values bound to "?" in order.
    Friend Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using cn As New SqliteConnection("Data Source=.\10by10.mdb"), cm As New SqliteCommand(sql, cn)
            For Each v As Object In values
                cm.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            cn.Open()
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ' Reads the program's database straight through SQLite: one "a|b|c" line per row.
    Friend Function Rows(ByVal sql As String) As List(Of String)
        Dim list As New List(Of String)
        Using cn As New SqliteConnection("Data Source=.\10by10.mdb")
            cn.Open()
            Using cm As New SqliteCommand(sql, cn), rd As SqliteDataReader = cm.ExecuteReader()
                While rd.Read()
                    list.Add(String.Join("|", Enumerable.Range(0, rd.FieldCount).Select(Function(i) rd.GetValue(i).ToString())))
                End While
            End Using
        End Using
        Return list
    End Function
End Module
