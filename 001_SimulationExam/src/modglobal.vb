''' <summary>
''' What the forms share: the database connection and the question being shown.
''' </summary>
Public Module modglobal
    Public con As OleDb.OleDbConnection
    Public gintqid As Integer
    Public gblnrevbutclk As Boolean
    Public gblnResOpen As Boolean

    ''' <summary>
    ''' The program's database, a file beside the exe.
    ''' </summary>
    Public ReadOnly Property strconn() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(My.Application.Info.DirectoryPath, "SimulationExam.mdb")
        End Get
    End Property

    ''' <summary>
    ''' Opens con on the program's database, unless it is open already.
    ''' </summary>
    Public Sub opencon()
        If con Is Nothing Then
            con = New OleDb.OleDbConnection(strconn)
            con.Open()
        End If
    End Sub
End Module
