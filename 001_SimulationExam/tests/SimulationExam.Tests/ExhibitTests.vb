''' <summary>
''' Checks where the exhibit form places each question's picture and when it shows the timer.
''' Pictures are written beside the program and named in Questions rows. Each RunProgram step drives
''' the launcher, mode page and exhibit form, and the following step checks the form that was
''' opened.
''' </summary>
Public Class ExhibitTests

    ''' <summary>
    ''' Only the size matters, and the name is the one an ExhibitPath row gives.
    ''' </summary>
    Private Shared Sub NewPicture(ByVal name As String, ByVal width As Integer, ByVal height As Integer)
        Using picture As New Bitmap(width, height)
            picture.Save(IO.Path.Combine(Folder, name), Imaging.ImageFormat.Png)
        End Using
    End Sub

    ''' <summary>
    ''' Goes the user's way: the QId is picked by its exact text, the report choice is set, and then
    ''' Exhibit is clicked.
    ''' </summary>
    Private Shared Sub ShowExhibit(ByVal qid As String, ByVal previousReport As Boolean)
        Dim mode As frmmode = OpenForm(Of frmmode)()
        mode.cboqid.SelectedIndex = mode.cboqid.FindStringExact(qid)
        mode.rdoprevreport.Checked = previousReport
        mode.butexhibit.PerformClick()
    End Sub

    <Fact>
    Public Sub Exhibit_shows_the_question_picture_centred_in_the_panel()
        NewPicture("wide.png", 447, 325)
        NewPicture("tall.png", 447, 511)
        NewPicture("taller.png", 447, 700)
        NewPicture("wider.png", 900, 325)
        NewDatabase("INSERT INTO Questions (QId, ExhibitPath) VALUES (7, 'wide.png'), (8, 'tall.png'), (9, 'taller.png'), (10, 'wider.png')")
        RunProgram({}, Sub()
                       OpenForm(Of frmexnetsim)().rdoexsim.Checked = True
                       OpenForm(Of frmexnetsim)().butnext.PerformClick()
                   End Sub,
                   Sub() ShowExhibit("7", False),
                   Sub()
                       Dim exhibit As frmexhibit = OpenForm(Of frmexhibit)()
                       Assert.Equal("7", exhibit.lblqid.Text)
                       ' The 447-wide picture keeps x 156 in each step but the last, so only its
                       ' height moves it.
                       Assert.Equal(New Point(156, 42), exhibit.picexhibit.Location)
                       Assert.True(exhibit.lbltime.Visible)
                       exhibit.butclose.PerformClick()
                   End Sub,
                   Sub()
                       ' Single in the next step's OpenForm would throw if the closed exhibit were
                       ' still open.
                       Assert.Empty(Application.OpenForms.OfType(Of frmexhibit)())
                       ShowExhibit("8", True)
                   End Sub,
                   Sub()
                       Dim exhibit As frmexhibit = OpenForm(Of frmexhibit)()
                       Assert.Equal("8", exhibit.lblqid.Text)
                       ' (409 - 511) / 2 + 100
                       Assert.Equal(New Point(156, 49), exhibit.picexhibit.Location)
                       Assert.False(exhibit.lbltime.Visible)
                       exhibit.butclose.PerformClick()
                       ShowExhibit("9", True)
                   End Sub,
                   Sub()
                       ' A picture taller or wider than the panel starts at its top or left edge.
                       Assert.Equal(New Point(156, 0), OpenForm(Of frmexhibit)().picexhibit.Location)
                       OpenForm(Of frmexhibit)().butclose.PerformClick()
                       ShowExhibit("10", True)
                   End Sub,
                   Sub()
                       ' The 900-wide picture starts at the left edge, yet keeps the y of 42 that
                       ' the 325-high one has.
                       Assert.Equal(New Point(0, 42), OpenForm(Of frmexhibit)().picexhibit.Location)
                       ' Exit ends the program, as RunProgram requires after the last step.
                       OpenForm(Of frmmode)().butexit.PerformClick()
                   End Sub)
    End Sub
End Class
