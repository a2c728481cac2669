''' <summary>
''' Shows the exhibit picture for question gintqid inside a scrolling panel.
''' </summary>
Public Class frmexhibit
    Private TempImage As Image  'saving the orignal size of the image
    Private ImagePath As String = ""
    Private picWidth As Integer = 0
    Private picHeight As Integer = 0

    Public Sub butclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butclose.Click
        Me.Close()
        Me.Dispose(False)
    End Sub
    Private Sub getconn()
        Call opencon()
    End Sub

    ''' <summary>
    ''' fetch_image must run first because it sets the path that Load reads. The size is read after
    ''' Load, since AutoSize makes the picture box match the image.
    ''' </summary>
    Private Sub frmexhibit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call getconn()
        Call fetch_image()
        picexhibit.Load(ImagePath)
        picWidth = picexhibit.Width
        picHeight = picexhibit.Height

        Call CenterPicture(Panel1, picexhibit, picWidth, picHeight)

        If (gblnrevbutclk = True) Or (gblnResOpen = True) Then
            lbltime.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Sizes ctrl2 to wt by ht and centres it in ctrl1. Example: a 447x325 picture in the 758x409
    ''' panel gets Left 156 and Top 42. Left and Top are never below 0, since the panel scrolls only to
    ''' the right and down.
    ''' </summary>
    Private Sub CenterPicture(ByVal ctrl1 As Control, ByVal ctrl2 As Control, ByVal wt As Integer, ByVal ht As Integer)
        Dim dblleft As Double
        Dim dbltop As Double

        ctrl2.Width = wt
        ctrl2.Height = ht

        If ctrl2.Height > ctrl1.Height Then

            'picture taller than the panel
            dblleft = (ctrl1.Width - ctrl2.Width) / 2
            dbltop = (ctrl1.Height - ctrl2.Height) / 2


            ctrl2.Left = Math.Max(dblleft, 0)
            ' Here the centred top is negative, so 100 is added to it; a top still above the panel
            ' becomes 0.
            ctrl2.Top = Math.Max(dbltop + 100, 0)
        Else
            dblleft = (ctrl1.Width - ctrl2.Width) / 2
            dbltop = (ctrl1.Height - ctrl2.Height) / 2

            ctrl2.Left = Math.Max(dblleft, 0)
            ctrl2.Top = dbltop

        End If
    End Sub
    Private Sub fetch_image()
        Dim dtrfetch As OleDb.OleDbDataReader
        Dim cmdfetch As OleDb.OleDbCommand
        lblqid.Text = gintqid
        ' OleDb parameters bind by position, so the "?" name is only a placeholder.
        cmdfetch = New OleDb.OleDbCommand("SELECT ExhibitPath FROM Questions where QId  = ?", con)
        cmdfetch.Parameters.AddWithValue("?", gintqid)
        dtrfetch = cmdfetch.ExecuteReader()
        If dtrfetch.HasRows Then
            dtrfetch.Read()
            'store image URL in a variable
            ImagePath = IO.Path.Combine(My.Application.Info.DirectoryPath, dtrfetch("ExhibitPath"))

        End If
        dtrfetch.Close()
    End Sub

    Private Sub resize_pic()
        Dim mheight As Integer
        Dim mwidth As Integer
        Dim pheight As Integer
        Dim pwidth As Integer
        Dim ratio As Single

        picexhibit.SizeMode = PictureBoxSizeMode.Normal

        pheight = picexhibit.Height
        pwidth = picexhibit.Width
        Call fetch_image()
        mheight = TempImage.Height
        mwidth = TempImage.Width
        'start with a default ratio of 1
        'Do not want to resize if both image height and width
        'are shorter than your PictureBox
        ratio = 1
        If mheight > pheight Then
            ratio = pheight / mheight
        End If
        'Apply vertical ratio if image width is not within the boundary
        If mwidth * ratio > pwidth Then
            ratio = pwidth / mwidth
        End If
        'set the source image to your temporary image


        picexhibit.Image = TempImage

    End Sub


End Class
