''' <summary>
''' What the dialog and its editors share: the database, the device being configured and the names
''' of its tables.
''' </summary>
Public Module modglobal
    Public con As OleDb.OleDbConnection
    Public deviceused As String
    Public rdevtble As String
    Public rvblestble As String
    Public riptbl As String
    ''' <summary>
    ''' True while an editor opened from the dialog is open.
    ''' </summary>
    Public blnbutendis As Boolean
    Public blnisfrunning As Boolean

    ''' <summary>
    ''' A serial (WAN) interface stored in its short form, such as S0/0/0, s0/1 or Se0/0/1, comes
    ''' back as Serial0/0/0, Serial0/1 or Serial0/0/1; any other name comes back as it is.
    ''' </summary>
    Public Function functocheck_waninterfaces(ByVal str_interface As String) As String
        Return Text.RegularExpressions.Regex.Replace(str_interface, "^[Ss][Ee]?(?=\d)", "Serial")
    End Function

    ''' <summary>
    ''' Saves the device's value of one Config_Variable row of the variables table.
    ''' </summary>
    Public Sub save_variable(ByVal strvariable As String, ByVal strvalue As String)
        Dim cmdsave As New OleDb.OleDbCommand("UPDATE " & rvblestble & " SET [" & deviceused & "] = ? WHERE Config_Variable = ?", con)
        cmdsave.Parameters.AddWithValue("?", strvalue)
        cmdsave.Parameters.AddWithValue("?", strvariable)
        cmdsave.ExecuteNonQuery()
    End Sub
End Module
