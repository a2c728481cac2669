''' <summary>
''' The Additional Tasks dialog, started as "CiscoConfProfSim MODE R1" on a database where R1's
''' column of the variables table is named in lower case.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Every value of R2 differs from R1's, so a grid showing the wrong device fails; the extra
    ''' rows run after the base ones, once the devices exist.
    ''' </summary>
    Private Shared Sub NewDevice(ByVal ParamArray rows As String())
        NewDatabase({"INSERT INTO Router_Devices (dev_no, dev_name) VALUES (1, 'R1'), (2, 'R2')",
                     "ALTER TABLE Router_Variables ADD COLUMN r1 TEXT",
                     "ALTER TABLE Router_Variables ADD COLUMN R2 TEXT",
                     "INSERT INTO Router_Variables VALUES ('hostname', 'Branch', 'Core'), ('banner', 'Keep out', 'Other'), " &
                     "('user_name', 'admin', 'oper'), ('user_pass', 'cisco', 'class')"}.Concat(rows).ToArray())
    End Sub

    ''' <summary>
    ''' Convert.ToString gives "" for Nothing and DBNull, so an empty cell compares as "".
    ''' </summary>
    Private Shared Function Row(ByVal grid As DataGridView, ByVal index As Integer) As String()
        Return grid.Rows(index).Cells.Cast(Of DataGridViewCell)().Select(Function(cell) Convert.ToString(cell.Value)).ToArray()
    End Function

    ''' <summary>
    ''' Looked up anew on each call, since the ACL editor closes the dialog and a new one opens in
    ''' its place.
    ''' </summary>
    Private Shared Function Dialog() As frmadditionaltask
        Return OpenForm(Of frmadditionaltask)()
    End Function

    <Fact>
    Public Sub DeviceProperties_are_listed_and_edited()
        NewDevice()
        ' The first argument picks the dialog's mode, here device properties, and the second picks
        ' the device.
        RunProgram({"ro", "R1"},
                   Sub()
                       ' Rows are numbered from 1 and read R1's column: Host Name from hostname,
                       ' then the banner, then the secret password from user_pass.
                       Assert.Equal({"1", "Host Name", "Branch"}, Row(Dialog().dgdeviceprop, 0))
                       Assert.Equal({"2", "Banner", "Keep out"}, Row(Dialog().dgdeviceprop, 1))
                       Assert.Equal({"3", "Enable Secret Password", "cisco"}, Row(Dialog().dgdeviceprop, 2))
                       Dialog().dgdeviceprop.Rows(1).Selected = True
                       Dialog().butedit.PerformClick()
                       ' Both buttons stay off while the editor is open.
                       Assert.False(Dialog().butadd.Enabled Or Dialog().butedit.Enabled)
                       ' Close while the editor is open leaves the dialog open, and the next steps
                       ' still find it.
                       Dialog().butclose.PerformClick()
                       Assert.Equal("Branch", OpenForm(Of frmdevproperties)().txthostname.Text)
                   End Sub,
                   Sub()
                       OpenForm(Of frmdevproperties)().txthostname.Text = "Edge"
                       ' OK saves the new host name into R1's column through save_variable, then
                       ' closes the editor.
                       OpenForm(Of frmdevproperties)().butok.PerformClick()
                   End Sub,
                   Sub()
                       Assert.Equal({"1", "Host Name", "Edge"}, Row(Dialog().dgdeviceprop, 0))
                       ' The editor's FormClosed cleared blnbutendis, and Edit is on again.
                       Assert.True(Dialog().butedit.Enabled)
                       Dialog().butclose.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub UserAccount_is_listed_and_saved_by_Edit_and_by_Add()
        NewDevice()
        RunProgram({"ua", "R1"},
                   Sub()
                       ' The grid holds the account row and a second row whose cells are all
                       ' empty.
                       Assert.Equal(2, Dialog().dgdeviceprop.Rows.Count)
                       ' The privilege reads 0 while no aaaservtbl row exists for R1.
                       Assert.Equal({"admin", "cisco", "0", "None"}, Row(Dialog().dgdeviceprop, 0))
                       Assert.Equal({"", "", "", ""}, Row(Dialog().dgdeviceprop, 1))
                       Dialog().dgdeviceprop.Rows(0).Selected = True
                       Dialog().butedit.PerformClick()
                       Assert.Equal("admin", OpenForm(Of frmadduseraccount)().txtusername.Text)
                       OpenForm(Of frmadduseraccount)().nudprivlevel.Value = 7
                       ' There is no aaaservtbl row for dev_no 1 yet, so the UPDATE changes 0 rows
                       ' and the INSERT adds one with level 7.
                       OpenForm(Of frmadduseraccount)().butok.PerformClick()
                   End Sub,
                   Sub()
                       Assert.Equal({"admin", "cisco", "7", "None"}, Row(Dialog().dgdeviceprop, 0))
                       Dialog().butclose.PerformClick()
                   End Sub)
        ' The same database runs again, so R1 now has its aaaservtbl row and OK goes through the
        ' UPDATE; Add edits the same single account, which row 0 shows replaced.
        RunProgram({"ua", "R1"},
                   Sub()
                       Dialog().butadd.PerformClick()
                       OpenForm(Of frmadduseraccount)().txtusername.Text = "guest"
                       OpenForm(Of frmadduseraccount)().txtpassword.Text = "letmein"
                       OpenForm(Of frmadduseraccount)().nudprivlevel.Value = 3
                       OpenForm(Of frmadduseraccount)().butok.PerformClick()
                   End Sub,
                   Sub()
                       Assert.Equal({"guest", "letmein", "3", "None"}, Row(Dialog().dgdeviceprop, 0))
                       Dialog().butclose.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub AccessRules_list_every_kind_of_list_and_Add_saves_a_standard_rule()
        ' Interface rows give the list number each interface uses inbound and outbound, with -1
        ' for none; R2's rows, e9 and list 9, must not show.
        NewDevice("INSERT INTO Router_Interfaces VALUES (1, 'e0', 5, -1), (1, 'e1', -1, -1), (1, 'e2', -1, 6), (1, 'e3', 5, 6), (2, 'e9', 1, 1)",
                  "INSERT INTO access_list VALUES (5, '0.0.0.0', '255.255.255.255', 1, 1), (6, '10.0.0.0', '0.0.0.255', 0, 1), (9, '1.1.1.1', '0.0.0.0', 0, 2)",
                  "INSERT INTO Ext_Aclist VALUES " &
                  "(100, 1, 0, 'ip', '0.0.0.0', '255.255.255.255', '-', 1, '0.0.0.0', '255.255.255.255', 'tcp', 0, 1), " &
                  "(101, 0, 1, '-', '0.0.0.0', '255.255.255.255', '-', 1, '10.1.1.1', '0.0.0.0', 'tcp', 80, 1), " &
                  "(102, 1, 0, '-', '10.2.2.2', '0.0.0.0', '-', 1, '0.0.0.0', '255.255.255.255', 'UA', 0, 1), " &
                  "(103, 0, 1, '-', '10.3.0.0', '0.0.255.255', '-', 1, '0.0.0.0', '255.255.255.255', 'udp', 53, 1), " &
                  "(104, 0, 0, '-', '10.4.0.0', '0.0.255.255', '-', 1, '10.5.0.0', '0.0.255.255', 'UA', 0, 1)",
                  "INSERT INTO Namd_Aclist VALUES ('BLOCK', 'UA', 'permit', '-', 'e1', 1)",
                  "INSERT INTO Namd_Aclist_Det VALUES " &
                  "(10, 1, 'ip', '10.6.6.6', '0.0.0.0', 'ip', '-', '0.0.0.0', '255.255.255.255', '-', '-', 1), " &
                  "(11, 1, 'tcp', '0.0.0.0', '255.255.255.255', '-', '-', '0.0.0.0', '255.255.255.255', '-', '-', 1), " &
                  "(12, 0, 'udp', '10.7.7.7', '0.0.0.0', '-', '-', '10.8.0.0', '0.0.255.255', '-', '-', 1)")
        ' This is the expected text for every standard and extended list here: e1, with -1 on both
        ' sides, is left out.
        Dim usedBy As String = " e0 inbound - e2 outbound e3 both inbound and outbound"
        RunProgram({"acl", "R1"},
                   Sub()
                       Dim lists As DataGridView = Dialog().dgdeviceprop
                       Dim rules As DataGridView = Dialog().dgaclprop
                       ' The 8 lists are R1's standard 5 and 6, extended 100 to 104 and the named
                       ' BLOCK; the 10 rules are 2 standard, 5 extended and 3 named.
                       Assert.Equal({8, 10}, {lists.Rows.Count, rules.Rows.Count})
                       Assert.Equal({"5", usedBy, "Standard", "-"}, Row(lists, 0))
                       Assert.Equal({"104", usedBy, "Extended", "-"}, Row(lists, 6))
                       Assert.Equal({"BLOCK", " e1 outbound", "Named Access-List", "-"}, Row(lists, 7))
                       Assert.Equal({"deny", "any", "-", "-", "-", "-", ""}, Row(rules, 0))
                       Assert.Equal({"permit", "10.0.0.0 0.0.0.255", "-", "-", "-", "-", ""}, Row(rules, 1))
                       Assert.Equal({"permit", "any", "any", "ip", "-", "-", ""}, Row(rules, 2))
                       Assert.Equal({"deny", "any", "10.1.1.1", "tcp 80", "-", "-", "-"}, Row(rules, 3))
                       Assert.Equal({"permit", "10.2.2.2", "any", "-", "-", "-", "-"}, Row(rules, 4))
                       Assert.Equal({"deny", "10.3.0.0 0.0.255.255", "any", "udp 53", "-", "-", "-"}, Row(rules, 5))
                       Assert.Equal({"deny", "10.4.0.0 0.0.255.255", "10.5.0.0 0.0.255.255", "-", "-", "-", "-"}, Row(rules, 6))
                       Assert.Equal({"deny", "10.6.6.6", "0.0.0.0 255.255.255.255", "ip", "", "", ""}, Row(rules, 7))
                       Assert.Equal({"deny", "any", "any", "tcp", "", "", ""}, Row(rules, 8))
                       Assert.Equal({"permit", "10.7.7.7", "10.8.0.0 0.0.255.255", "udp", "", "", ""}, Row(rules, 9))
                       Dialog().butadd.PerformClick()
                       ' Add on the access rules closes the dialog; the rule editor opens a new
                       ' one when it closes.
                       Assert.Empty(Application.OpenForms.OfType(Of frmadditionaltask)())
                   End Sub,
                   Sub()
                       Dim rule As frmaclrule = OpenForm(Of frmaclrule)()
                       rule.nudaclnum.Value = 7
                       rule.rdodeny.Checked = True
                       rule.txtsrcip.Text = "192.168.1.0"
                       rule.txtwildcard.Text = "0.0.0.255"
                       rule.butok.PerformClick()
                   End Sub,
                   Sub()
                       ' List 7 sorts between 6 and 100, so it is row 2 in both grids.
                       Assert.Equal({"7", usedBy, "Standard", "-"}, Row(Dialog().dgdeviceprop, 2))
                       Assert.Equal({"deny", "192.168.1.0 0.0.0.255", "-", "-", "-", "-", ""}, Row(Dialog().dgaclprop, 2))
                       Dialog().butclose.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub Mpls_lists_the_interfaces_but_loopbacks_and_Edit_opens_the_device_properties()
        ' Loopback0 is left out, and so is R2's S9/9, giving R1's four interfaces plus the empty
        ' row.
        NewDevice("INSERT INTO MPLS_prot_det VALUES (1, 'S0/0/0', 1, 'ldp'), (1, 'Loopback0', 1, 'ldp'), (1, 'Se0/0/1', 0, NULL), " &
                  "(1, 's0/1', 1, 'tdp'), (1, 'Fa0/1', 0, 'ldp'), (2, 'S9/9', 1, 'ldp')")
        RunProgram({"mpls", "R1"},
                   Sub()
                       Dim grid As DataGridView = Dialog().dgdeviceprop
                       Assert.Equal(5, grid.Rows.Count)
                       ' S0/0/0, Se0/0/1 and s0/1 come back in full through
                       ' functocheck_waninterfaces, numbered in table order.
                       Assert.Equal({"1", "R1", "Serial0/0/0", "Enabled", "ldp"}, Row(grid, 0))
                       ' Enabled 0 reads "Not enabled", and a NULL protocol gives an empty cell.
                       Assert.Equal({"2", "R1", "Serial0/0/1", "Not enabled", ""}, Row(grid, 1))
                       Assert.Equal({"3", "R1", "Serial0/1", "Enabled", "tdp"}, Row(grid, 2))
                       ' Fa0/1 doesn't match the serial pattern, so it keeps its name.
                       Assert.Equal({"4", "R1", "Fa0/1", "Not enabled", "ldp"}, Row(grid, 3))
                       grid.Rows(0).Selected = True
                       Dialog().butedit.PerformClick()
                       ' Cancel saves nothing but still clears blnbutendis, so the dialog's Close
                       ' works in the next step.
                       OpenForm(Of frmdevproperties)().butcancel.PerformClick()
                   End Sub,
                   Sub() Dialog().butclose.PerformClick())
    End Sub

    <Fact>
    Public Sub Other_modes_show_the_empty_designer_grid_with_Add_and_Edit_off()
        NewDevice()
        For Each mode As String In {"vty", "nat"}
            RunProgram({mode, "R1"},
                       Sub()
                           ' Both modes show three designer columns and no rows.
                           Assert.Equal(3, Dialog().dgdeviceprop.Columns.Count)
                           Assert.Equal(0, Dialog().dgdeviceprop.Rows.Count)
                           Assert.False(Dialog().butadd.Enabled Or Dialog().butedit.Enabled)
                           Dialog().butclose.PerformClick()
                       End Sub)
        Next
    End Sub

    <Fact>
    Public Sub Edit_without_a_selected_row_asks_for_one_and_Close_ends_the_program()
        NewDevice()
        RunProgram({"ro", "R1"},
                   Sub()
                       Dialog().dgdeviceprop.ClearSelection()
                       ' The click waits in a modal message box; the next step runs from the timer
                       ' that RunProgram started before this one.
                       Dialog().butedit.PerformClick()
                   End Sub,
                   Sub()
                       Dim box As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "CYDEVEX")
                       ' The box keeps its text in a private field, which is read here by
                       ' reflection.
                       Dim message As String = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                       Assert.Equal("Please select a row for editing device properties", message)
                       box.Close()
                   End Sub,
                   Sub()
                       ' No editor opened after the box was dismissed.
                       Assert.Empty(Application.OpenForms.OfType(Of frmdevproperties)())
                       Dialog().butclose.PerformClick()
                   End Sub)
    End Sub
End Class
