''' <summary>
''' Adds one standard access rule for the device.
''' </summary>
Public Class frmaclrule

    Private Sub butok_Click(sender As System.Object, e As System.EventArgs) Handles butok.Click
        Dim cmdrule As New OleDb.OleDbCommand("INSERT INTO access_list (acl_num, ip_add, wildcard_mask, deny, ref_devce) VALUES (?, ?, ?, ?, ?)", con)
        cmdrule.Parameters.AddWithValue("?", CInt(nudaclnum.Value))
        cmdrule.Parameters.AddWithValue("?", txtsrcip.Text)
        cmdrule.Parameters.AddWithValue("?", txtwildcard.Text)
        cmdrule.Parameters.AddWithValue("?", rdodeny.Checked)
        cmdrule.Parameters.AddWithValue("?", frmadditionaltask.functoret_devnumfrom_routdevtable(deviceused))
        cmdrule.ExecuteNonQuery()
        Close()
    End Sub

    Private Sub butcancel_Click(sender As System.Object, e As System.EventArgs) Handles butcancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' The Additional Tasks dialog disposed itself when it opened this editor, so it opens again,
    ''' and shows the list with the new rule.
    ''' </summary>
    Private Sub frmaclrule_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim fradditionaltask As New frmadditionaltask("acl")
        fradditionaltask.Show()
    End Sub
End Class
