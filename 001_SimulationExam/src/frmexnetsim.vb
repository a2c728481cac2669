''' <summary>
''' Offers a choice between running an external simulator and opening the mode form, plus going back
''' to the single-user form or quitting.
''' </summary>
Public Class frmexnetsim

    Private Sub butback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butback.Click
        Dim frmsingleuser1 As New frmsingleuser
        frmsingleuser1.Show()
        Me.Close()
        Me.Dispose(False)
    End Sub

    Private Sub butnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butnext.Click
        If rdonetsim.Checked Then
            'Launch NetSim
            Dim pr As New Process()
            Dim psinfo As ProcessStartInfo

            psinfo = New ProcessStartInfo(IO.Path.Combine(My.Application.Info.DirectoryPath, "CCNASim-Demo.exe"), "cbtdemo")
            ' The form stays hidden while the simulator runs; WaitForExit blocks this thread until
            ' the process ends, and then the form is shown again.
            Me.Hide()

            pr.StartInfo = psinfo
            pr.Start()
            pr.WaitForExit()
            pr.Dispose()
            Me.Show()

        ElseIf rdoexsim.Checked Then
            Dim frmmode1 As New frmmode
            frmmode1.rdoprevreport.Visible = True
            frmmode1.Show()
            Me.Close()
            Me.Dispose(False)
        End If

    End Sub

    Private Sub butexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butexit.Click
        ' Ends the whole application, not only this form.
        Application.Exit()
    End Sub
End Class
