''' <summary>
''' Follows the launcher's three ways out. The network simulator is started while the launcher
''' hides. The exam simulator replaces the launcher with the mode page. Back passes through the
''' single-user page and returns. Every test ends the program itself, since RunProgram fails when
''' the steps are done and the program still runs.
''' </summary>
Public Class LauncherTests

    <Fact>
    Public Sub Start_opens_on_the_launcher()
        RunProgram({}, Sub()
                       Dim launcher As frmexnetsim = OpenForm(Of frmexnetsim)()
                       Assert.Equal(1, Application.OpenForms.Count)
                       Assert.True(launcher.Visible)
                       launcher.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub NetworkSimulator_runs_the_simulator_while_the_launcher_is_hidden()
        Dim simulatorOutput As String = Path.Combine(Folder, "CCNASim-Demo.txt")
        Dim shown As New List(Of String)
        ' Deleting the output first makes File.Exists tell whether this click ran the simulator.
        File.Delete(simulatorOutput)
        RunProgram({}, Sub()
                       Dim launcher As frmexnetsim = OpenForm(Of frmexnetsim)()
                       AddHandler launcher.VisibleChanged, Sub() shown.Add(launcher.Visible & " " & File.Exists(simulatorOutput))
                       launcher.rdonetsim.Checked = True
                       launcher.butnext.PerformClick()
                       ' Both changes happen inside the click: the launcher hides before the
                       ' simulator has written its file, and shows again only once the file
                       ' exists.
                       Assert.Equal({"False False", "True True"}, shown)
                       Assert.Equal("cbtdemo", File.ReadAllText(simulatorOutput))
                       launcher.butexit.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExamSimulator_opens_the_mode_page_and_closes_the_launcher()
        ' A schema-only database is enough, because the mode page's Load only needs the Questions
        ' table to exist.
        NewDatabase()
        RunProgram({}, Sub()
                       OpenForm(Of frmexnetsim)().rdoexsim.Checked = True
                       OpenForm(Of frmexnetsim)().butnext.PerformClick()
                   End Sub,
                   Sub()
                       Assert.Empty(Application.OpenForms.OfType(Of frmexnetsim)())
                       Assert.True(OpenForm(Of frmmode)().rdoprevreport.Visible)
                       OpenForm(Of frmmode)().butexit.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub Back_goes_to_the_single_user_page_whose_Next_brings_the_launcher_back()
        RunProgram({}, Sub() OpenForm(Of frmexnetsim)().butback.PerformClick(),
                   Sub()
                       Assert.Empty(Application.OpenForms.OfType(Of frmexnetsim)())
                       OpenForm(Of frmsingleuser)().butnext.PerformClick()
                   End Sub,
                   Sub()
                       Assert.Empty(Application.OpenForms.OfType(Of frmsingleuser)())
                       OpenForm(Of frmexnetsim)().butexit.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub Exit_closes_every_form_and_ends_the_program()
        RunProgram({}, Sub() OpenForm(Of frmexnetsim)().butexit.PerformClick())
        ' This is checked after RunProgram returns, when the message loop has ended.
        Assert.Equal(0, Application.OpenForms.Count)
    End Sub
End Class
