''' <summary>
''' A page between launcher visits: the launcher's Back opens it, its Next opens a new launcher and
''' closes itself, and its Exit ends the program.
''' </summary>
Public Class frmsingleuser

    Private Sub butnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butnext.Click
        Dim frmexnetsim1 As New frmexnetsim
        frmexnetsim1.Show()
        Me.Close()
        Me.Dispose(False)
    End Sub

    Private Sub butexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butexit.Click
        Application.Exit()
    End Sub
End Class
