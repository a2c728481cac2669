''' <summary>
''' Edits the device's Host Name, Banner and Enable Secret Password.
''' </summary>
Public Class frmdevproperties

    Private Sub frmdevproperties_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        txthostname.Text = frmadditionaltask.fetch_devicehostname()
        txtbanner.Text = frmadditionaltask.fetch_bannername()
        txtsecretpass.Text = frmadditionaltask.fetch_secret_password()
    End Sub

    Private Sub butok_Click(sender As System.Object, e As System.EventArgs) Handles butok.Click
        save_variable("hostname", txthostname.Text)
        save_variable("banner", txtbanner.Text)
        save_variable("user_pass", txtsecretpass.Text)
        Close()
    End Sub

    Private Sub butcancel_Click(sender As System.Object, e As System.EventArgs) Handles butcancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Lets the Additional Tasks dialog close again and enable its buttons.
    ''' </summary>
    Private Sub frmdevproperties_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        blnbutendis = False
    End Sub
End Class
