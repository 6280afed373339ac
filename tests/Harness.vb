Imports System.Reflection
Imports System.Threading

' Each test runs on its own STA thread, so it gets its own default form instances (My.Forms), in its own copy of
' the shipped data, and every window it leaves is closed.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Harness
    Public ReadOnly Repo As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))
    Public ReadOnly Documents As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

    ' Makes a run folder from the shipped data (the start script's own preparation) and works in it.
    Function NewRun() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "run-" & Guid.NewGuid().ToString("N"))
        Shell("bash " & Path.Combine(Repo, "src/データ/prepare.sh") & " " & dir, AppWinStyle.Hide, True)
        Environment.CurrentDirectory = dir
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Repo, "stubs/bin") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return dir
    End Function

    ' Runs a test body on a fresh STA thread in a fresh run folder; rethrows what it threw.
    Sub OnUi(body As Action)
        Dim failure As Exception = Nothing
        Dim th As New Thread(Sub()
                                 Try
                                     NewRun()
                                     body()
                                 Catch ex As Exception
                                     failure = ex
                                 Finally
                                     For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                         f.Dispose()
                                     Next
                                 End Try
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.Start()
        th.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ' The program's default form instances of this thread.
    Function Forms() As わりあてーる体験版.My.MyProject.MyForms
        Return わりあてーる体験版.My.MyProject.Forms
    End Function

    ' Starts as a user does: LoginForm1, then OK; returns 登録.
    Function Start() As 登録
        Forms.LoginForm1.Show()
        Forms.LoginForm1.OK.PerformClick()
        Application.DoEvents()
        Return Forms.登録
    End Function

    ' Whole years of age today.
    Function Age(birth As Date) As String
        Dim years = Date.Today.Year - birth.Year
        If Date.Today < birth.AddYears(years) Then years -= 1
        Return years.ToString()
    End Function

    ' Raises a control's event the way Windows Forms does, through its On<Event> method.
    Sub Fire(c As Control, name As String, e As EventArgs)
        c.GetType().GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ' Runs action and answers each modal window it shows, in turn: a DialogResult answers a message box,
    ' an Action(Of Form) works another dialog. Returns the message boxes' texts.
    Function Answer(action As Action, ParamArray replies() As Object) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim nextReply = 0
        Dim tm As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                    If Not f.Modal OrElse Not f.Visible OrElse seen.Contains(f) Then Continue For
                                    seen.Add(f)
                                    Dim reply = If(nextReply < replies.Length, replies(nextReply), DialogResult.OK)
                                    nextReply += 1
                                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                    If text IsNot Nothing Then
                                        texts.Add(CStr(text.GetValue(f)))
                                        f.DialogResult = If(TypeOf reply Is DialogResult, reply, DialogResult.OK)
                                    ElseIf TypeOf reply Is Action(Of Form) Then
                                        CType(reply, Action(Of Form))(f)
                                    Else
                                        f.Close()
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
        Return texts
    End Function

    ' Reads rows of the run folder's H21 database straight from the file, to check what a job wrote.
    Function Query(sql As String, ParamArray values() As Object) As DataTable
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=C:/わりあてーる体験版/わりあてーる体験版_H21FY_.mdb")
            Dim adp As New Mono.Data.Sqlite.SqliteDataAdapter(sql, cn)
            For Each v In values
                adp.SelectCommand.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = v})
            Next
            Dim t As New DataTable
            adp.Fill(t)
            Return t
        End Using
    End Function
End Module
