Imports Mono.Data.Sqlite

' The forms share one message loop, so the tests take turns.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program under test (the exe that the test project is named after) through its own
''' start, its entry point, and takes one step a timer tick on the forms then open. Fails when a
''' step fails, or when the steps are done and the program has not ended.
''' </summary>
Public Module ProgramRunner
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly Program As String = GetType(ProgramRunner).Assembly.GetName().Name.Replace(".Tests", "")

    Public Sub RunProgram(ByVal args As String(), ByVal ParamArray steps As Action())
        Dim failure As Exception = Nothing
        Dim taken As Integer = 0
        Dim pending As Timer = Nothing
        Dim takeNext As Action = Nothing
        ' Each step has a timer of its own, started before the step runs, so that the next step
        ' also runs while a step waits in a modal message box.
        takeNext =
            Sub()
                Dim ticker As New Timer With {.Interval = 300}
                AddHandler ticker.Tick,
                    Sub()
                        ticker.Dispose()
                        Try
                            taken += 1
                            If taken > steps.Length Then Throw New Xunit.Sdk.XunitException("the program did not end")
                            takeNext()
                            steps(taken - 1)()
                        Catch ex As Exception
                            failure = If(failure, ex)
                            Application.Exit()
                        End Try
                    End Sub
                pending = ticker
                ticker.Start()
            End Sub
        takeNext()
        Try
            Reflection.Assembly.Load(Program).EntryPoint.Invoke(Nothing, New Object() {args})
        Catch ex As Reflection.TargetInvocationException
            failure = If(failure, ex.InnerException)
        End Try
        pending.Dispose()
        If failure IsNot Nothing Then Throw failure
        Assert.Equal(steps.Length, taken)
    End Sub

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' A new database beside the program, made from its shipped schema, with the given rows. The
    ''' program's connection is dropped, so that it opens the new file.
    ''' </summary>
    Public Sub NewDatabase(ByVal ParamArray rows As String())
        Dim file As String = Path.Combine(Folder, Program & ".mdb")
        IO.File.Delete(file)
        con = Nothing
        Using db As New SqliteConnection("Data Source=" & file)
            db.Open()
            For Each sql As String In {IO.File.ReadAllText(Path.Combine(Folder, Program & ".sql"))}.Concat(rows)
                Using cmd As New SqliteCommand(sql, db)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub
End Module
