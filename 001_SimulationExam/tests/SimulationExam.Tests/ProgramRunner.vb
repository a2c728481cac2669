Imports System.IO
Imports Mono.Data.Sqlite

' The forms share one message loop, so the tests take turns.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program through its own start, the exe's entry point, and takes one step a timer tick
''' on the forms then open. Fails when a step fails, or when the steps are done and the program
''' has not ended.
''' </summary>
Public Module ProgramRunner
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    Public Sub RunProgram(ByVal ParamArray steps As Action())
        Dim failure As Exception = Nothing
        Dim taken As Integer = 0
        Dim ticker As New Timer With {.Interval = 300}
        AddHandler ticker.Tick,
            Sub()
                Try
                    taken += 1
                    If taken > steps.Length Then Throw New Xunit.Sdk.XunitException("the program did not end")
                    steps(taken - 1)()
                Catch ex As Exception
                    failure = ex
                    ticker.Stop()
                    Application.Exit()
                End Try
            End Sub
        ticker.Start()
        GetType(frmexnetsim).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        ticker.Dispose()
        If failure IsNot Nothing Then Throw failure
        Assert.Equal(steps.Length, taken)
    End Sub

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' A new database beside the program, made from the shipped schema, with the given rows.
    ''' </summary>
    Public Sub NewDatabase(ByVal ParamArray rows As String())
        Dim file As String = Path.Combine(Folder, "SimulationExam.mdb")
        IO.File.Delete(file)
        con = Nothing
        Using db As New SqliteConnection("Data Source=" & file)
            db.Open()
            For Each sql As String In {IO.File.ReadAllText(Path.Combine(Folder, "SimulationExam.sql"))}.Concat(rows)
                Using cmd As New SqliteCommand(sql, db)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Sub NewPicture(ByVal name As String, ByVal width As Integer, ByVal height As Integer)
        Using picture As New Bitmap(width, height)
            picture.Save(Path.Combine(Folder, name), Imaging.ImageFormat.Png)
        End Using
    End Sub
End Module
