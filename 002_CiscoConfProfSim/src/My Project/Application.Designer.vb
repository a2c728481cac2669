Namespace My

    'The start: CiscoConfProfSim MODE DEVICE opens the Additional Tasks dialog in that mode for that
    'device. The program ends when the last form closes, since "acl" mode's Add disposes the dialog
    'while the rule editor stays open.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            con = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(My.Application.Info.DirectoryPath, "CiscoConfProfSim.mdb"))
            con.Open()
            deviceused = Me.CommandLineArgs(1)
            rdevtble = "Router_Devices"
            rvblestble = "Router_Variables"
            riptbl = "Router_Interfaces"
            blnisfrunning = True
            Me.MainForm = New Global.CiscoConfProfSim.frmadditionaltask(Me.CommandLineArgs(0))
        End Sub
    End Class
End Namespace
