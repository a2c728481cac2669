''' <summary>
''' Chooses how the exam opens and which question's exhibit to show.
''' </summary>
Public Class frmmode

    ''' <summary>
    ''' Fills cboqid with every QId of Questions in ascending order; opencon opens con only when it
    ''' is Nothing, so the forms share one connection.
    ''' </summary>
    Private Sub frmmode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtqid As New DataTable
        Call opencon()
        Dim daqid As New OleDb.OleDbDataAdapter("SELECT QId FROM Questions ORDER BY QId", con)
        daqid.Fill(dtqid)
        cboqid.DataSource = dtqid
        cboqid.DisplayMember = "QId"
    End Sub

    Private Sub butback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butback.Click
        Dim frmexnetsim1 As New frmexnetsim
        frmexnetsim1.Show()
        Me.Close()
        Me.Dispose(False)
    End Sub

    Private Sub butexhibit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butexhibit.Click
        ' Both globals are set before the exhibit form is created, and that form follows cboqid
        ' and rdoprevreport.
        gintqid = cboqid.Text
        gblnResOpen = rdoprevreport.Checked
        Dim frmexhibit1 As New frmexhibit
        frmexhibit1.Show()
    End Sub

    Private Sub butexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butexit.Click
        ' Closes every open form and ends the program.
        Application.Exit()
    End Sub
End Class
