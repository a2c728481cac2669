''' <summary>
''' Edits the device's user account: User Name, Password and Privilege Level.
''' </summary>
Public Class frmadduseraccount

    Private Sub frmadduseraccount_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        txtusername.Text = frmadditionaltask.fetch_username()
        txtpassword.Text = frmadditionaltask.fetch_secret_password()
        nudprivlevel.Value = frmadditionaltask.fetch_privilegelevel()
    End Sub

    ''' <summary>
    ''' The privilege level goes into the device's aaaservtbl row, which is added when the device
    ''' has none.
    ''' </summary>
    Private Sub butok_Click(sender As System.Object, e As System.EventArgs) Handles butok.Click
        save_variable("user_name", txtusername.Text)
        save_variable("user_pass", txtpassword.Text)
        Dim intdevno As Integer = frmadditionaltask.functoret_devnumfrom_routdevtable(deviceused)
        Dim cmdprivlevel As New OleDb.OleDbCommand("UPDATE aaaservtbl SET priv_level = ? WHERE dev_no = ?", con)
        cmdprivlevel.Parameters.AddWithValue("?", CInt(nudprivlevel.Value))
        cmdprivlevel.Parameters.AddWithValue("?", intdevno)
        If cmdprivlevel.ExecuteNonQuery() = 0 Then
            cmdprivlevel = New OleDb.OleDbCommand("INSERT INTO aaaservtbl (priv_level, dev_no) VALUES (?, ?)", con)
            cmdprivlevel.Parameters.AddWithValue("?", CInt(nudprivlevel.Value))
            cmdprivlevel.Parameters.AddWithValue("?", intdevno)
            cmdprivlevel.ExecuteNonQuery()
        End If
        Close()
    End Sub

    Private Sub butcancel_Click(sender As System.Object, e As System.EventArgs) Handles butcancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Lets the Additional Tasks dialog close again.
    ''' </summary>
    Private Sub frmadduseraccount_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        blnbutendis = False
    End Sub
End Class
