' Shows one device's settings in a form whose content depends on the mode string given to the
' constructor: "ro" for device properties, "ua" for the user account, "acl" for access lists and
' "mpls" for MPLS interfaces, while "vty" reaches only an empty handler. Load sizes the form, sets
' the buttons and fills the grids, and Activated refills the grid each time the form gains focus,
' so changes written by child forms appear on return. All queries run on the shared open
' connection con and key on the shared device name deviceused. That key is used either directly,
' as a column name in the variables table, or through the device number found in the device table.
' The shared flag blnbutendis is set when a child editing form is opened, and while it is true the
' buttons are not restored and user closing is cancelled.
Imports System.Data.OleDb
Public Class frmadditionaltask
    Dim strmode As String


    ''' <summary>
    ''' The mode string, kept in strmode, is read on Load, on every Activated and by the button
    ''' handlers.
    ''' </summary>
    Sub New(ByVal mode As String)

        InitializeComponent()
        strmode = mode
    End Sub
    ''' <summary>
    ''' Rebuilds both grids for "acl" mode: dgdeviceprop gets one row per list and dgaclprop one row
    ''' per rule. For standard and extended lists both grids use the same index i, so row n in each
    ''' grid describes the same entry. Standard lists are written first, then fetch_extendedacldet
    ''' continues from the next free index and finally calls fetch_namedacldet. The counter is
    ''' passed along so the three sources append rather than overwrite; for example, two standard
    ''' rows leave i at 2 and the first extended rule lands in row 2 of both grids.
    ''' </summary>
    Private Sub populate_grid_for_acl()
        Dim cmdsearch As OleDbCommand
        Dim sdrbigsearch As OleDbDataReader

        Dim i As Integer = 0
        Dim str_stdacl_permit As String
        Dim bln_stdacl_deny As Boolean
        Dim str_stdacl_ipadd As String
        Dim str_stdacl_submask As String

        Dim str_stdacl_inbound_outbound As String = ""


        Dim int_devid As Integer
        ' Columns are cleared before being added because Activated calls this method on every
        ' activation; without the clear, each call would add another set of four columns.
        dgdeviceprop.Rows.Clear()
        dgdeviceprop.Columns.Clear()
        dgdeviceprop.Columns.Add("col1", "Name/Number")

        dgdeviceprop.Columns(0).Width = 150
        dgdeviceprop.Columns.Add("col2", "Used by")

        dgdeviceprop.Columns(1).Width = 200
        dgdeviceprop.Columns.Add("col3", "Type")

        dgdeviceprop.Columns(2).Width = 150
        dgdeviceprop.Columns.Add("col4", "Description")


        dgdeviceprop.Columns(3).Width = 150
        ' Resets the rule grid to its seven columns before any rule rows are written to it.
        addcolumns_to_aclgrid()


        ' Same lookup as functoret_devnumfrom_routdevtable. int_devid stays 0 if the
        ' device is not found.
        cmdsearch = New OleDbCommand("SELECT [" & rdevtble & "].[dev_no]  FROM " & rdevtble & " where [" & rdevtble & "].[dev_name] = ? ", con)
        cmdsearch.Parameters.AddWithValue("@dev_name", If(deviceused, ""))

        sdrbigsearch = cmdsearch.ExecuteReader
        If sdrbigsearch.HasRows Then
            sdrbigsearch.Read()
            ' Item(0) is the only selected column, dev_no; if several devices share the name, only
            ' the first row is used.
            int_devid = sdrbigsearch.Item(0)


        End If
        sdrbigsearch.Close()

        ' The device number is concatenated into the SQL as a number, so when the device was not
        ' found only lists whose ref_devce is 0 match.
        cmdsearch = New OleDbCommand("SELECT * FROM access_list where ref_devce = " & int_devid, con)
        sdrbigsearch = cmdsearch.ExecuteReader
        While sdrbigsearch.Read
            dgdeviceprop.Rows.Add()
            ' Columns are read by position: 0 is the list name or number, 1 and 2 are the address
            ' and mask, and 3 is the deny flag.
            dgdeviceprop.Rows(i).Cells(0).Value = sdrbigsearch.Item(0)
            ' The Used by text depends only on the device, not on the list, so every standard row
            ' of a device shows the same interface summary; the query behind it runs again for
            ' each row.
            str_stdacl_inbound_outbound = fetchinboundandoutbound(int_devid)
            dgdeviceprop.Rows(i).Cells(1).Value = str_stdacl_inbound_outbound
            dgdeviceprop.Rows(i).Cells(2).Value = "Standard"
            dgdeviceprop.Rows(i).Cells(3).Value = "-"

            bln_stdacl_deny = sdrbigsearch.Item(3)

            str_stdacl_ipadd = sdrbigsearch.Item(1)
            str_stdacl_submask = sdrbigsearch.Item(2)

            ' A single flag decides the action, so a false value always shows as permit.
            If bln_stdacl_deny = True Then
                str_stdacl_permit = "deny"
            Else
                str_stdacl_permit = "permit"
            End If

            dgaclprop.Rows.Add()
            dgaclprop.Rows(i).Cells(0).Value = str_stdacl_permit


            If str_stdacl_ipadd = "0.0.0.0" And str_stdacl_submask = "255.255.255.255" Then
                dgaclprop.Rows(i).Cells(1).Value = "any"
            Else
                dgaclprop.Rows(i).Cells(1).Value = str_stdacl_ipadd & " " & str_stdacl_submask
            End If
            ' Destination, service, log and attribute are "-" for a standard rule; the Description
            ' cell at index 6 is left empty.
            dgaclprop.Rows(i).Cells(2).Value = "-"
            dgaclprop.Rows(i).Cells(3).Value = "-"
            dgaclprop.Rows(i).Cells(4).Value = "-"
            dgaclprop.Rows(i).Cells(5).Value = "-"
            i = i + 1
        End While
        sdrbigsearch.Close()
        ' i now equals the number of standard rows, so extended rules are appended directly after
        ' them.
        fetch_extendedacldet(int_devid, i)

    End Sub

    ''' <summary>
    ''' Column indexes 0 to 6 are the positions the fetch methods write into. Each column is sized
    ''' by index right after it is added, so the order of the Add calls fixes which header each
    ''' index gets.
    ''' </summary>
    Private Sub addcolumns_to_aclgrid()
        dgaclprop.Columns.Clear()
        dgaclprop.Columns.Add("col1", "Action")

        dgaclprop.Columns(0).Width = 150
        dgaclprop.Columns.Add("col2", "SourceIP/Mask")

        dgaclprop.Columns(1).Width = 150
        dgaclprop.Columns.Add("col3", "destinationIP/Mask")

        dgaclprop.Columns(2).Width = 150
        dgaclprop.Columns.Add("col4", "Service")


        dgaclprop.Columns(3).Width = 150
        dgaclprop.Columns.Add("col5", "Log")


        dgaclprop.Columns(4).Width = 150
        dgaclprop.Columns.Add("col6", "Attribute")


        dgaclprop.Columns(5).Width = 150
        dgaclprop.Columns.Add("col7", "Description")


        dgaclprop.Columns(6).Width = 150
    End Sub
    ''' <summary>
    ''' Appends one row per extended rule of device dev_id to both grids, starting at index i, then
    ''' hands the next free index to fetch_namedacldet. The source and destination address pairs
    ''' pick one of five layouts. When the protocol value is "UA", the Service cell shows "-"
    ''' instead of the protocol and port.
    ''' </summary>
    Private Sub fetch_extendedacldet(ByVal dev_id As Integer, ByVal i As Integer)
        Dim cmdsearch As OleDbCommand
        Dim ssdrsearch As OleDbDataReader
        Dim int_extacl_listnum As Integer
        Dim bln_ext_permit As Boolean
        Dim bln_ext_deny As Boolean
        Dim int_ext_acl_num As Integer
        Dim str_ext_acl_service As String
        Dim str_ext_acl_des As String
        Dim str_ext_acl_srcip As String
        Dim str_ext_acl_srcmask As String
        Dim str_ext_acl_destip As String
        Dim str_ext_acl_destmask As String
        Dim int_ext_acl_port As Integer
        Dim str_ext_acl_protocol As String
        ' Declared outside the loop, so a rule whose permit and deny flags are both false keeps
        ' the action text of the previous rule; for the first rule this is the empty string.
        Dim str_action As String = ""

        cmdsearch = New OleDbCommand("select * from Ext_Aclist where ref_device = " & dev_id, con)
        ssdrsearch = cmdsearch.ExecuteReader
        While ssdrsearch.Read
            int_extacl_listnum = ssdrsearch.Item(0)
            bln_ext_permit = ssdrsearch.Item(1)
            bln_ext_deny = ssdrsearch.Item(2)
            str_ext_acl_service = ssdrsearch.Item(3)
            str_ext_acl_srcip = ssdrsearch.Item(4)
            str_ext_acl_srcmask = ssdrsearch.Item(5)
            str_ext_acl_des = ssdrsearch.Item(6)
            int_ext_acl_num = ssdrsearch.Item(7)
            str_ext_acl_destip = ssdrsearch.Item(8)
            str_ext_acl_destmask = ssdrsearch.Item(9)

            str_ext_acl_protocol = ssdrsearch.Item(10)

            int_ext_acl_port = ssdrsearch.Item(11)
            ' Permit is tested first, so a row with both flags set shows as permit.
            If bln_ext_permit = True Then
                str_action = "permit"
            ElseIf bln_ext_deny = True Then
                str_action = "deny"
            End If
            dgdeviceprop.Rows.Add()
            dgdeviceprop.Rows(i).Cells(0).Value = int_extacl_listnum
            dgdeviceprop.Rows(i).Cells(1).Value = fetchinboundandoutbound(dev_id)
            dgdeviceprop.Rows(i).Cells(2).Value = "Extended"
            dgdeviceprop.Rows(i).Cells(3).Value = "-"

            dgaclprop.Rows.Add()

            If str_ext_acl_srcip = "0.0.0.0" And str_ext_acl_srcmask = "255.255.255.255" And str_ext_acl_destip = "0.0.0.0" And str_ext_acl_destmask = "255.255.255.255" Then
                dgaclprop.Rows(i).Cells(0).Value = str_action
                dgaclprop.Rows(i).Cells(1).Value = "any"
                dgaclprop.Rows(i).Cells(2).Value = "any"
                dgaclprop.Rows(i).Cells(3).Value = str_ext_acl_service
                dgaclprop.Rows(i).Cells(4).Value = "-"
                dgaclprop.Rows(i).Cells(5).Value = "-"

            ElseIf str_ext_acl_srcip = "0.0.0.0" And str_ext_acl_srcmask = "255.255.255.255" And str_ext_acl_destmask = "0.0.0.0" Then


                If str_ext_acl_protocol <> "UA" Then
                    dgaclprop.Rows(i).Cells(0).Value = str_action
                    dgaclprop.Rows(i).Cells(1).Value = "any"
                    dgaclprop.Rows(i).Cells(2).Value = str_ext_acl_destip
                    dgaclprop.Rows(i).Cells(3).Value = str_ext_acl_protocol & " " & int_ext_acl_port
                    dgaclprop.Rows(i).Cells(4).Value = "-"
                    dgaclprop.Rows(i).Cells(5).Value = "-"
                    dgaclprop.Rows(i).Cells(6).Value = "-"
                ElseIf str_ext_acl_protocol = "UA" Then
                    dgaclprop.Rows(i).Cells(0).Value = str_action
                    dgaclprop.Rows(i).Cells(1).Value = "any"
                    dgaclprop.Rows(i).Cells(2).Value = str_ext_acl_destip
                    dgaclprop.Rows(i).Cells(3).Value = "-"
                    dgaclprop.Rows(i).Cells(4).Value = "-"
                    dgaclprop.Rows(i).Cells(5).Value = "-"
                    dgaclprop.Rows(i).Cells(6).Value = "-"
                End If

            ElseIf str_ext_acl_destip = "0.0.0.0" And str_ext_acl_destmask = "255.255.255.255" And str_ext_acl_srcmask = "0.0.0.0" Then

                If str_ext_acl_protocol <> "UA" Then
                    dgaclprop.Rows(i).Cells(0).Value = str_action
                    dgaclprop.Rows(i).Cells(1).Value = str_ext_acl_srcip
                    dgaclprop.Rows(i).Cells(2).Value = "any"
                    dgaclprop.Rows(i).Cells(3).Value = str_ext_acl_protocol & " " & int_ext_acl_port
                    dgaclprop.Rows(i).Cells(4).Value = "-"
                    dgaclprop.Rows(i).Cells(5).Value = "-"
                    dgaclprop.Rows(i).Cells(6).Value = "-"
                ElseIf str_ext_acl_protocol = "UA" Then
                    dgaclprop.Rows(i).Cells(0).Value = str_action
                    dgaclprop.Rows(i).Cells(1).Value = str_ext_acl_srcip
                    dgaclprop.Rows(i).Cells(2).Value = "any"
                    dgaclprop.Rows(i).Cells(3).Value = "-"
                    dgaclprop.Rows(i).Cells(4).Value = "-"
                    dgaclprop.Rows(i).Cells(5).Value = "-"
                    dgaclprop.Rows(i).Cells(6).Value = "-"
                End If

            ElseIf str_ext_acl_destip = "0.0.0.0" And str_ext_acl_destmask = "255.255.255.255" And str_ext_acl_srcmask <> "0.0.0.0" Then

                If str_ext_acl_protocol <> "UA" Then
                    dgaclprop.Rows(i).Cells(0).Value = str_action
                    dgaclprop.Rows(i).Cells(1).Value = str_ext_acl_srcip & " " & str_ext_acl_srcmask
                    dgaclprop.Rows(i).Cells(2).Value = "any"
                    dgaclprop.Rows(i).Cells(3).Value = str_ext_acl_protocol & " " & int_ext_acl_port
                    dgaclprop.Rows(i).Cells(4).Value = "-"
                    dgaclprop.Rows(i).Cells(5).Value = "-"
                    dgaclprop.Rows(i).Cells(6).Value = "-"
                ElseIf str_ext_acl_protocol = "UA" Then
                    dgaclprop.Rows(i).Cells(0).Value = str_action
                    dgaclprop.Rows(i).Cells(1).Value = str_ext_acl_srcip & " " & str_ext_acl_srcmask
                    dgaclprop.Rows(i).Cells(2).Value = "any"
                    dgaclprop.Rows(i).Cells(3).Value = "-"
                    dgaclprop.Rows(i).Cells(4).Value = "-"
                    dgaclprop.Rows(i).Cells(5).Value = "-"
                    dgaclprop.Rows(i).Cells(6).Value = "-"
                End If
            Else
                If str_ext_acl_protocol <> "UA" Then
                    dgaclprop.Rows(i).Cells(0).Value = str_action
                    dgaclprop.Rows(i).Cells(1).Value = str_ext_acl_srcip & " " & str_ext_acl_srcmask
                    dgaclprop.Rows(i).Cells(2).Value = str_ext_acl_destip & " " & str_ext_acl_destmask
                    dgaclprop.Rows(i).Cells(3).Value = str_ext_acl_protocol & " " & int_ext_acl_port
                    dgaclprop.Rows(i).Cells(4).Value = "-"
                    dgaclprop.Rows(i).Cells(5).Value = "-"
                    dgaclprop.Rows(i).Cells(6).Value = "-"
                ElseIf str_ext_acl_protocol = "UA" Then
                    dgaclprop.Rows(i).Cells(0).Value = str_action
                    dgaclprop.Rows(i).Cells(1).Value = str_ext_acl_srcip & " " & str_ext_acl_srcmask
                    dgaclprop.Rows(i).Cells(2).Value = str_ext_acl_destip & " " & str_ext_acl_destmask
                    dgaclprop.Rows(i).Cells(3).Value = "-"
                    dgaclprop.Rows(i).Cells(4).Value = "-"
                    dgaclprop.Rows(i).Cells(5).Value = "-"
                    dgaclprop.Rows(i).Cells(6).Value = "-"
                End If
            End If
            ' Incremented once per rule whichever branch ran, which keeps the two grids on the
            ' same index.
            i = i + 1

        End While
        ssdrsearch.Close()
        ' Named lists continue from the first index after the last extended rule.
        fetch_namedacldet(dev_id, i)
    End Sub
    ''' <summary>
    ''' Adds the named list of device dev_id in two steps. The first Namd_Aclist row becomes a
    ''' single header row in dgdeviceprop at index i. Every Namd_Aclist_Det row then becomes a rule
    ''' row in dgaclprop, starting at that same index i. The incoming i is used by both steps, so
    ''' the header and the first named rule share a row number across the two grids.
    ''' </summary>
    Private Sub fetch_namedacldet(ByVal dev_id As Integer, ByVal i As Integer)
        Dim cmdsearch As OleDbCommand
        Dim ssdrsearch As OleDbDataReader
        Dim str_nam_inbound_outbound As String = ""

        Dim str_namd_rest_outbound_acl_num As String
        Dim str_namdrestinact_name As String
        cmdsearch = New OleDbCommand("select * from Namd_Aclist where ref_dev =" & dev_id, con)
        ssdrsearch = cmdsearch.ExecuteReader
        Dim str_acl_type As String = ""
        Dim bln_permit As Boolean
        Dim bln_deny As Boolean
        Dim str_acl_action As String = ""
        Dim int_nammd_restRules As Integer
        Dim str_nammd_acl_srcip As String
        Dim str_nammd_acl_srcmask As String
        Dim str_nam_acl_destip As String
        Dim str_nam_acl_destmask As String
        Dim str_nammd_service As String
        Dim str_nammd_desc As String
        Dim str_namedacl_name As String = ""
        Dim str_namd_acl_inroutmapaction As String = ""
        Dim str_namd_acl_outroutmapaction As String = ""

        ' Only the first row is read, so a device with several named lists shows just one of them
        ' in the list grid.
        If ssdrsearch.HasRows Then
            ssdrsearch.Read()
            str_namedacl_name = ssdrsearch.Item(0)
            str_namd_acl_inroutmapaction = ssdrsearch.Item(1)
            str_namd_acl_outroutmapaction = ssdrsearch.Item(2)

            ' The "UA" value in the in and out route-map action columns picks the Used by text.
            ' Neither being "UA" gives the name from Item(0) plus "both inbound and outbound";
            ' exactly one gives Item(4) plus inbound or outbound; both give " -". The text starts
            ' with a space because it is appended to an empty string.
            If str_namd_acl_inroutmapaction <> "UA" And str_namd_acl_outroutmapaction <> "UA" Then
                str_nam_inbound_outbound = str_nam_inbound_outbound & " " & ssdrsearch.Item(0) & " both inbound and outbound"
            ElseIf str_namd_acl_inroutmapaction <> "UA" And str_namd_acl_outroutmapaction = "UA" Then
                str_nam_inbound_outbound = str_nam_inbound_outbound & " " & ssdrsearch.Item(4) & " inbound"
            ElseIf str_namd_acl_inroutmapaction = "UA" And str_namd_acl_outroutmapaction <> "UA" Then
                str_nam_inbound_outbound = str_nam_inbound_outbound & " " & ssdrsearch.Item(4) & " outbound"
            ElseIf str_namd_acl_inroutmapaction = "UA" And str_namd_acl_outroutmapaction = "UA" Then
                str_nam_inbound_outbound = str_nam_inbound_outbound & " -"
            End If
            dgdeviceprop.Rows.Add()
            dgdeviceprop.Rows(i).Cells(0).Value = str_namedacl_name
            dgdeviceprop.Rows(i).Cells(1).Value = str_nam_inbound_outbound

            dgdeviceprop.Rows(i).Cells(2).Value = "Named Access-List"
            dgdeviceprop.Rows(i).Cells(3).Value = "-"
        End If
        ssdrsearch.Close()


        ' The rule query does not depend on the header query, so rules are listed even when
        ' Namd_Aclist has no row for the device.
        cmdsearch = New OleDbCommand("select * from Namd_Aclist_Det where ref_dev = " & dev_id, con)
        ssdrsearch = cmdsearch.ExecuteReader
        While ssdrsearch.Read

            bln_deny = ssdrsearch.Item(1)
            ' The rule has one flag: a rule that does not deny permits.
            bln_permit = Not bln_deny

            int_nammd_restRules = ssdrsearch.Item(0)
            str_acl_type = ssdrsearch.Item(2)
            str_nammd_acl_srcip = ssdrsearch.Item(3)
            str_nammd_acl_srcmask = ssdrsearch.Item(4)
            str_nammd_service = ssdrsearch.Item(5)
            str_nammd_desc = ssdrsearch.Item(6)
            str_nam_acl_destip = ssdrsearch.Item(7)
            str_nam_acl_destmask = ssdrsearch.Item(8)
            str_namd_rest_outbound_acl_num = ssdrsearch.Item(9)
            str_namdrestinact_name = ssdrsearch.Item(10)

            ' Because permit is the negation of deny, exactly one branch matches, and every rule
            ' gets an action.
            If bln_permit = True Then
                str_acl_action = "permit"
            ElseIf bln_deny = True Then
                str_acl_action = "deny"
            End If

            dgaclprop.Rows.Add()
            dgaclprop.Rows(i).Cells(0).Value = str_acl_action
            If str_nammd_acl_srcip = "0.0.0.0" And str_nammd_acl_srcmask = "255.255.255.255" And str_nam_acl_destip = "0.0.0.0" And str_nam_acl_destmask = "255.255.255.255" Then
                dgaclprop.Rows(i).Cells(1).Value = "any"
                dgaclprop.Rows(i).Cells(2).Value = "any"
                dgaclprop.Rows(i).Cells(3).Value = str_acl_type
            Else
                dgaclprop.Rows(i).Cells(1).Value = str_nammd_acl_srcip
                dgaclprop.Rows(i).Cells(2).Value = str_nam_acl_destip & " " & str_nam_acl_destmask
                dgaclprop.Rows(i).Cells(3).Value = str_acl_type
            End If
            i = i + 1
        End While
        ssdrsearch.Close()

    End Sub
    ''' <summary>
    ''' Builds the Used by text from every interface row of device devid in the table named by
    ''' riptbl. Each interface adds its name followed by both, inbound or outbound, depending on
    ''' which of in_acl_num and out_acl_num differ from -1; an interface with both at -1 adds " -".
    ''' For example, Fa0/0 with in 1 and out -1, followed by Fa0/1 with both at -1, gives " Fa0/0
    ''' inbound -". A device with no interface rows yields an empty string.
    ''' </summary>
    Private Function fetchinboundandoutbound(ByVal devid As Integer) As String
        Dim cmdsearch As OleDbCommand
        Dim ssdrsearch As OleDbDataReader
        Dim str_inbound_outbound As String = ""
        cmdsearch = New OleDbCommand("select int_name,in_acl_num,out_acl_num from " & riptbl & " where ref=" & devid, con)
        ssdrsearch = cmdsearch.ExecuteReader
        While ssdrsearch.Read
            Dim int_in_acl_num As Integer = ssdrsearch.Item(1)
            Dim int_out_acl_num As Integer = ssdrsearch.Item(2)
            If int_in_acl_num <> -1 And int_out_acl_num <> -1 Then
                str_inbound_outbound = str_inbound_outbound & " " & ssdrsearch.Item(0) & " both inbound and outbound"
            ElseIf int_in_acl_num <> -1 And int_out_acl_num = -1 Then
                str_inbound_outbound = str_inbound_outbound & " " & ssdrsearch.Item(0) & " inbound"
            ElseIf int_in_acl_num = -1 And int_out_acl_num <> -1 Then
                str_inbound_outbound = str_inbound_outbound & " " & ssdrsearch.Item(0) & " outbound"
            ElseIf int_in_acl_num = -1 And int_out_acl_num = -1 Then
                str_inbound_outbound = str_inbound_outbound & " -"
            End If
        End While
        ssdrsearch.Close()
        Return str_inbound_outbound
    End Function
    ''' <summary>
    ''' Shows one account row built from three lookups: the user_name and user_pass variables for
    ''' the current device, and the privilege level from aaaservtbl. The second Rows.Add leaves an
    ''' empty row after the filled one.
    ''' </summary>
    Private Sub populate_grid_foruseraccounts()
        dgdeviceprop.Rows.Clear()
        dgdeviceprop.Columns.Clear()
        dgdeviceprop.Columns.Add("col1", "UserName")

        dgdeviceprop.Columns(0).Width = 150
        dgdeviceprop.Columns.Add("col2", "Password")

        dgdeviceprop.Columns(1).Width = 150
        dgdeviceprop.Columns.Add("col3", "PrivilegeLevel")

        dgdeviceprop.Columns(2).Width = 150
        dgdeviceprop.Columns.Add("col4", "ViewName")

        dgdeviceprop.Columns(3).Width = 150
        dgdeviceprop.Rows.Add()
        dgdeviceprop.Rows(0).Cells(0).Value = fetch_username()
        dgdeviceprop.Rows(0).Cells(1).Value = fetch_secret_password()
        dgdeviceprop.Rows(0).Cells(2).Value = fetch_privilegelevel()

        dgdeviceprop.Rows(0).Cells(3).Value = "None"
        dgdeviceprop.Rows.Add()
    End Sub
    ''' <summary>
    ''' Empty, so in "vty" mode activation writes nothing to the grid.
    ''' </summary>
    Private Sub populate_grid_forvtylines()

    End Sub

    ''' <summary>
    ''' The variables table has one row per setting and one column per device, so the linevty_pass
    ''' value is found by matching a column name against deviceused, ignoring case. Only the first
    ''' returned row is examined. The result stays an empty string when no row is returned or no
    ''' column name matches.
    ''' </summary>
    Private Function fetch_vtypass() As String
        Dim da As OleDbDataAdapter
        Dim dt As DataTable = New DataTable()
        Dim strvtypass As String = ""
        da = New OleDbDataAdapter("select * from " & rvblestble & " where Config_Variable = 'linevty_pass' ", con)
        da.Fill(dt)

        For Each dr As DataRow In dt.Rows
            For Each col As DataColumn In dt.Columns
                If StrComp(col.ColumnName, deviceused, CompareMethod.Text) = 0 Then
                    strvtypass = dr(col)
                    ' Leaves only the column loop; the Exit For below then stops the row loop
                    ' after its first pass.
                    Exit For
                End If
            Next
            Exit For
        Next
        dt.Rows.Clear()
        Return strvtypass
    End Function
    ''' <summary>
    ''' Fills three fixed rows (host name, banner and enable secret) from the variables table. It
    ''' clears rows but keeps the grid's existing columns, so at least three columns must already be
    ''' present. The secret row reuses fetch_secret_password, the same user_pass lookup shown in the
    ''' account grid.
    ''' </summary>
    Private Sub populate_grid_fordeviceprop()
        dgdeviceprop.Rows.Clear()
        dgdeviceprop.Rows.Add()


        dgdeviceprop.Rows(0).Cells(0).Value = "1"
        dgdeviceprop.Rows(0).Cells(1).Value = "Host Name"
        dgdeviceprop.Rows.Add()

        dgdeviceprop.Rows(0).Cells(2).Value = fetch_devicehostname()

        dgdeviceprop.Rows(1).Cells(0).Value = "2"
        dgdeviceprop.Rows(1).Cells(1).Value = "Banner"
        dgdeviceprop.Rows.Add()
        dgdeviceprop.Rows(1).Cells(2).Value = fetch_bannername()
        dgdeviceprop.Rows(2).Cells(0).Value = "3"
        dgdeviceprop.Rows(2).Cells(1).Value = "Enable Secret Password"
        dgdeviceprop.Rows(2).Cells(2).Value = fetch_secret_password()


    End Sub
    ''' <summary>
    ''' Renames the first three existing columns, appends two text columns for MPLS state and
    ''' protocol, then fills rows through fetch_mplsdet. Load calls it once, while Activated calls
    ''' fetch_mplsdet directly, so the two columns are not appended again.
    ''' </summary>
    Private Sub populategridfor_mpls()
        dgdeviceprop.Columns(0).HeaderText = "Sr. No."
        dgdeviceprop.Columns(1).HeaderText = "Device Name"
        dgdeviceprop.Columns(2).HeaderText = "Interface Name"
        Dim dgcolmplsen As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        dgcolmplsen.HeaderText = "MPLS enable"
        dgdeviceprop.Columns.Add(dgcolmplsen)
        ' Sizing by indexes 3 and 4 assumes the grid had exactly three columns before the appends.
        dgdeviceprop.Columns(3).Width = 125
        Dim dgcolmplspro As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        dgcolmplspro.HeaderText = "MPLS Protocol"
        dgdeviceprop.Columns.Add(dgcolmplspro)

        dgdeviceprop.Columns(4).Width = 125
        fetch_mplsdet()

    End Sub

    ''' <summary>
    ''' Lists the current device's interfaces from MPLS_prot_det, skipping any whose name contains
    ''' LOOPBACK in any letter case. Row 0 is first written as a placeholder with "1" and the device
    ''' name. Since i starts at 0, the first listed interface overwrites that row, and each Rows.Add
    ''' runs one row ahead of the row being written. With n listed interfaces, rows 0 to n-1 are
    ''' filled and the last added row stays empty; with none, only the placeholder remains.
    ''' </summary>
    Private Sub fetch_mplsdet()
        Dim bln_mplsenabled As Boolean
        Dim str_mplsenabled As String
        Dim i As Integer
        Dim str_interface_name As String = ""
        dgdeviceprop.Rows.Clear()
        dgdeviceprop.Rows.Add()
        dgdeviceprop.Rows(i).Cells(0).Value = "1"

        dgdeviceprop.Rows(i).Cells(1).Value = deviceused
        Dim intdevid As Integer = functoret_devnumfrom_routdevtable(deviceused)
        Dim cmdmplsprotdet As OleDbCommand = New OleDbCommand("select * from MPLS_prot_det where dev_num=" & intdevid, con)

        Dim sdrmplsprotdet As OleDbDataReader = cmdmplsprotdet.ExecuteReader
        Dim str_waninterfacestransfer As String
        While sdrmplsprotdet.Read
            str_interface_name = sdrmplsprotdet.Item(1)
            ' The grid shows the value returned by functocheck_waninterfaces, while the loopback
            ' test uses the raw name from Item(1).
            str_waninterfacestransfer = functocheck_waninterfaces(str_interface_name)
            If InStr(UCase(str_interface_name), "LOOPBACK") = 0 Then
                dgdeviceprop.Rows.Add()
                dgdeviceprop.Rows(i).Cells(0).Value = i + 1
                dgdeviceprop.Rows(i).Cells(1).Value = deviceused
                dgdeviceprop.Rows(i).Cells(2).Value = str_waninterfacestransfer
                bln_mplsenabled = sdrmplsprotdet.Item(2)
                If bln_mplsenabled = True Then
                    str_mplsenabled = "Enabled"
                Else
                    str_mplsenabled = "Not enabled"
                End If

                dgdeviceprop.Rows(i).Cells(3).Value = str_mplsenabled
                ' IIf evaluates both arms, which is harmless here because reading Item(3) does not
                ' throw; a Null protocol shows as a blank cell.
                dgdeviceprop.Rows(i).Cells(4).Value = IIf(IsDBNull(sdrmplsprotdet.Item(3)), "", sdrmplsprotdet.Item(3))
                i = i + 1
            End If

        End While
        sdrmplsprotdet.Close()
    End Sub
    ''' <summary>
    ''' Same column-per-device lookup as fetch_vtypass, for the user_pass setting; because it is
    ''' Shared, no form instance is needed to call it.
    ''' </summary>
    Friend Shared Function fetch_secret_password() As String
        Dim da As OleDbDataAdapter
        Dim dt As DataTable = New DataTable()
        Dim strsecret As String = ""
        da = New OleDbDataAdapter("select * from " & rvblestble & " where Config_Variable = 'user_pass' ", con)
        da.Fill(dt)

        For Each dr As DataRow In dt.Rows
            For Each col As DataColumn In dt.Columns
                If StrComp(col.ColumnName, deviceused, CompareMethod.Text) = 0 Then
                    strsecret = dr(col)
                    Exit For
                End If
            Next
            Exit For
        Next
        dt.Rows.Clear()
        Return strsecret
    End Function
    ''' <summary>
    ''' Column-per-device lookup for the user_name setting; empty when the device has no matching
    ''' column.
    ''' </summary>
    Friend Shared Function fetch_username() As String
        Dim da As OleDbDataAdapter
        Dim dt As DataTable = New DataTable()
        Dim strusername As String = ""
        da = New OleDbDataAdapter("select * from " & rvblestble & " where Config_Variable = 'user_name' ", con)
        da.Fill(dt)

        For Each dr As DataRow In dt.Rows
            For Each col As DataColumn In dt.Columns
                If StrComp(col.ColumnName, deviceused, CompareMethod.Text) = 0 Then
                    strusername = dr(col)
                    Exit For
                End If
            Next
            Exit For
        Next
        dt.Rows.Clear()
        Return strusername
    End Function
    ''' <summary>
    ''' Column-per-device lookup for the hostname setting, shown in row 0 of the device properties
    ''' grid.
    ''' </summary>
    Friend Shared Function fetch_devicehostname() As String
        Dim da As OleDbDataAdapter
        Dim dt As DataTable = New DataTable()
        Dim strhstname As String = ""
        da = New OleDbDataAdapter("select * from " & rvblestble & " where Config_Variable = 'hostname' ", con)
        da.Fill(dt)

        For Each dr As DataRow In dt.Rows
            For Each col As DataColumn In dt.Columns
                If StrComp(col.ColumnName, deviceused, CompareMethod.Text) = 0 Then
                    strhstname = dr(col)
                    Exit For
                End If
            Next
            Exit For
        Next
        dt.Rows.Clear()
        Return strhstname
    End Function
    ''' <summary>
    ''' Column-per-device lookup for the banner setting, shown in row 1 of the device properties
    ''' grid.
    ''' </summary>
    Friend Shared Function fetch_bannername() As String
        Dim da As OleDbDataAdapter
        Dim dt As DataTable = New DataTable()
        Dim strbannername As String = ""
        da = New OleDbDataAdapter("select * from " & rvblestble & " where Config_Variable = 'banner' ", con)
        da.Fill(dt)

        For Each dr As DataRow In dt.Rows
            For Each col As DataColumn In dt.Columns
                If StrComp(col.ColumnName, deviceused, CompareMethod.Text) = 0 Then
                    strbannername = dr(col)
                    Exit For
                End If
            Next
            Exit For
        Next
        dt.Rows.Clear()
        Return strbannername
    End Function

    ''' <summary>
    ''' Requires a selected row in dgdeviceprop and finds the first one by scanning, but the child
    ''' forms are created without arguments, so the row index is not passed on. In "ro" and "mpls"
    ''' mode it opens frmdevproperties, and in "ua" mode frmadduseraccount. Before opening, it sets
    ''' blnbutendis and disables add and edit, which also makes FormClosing refuse user closes until
    ''' the flag returns to false.
    ''' </summary>
    Private Sub butedit_Click(sender As System.Object, e As System.EventArgs) Handles butedit.Click
        Dim intrown As Integer
        Dim introwselected As Integer = -1
        If dgdeviceprop.Rows.Count = 0 Then
            MsgBox("Interface lis not found", MsgBoxStyle.OkOnly, "CYDEVEX")
            Exit Sub
        Else
            For intrown = 0 To dgdeviceprop.Rows.Count - 1
                If dgdeviceprop.Rows(intrown).Selected Then
                    introwselected = intrown
                    Exit For
                End If
            Next
        End If
        ' -1 remains when no row is selected; in "acl" mode a selection passes this check but no
        ' branch below acts on it.
        If introwselected = -1 Then
            MsgBox("Please select a row for editing device properties", MsgBoxStyle.OkOnly, "CYDEVEX")
            Exit Sub
        End If
        If strmode = "ro" Or strmode = "mpls" Then
            blnbutendis = True

            butadd.Enabled = False
            butedit.Enabled = False
            Dim frdevprop As frmdevproperties = New frmdevproperties
            frdevprop.Show()
        ElseIf strmode = "ua" Then
            blnbutendis = True
            butadd.Enabled = False
            butedit.Enabled = False
            Dim fruseracc As frmadduseraccount = New frmadduseraccount
            fruseracc.Show()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the device number, then reads column 8 of the first aaaservtbl row with that
    ''' number; a missing row or a Null gives 0. The Integer is returned through implicit conversion
    ''' to String, so 15 becomes "15".
    ''' </summary>
    Friend Shared Function fetch_privilegelevel() As String
        Dim intdevno As Integer = functoret_devnumfrom_routdevtable(deviceused)
        Dim intpriv As Integer
        Dim cmdprivlevel As OleDbCommand = New OleDbCommand("select * from aaaservtbl where dev_no=" & intdevno, con)
        Dim sdrpriv As OleDbDataReader = cmdprivlevel.ExecuteReader
        If sdrpriv.HasRows = True Then
            sdrpriv.Read()
            intpriv = IIf(IsDBNull(sdrpriv.Item(8)), 0, sdrpriv.Item(8))

        End If
        sdrpriv.Close()
        Return intpriv

    End Function

    ''' <summary>
    ''' Returns column 0 of the first device-table row whose dev_name equals rout_dev, passed as a
    ''' parameter, with Nothing sent as an empty string. An unknown name returns 0, which callers
    ''' then use as a device number in further queries.
    ''' </summary>
    Friend Shared Function functoret_devnumfrom_routdevtable(ByVal rout_dev As String) As Integer
        Dim cmdsearch As OleDbCommand
        Dim intdevno As Integer
        cmdsearch = New OleDbCommand("SELECT * from " & rdevtble & " where dev_name = ? ", con)
        cmdsearch.Parameters.AddWithValue("@dev_name", If(rout_dev, ""))
        Dim sdrbigsearch1 As OleDbDataReader = cmdsearch.ExecuteReader
        If sdrbigsearch1.HasRows Then
            sdrbigsearch1.Read()
            intdevno = sdrbigsearch1.Item(0)
        End If
        sdrbigsearch1.Close()
        Return intdevno
    End Function
    ''' <summary>
    ''' In "ua" mode it opens the account form exactly as edit does, setting blnbutendis first. In
    ''' "acl" mode it opens frmaclrule and disposes this form directly through MyBase.Dispose rather
    ''' than Close, so the FormClosing handler does not run for it.
    ''' </summary>
    Private Sub butadd_Click(sender As System.Object, e As System.EventArgs) Handles butadd.Click
        If strmode = "ua" Then
            blnbutendis = True
            butadd.Enabled = False
            butedit.Enabled = False
            Dim fruseracc As frmadduseraccount = New frmadduseraccount
            fruseracc.Show()
        ElseIf strmode = "acl" Then
            Dim fraclrule As frmaclrule = New frmaclrule
            fraclrule.Show()
            MyBase.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Activated also fires when the form is first shown after Load, so each grid is filled twice
    ''' at startup, and again every time the form regains focus. For "mpls" it calls fetch_mplsdet
    ''' rather than populategridfor_mpls, so only rows are refreshed. The edit button disabled by
    ''' butedit_Click is re-enabled here only for "ro" and "mpls", and only once blnbutendis is
    ''' false; "ua" buttons are not restored here.
    ''' </summary>
    Private Sub frmadditionaltask_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated
        If strmode = "ro" Then
            populate_grid_fordeviceprop()
        ElseIf strmode = "ua" Then
            populate_grid_foruseraccounts()
        ElseIf strmode = "vty" Then
            populate_grid_forvtylines()
        ElseIf strmode = "acl" Then
            populate_grid_for_acl()
        ElseIf strmode = "mpls" Then
            fetch_mplsdet()
        End If
        If blnbutendis = False Then
            If strmode = "mpls" Or strmode = "ro" Then
                butadd.Enabled = False
                butedit.Enabled = True
                butdelete.Enabled = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' User closes are refused while blnbutendis is true; otherwise the shared flag blnisfrunning
    ''' is cleared. Other close reasons, such as application exit or a Windows shutdown, pass
    ''' without either step.
    ''' </summary>
    Private Sub frmadditionaltask_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case e.CloseReason
            Case CloseReason.UserClosing
                If blnbutendis = False Then
                    blnisfrunning = False
                Else
                    e.Cancel = True

                End If
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Sets the default 633x284 size and hides the rule grid, then fills the grid, sets the heading
    ''' and enables buttons for the chosen mode. "acl" enlarges the form to 633x516 and shows the
    ''' rule grid beneath the list grid. "vty" and unknown modes leave the grid untouched with add
    ''' and edit disabled, and butdelete is changed only for "ua" and "acl".
    ''' </summary>
    Private Sub frmadditionaltask_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        butadd.Enabled = False
        butedit.Enabled = False

        Me.Size = New System.Drawing.Size(633, 284)
        dgaclprop.Visible = False
        If strmode = "ro" Then
            butedit.Enabled = True
            populate_grid_fordeviceprop()
            lbldevtext.Text = "Device Properties"
        ElseIf strmode = "ua" Then
            populate_grid_foruseraccounts()
            butadd.Enabled = True
            butedit.Enabled = True
            butdelete.Enabled = True
            lbldevtext.Text = "User Accounts/View"
        ElseIf strmode = "acl" Then
            Me.Size = New System.Drawing.Size(633, 516)
            populate_grid_for_acl()
            dgaclprop.Visible = True
            butadd.Enabled = True
            butedit.Enabled = False
            butdelete.Enabled = False
            lbldevtext.Text = "Access Rules"
        ElseIf strmode = "mpls" Then
            butedit.Enabled = True
            populategridfor_mpls()
            lbldevtext.Text = "MPLS Properties"
        End If
    End Sub

    ''' <summary>
    ''' Goes through FormClosing, so the blnbutendis check there decides whether the form actually
    ''' closes.
    ''' </summary>
    Private Sub butclose_Click(sender As Object, e As EventArgs) Handles butclose.Click
        Close()
    End Sub
End Class
