' Drives the Management, Commands, Help and Feedback buttons of the simulator form, and the shared
' treDevices tree view events. The Management and Commands handlers first call
' procto_vis_inviscontrols, then show their own panel filled to the form, clear treDevices and
' refill it with that menu's node list. Parent nodes start with image index 1, and the expand and
' collapse handlers switch them between images 1 and 2. Nodes tagged "disablenode" are greyed out,
' and BeforeExpand cancels expansion of any node that carries a Tag.
Imports System.Data.SqlClient
Imports dll_wirelesssimulator.modcon
Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reuses panelsecurity for the management summary. Every label except lblsecmax is hidden, and
    ''' lblsecmax shows fixed text rather than values read from settings.
    ''' </summary>
    Private Sub butmanagement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butmanagement.Click
        lbldisplay.Text = "Management"
        procto_vis_inviscontrols()
        panelsecurity.Visible = True
        panelsecurity.Location = New Point(3, 3)
        panelsecurity.Dock = DockStyle.Fill
        txtsecmaxdatabaseentries.Visible = False
        lblsecmax.Visible = True
        lblnumofentries.Visible = False
        lblnoofentries.Visible = False
        lblseccurmax.Visible = False
        lblsecgeneral.Text = "Summary"
        ' vbTab puts a heading and its value on one line, as with the SNMP versions and the SSH
        ' "Yes". vbCrLf starts each new summary line.
        lblsecmax.Text = "SNMP Protocols" & vbTab & _
                              "v1:Disabled v2c:Enabled  v3:Enabled  " & vbCrLf & _
                              "Syslog Disabled" & vbCrLf & _
                              "HTTP Mode Disabled" & vbCrLf & _
                              "HTTPS Mode Enabled" & vbCrLf & _
                              "New Telnet Sessions Allowed" & vbCrLf & _
                              "New SSH Sessions Allowed" & vbTab & _
                              "Yes" & vbCrLf & _
                              "Management via Wireless Disabled"
        ' The tree is cleared before it is refilled, so clicking the button again does not add the
        ' nodes a second time.
        treDevices.Nodes.Clear()
        add_managementlist_totreeview()
    End Sub

    ''' <summary>
    ''' Adds nine root nodes in display order. Only SNMP, Logs and Tech Support get children and the
    ''' image that marks a collapsible parent.
    ''' </summary>
    Private Sub add_managementlist_totreeview()
        adding_imageto_treeview()
        Dim rootsummary As TreeNode
        rootsummary = treDevices.Nodes.Add("Summary")
        Dim rootsnmp As TreeNode
        rootsnmp = treDevices.Nodes.Add("SNMP")
        Dim roottelnetssh As TreeNode
        roottelnetssh = treDevices.Nodes.Add("Telnet-SSH")
        Dim rootserialport As TreeNode
        rootserialport = treDevices.Nodes.Add("Serial Port")
        Dim rootlocalmgmtusers As TreeNode
        rootlocalmgmtusers = treDevices.Nodes.Add("Local Management Users")
        Dim rootlogs As TreeNode
        rootlogs = treDevices.Nodes.Add("Logs")
        Dim rootusersessions As TreeNode
        rootusersessions = treDevices.Nodes.Add("User Sessions")
        Dim rootmgmtvia As TreeNode
        rootmgmtvia = treDevices.Nodes.Add("Mgmt Via Wireless")
        Dim roottechnicalsupport As TreeNode
        roottechnicalsupport = treDevices.Nodes.Add("Tech Support")

        ' Image index 1 is the collapsed image, the same one AfterCollapse sets. A parent
        ' therefore looks unchanged before it is first opened and after it is closed again.
        rootsnmp.ImageIndex = 1
        rootsnmp.SelectedImageIndex = 1
        rootsnmp.Nodes.Add("General")
        rootsnmp.Nodes.Add("SNMP v3 Users")
        rootsnmp.Nodes.Add("Communities")
        rootsnmp.Nodes.Add("Trap Receivers")
        Dim subnodetrapcontrols As TreeNode
        subnodetrapcontrols = rootsnmp.Nodes.Add("Trap Controls")
        Dim subnodetrapcontrolsshownotes As TreeNode
        subnodetrapcontrolsshownotes = rootsnmp.Nodes.Add("Trap Logs")

        rootlogs.ImageIndex = 1
        rootlogs.SelectedImageIndex = 1
        rootlogs.Nodes.Add("Config")
        rootlogs.Nodes.Add("Message logs")

        roottechnicalsupport.ImageIndex = 1
        roottechnicalsupport.SelectedImageIndex = 1
        roottechnicalsupport.Nodes.Add("System Resource Information")
        roottechnicalsupport.Nodes.Add("Controller Crash")
        roottechnicalsupport.Nodes.Add("Core Dump")
        roottechnicalsupport.Nodes.Add("AP Crash Log")

        ' BeforeExpand checks this Tag and cancels expansion of the node. These two nodes have no
        ' children, so the grey text is the only visible effect.
        subnodetrapcontrols.Tag = ("disablenode")
        subnodetrapcontrols.ForeColor = Color.DarkGray
        subnodetrapcontrolsshownotes.Tag = ("disablenode")
        subnodetrapcontrolsshownotes.ForeColor = Color.DarkGray
    End Sub

    Private Sub butcommands_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butcommands.Click
        lbldisplay.Text = "Commands"
        procto_visinvis_commandscontrols()
        treDevices.Nodes.Clear()
        add_commandslist_totreeview()
    End Sub

    ''' <summary>
    ''' Switches panelcommands to its download layout: fixed positions and sizes for the retry,
    ''' timeout and file path fields, and the Download and Clear buttons.
    ''' </summary>
    Private Sub procto_visinvis_commandscontrols()
        procto_vis_inviscontrols()
        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "Download File to Controller"
        proctovisible_downloaduploadcontrols()
        ' The file type list is rebuilt on every call, so repeated clicks never duplicate its
        ' entries.
        cbocommandfiletype.Items.Clear()
        cbocommandfiletype.Items.Add("Code")
        cbocommandfiletype.Items.Add("Configuration")
        cbocommandfiletype.Items.Add("Signature File")
        cbocommandfiletype.Items.Add("Webauh Bundle")
        cbocommandfiletype.Items.Add("Vendor Device Certificate")
        cbocommandfiletype.Items.Add("Login Banner")
        ' Selects "Code", the first item added above. cbocommandtransfermode must already hold
        ' items, because setting SelectedIndex to 0 on an empty combo box raises
        ' ArgumentOutOfRangeException.
        cbocommandfiletype.SelectedIndex = 0
        cbocommandtransfermode.SelectedIndex = 0
        txtcommandipaddress.Text = "0.0.0.0"
        butcommanddownload.Visible = True
        butcommanddownload.Text = "Download"
        lblcommmaxretries.Visible = True
        lblcommmaxretries.Location = New Point(37, 207)
        txtcommandmaxretries.Visible = True
        txtcommandmaxretries.Location = New Point(184, 204)
        lblcommtimeout.Visible = True
        lblcommtimeout.Location = New Point(37, 239)
        txtcommandtimeout.Visible = True
        txtcommandtimeout.Location = New Point(184, 237)
        lblcommfilepath.Visible = True
        lblcommfilepath.Location = New Point(37, 270)
        lblcommfilename.Visible = True
        lblcommfilename.Location = New Point(37, 300)
        txtcommandfilepath.Visible = True
        txtcommandfilepath.Location = New Point(184, 270)
        txtcommandfilename.Visible = True
        txtcommandfilename.Location = New Point(184, 300)
        butcommandclear.Text = "Clear"
        butcommandclear.Size = New Size(86, 29)
        butcommanddownload.Size = New Size(86, 29)
        butcommandclear.Location = New Point(495, 21)
        butcommanddownload.Location = New Point(588, 21)
        cbocommandtransfermode.Location = New Point(184, 104)
    End Sub

    ''' <summary>
    ''' Adds eight root nodes. Only Scheduled Reboot has children, so only that node gets the parent
    ''' image.
    ''' </summary>
    Private Sub add_commandslist_totreeview()
        adding_imageto_treeview()
        Dim rootdownload As TreeNode
        rootdownload = treDevices.Nodes.Add("Download File")
        Dim rootupload As TreeNode
        rootupload = treDevices.Nodes.Add("Upload File")
        Dim rootreboot As TreeNode
        rootreboot = treDevices.Nodes.Add("Reboot")
        Dim rootbootconfig As TreeNode
        rootbootconfig = treDevices.Nodes.Add("Config Boot")
        Dim rootscheduledreboot As TreeNode
        rootscheduledreboot = treDevices.Nodes.Add("Scheduled Reboot")
        Dim rootresetfactory As TreeNode
        rootresetfactory = treDevices.Nodes.Add("Reset to Factory Default")
        Dim rootsettime As TreeNode
        rootsettime = treDevices.Nodes.Add("Set Time")
        Dim rootbanner As TreeNode
        rootbanner = treDevices.Nodes.Add("Login Banner")

        rootscheduledreboot.ImageIndex = 1
        rootscheduledreboot.SelectedImageIndex = 1
        rootscheduledreboot.Nodes.Add("Reboot At")
        rootscheduledreboot.Nodes.Add("Reboot In")
        rootscheduledreboot.Nodes.Add("Clear Reboot")
    End Sub

    Private Sub buthelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buthelp.Click
        lbldisplay.Text = "Help"
        Dim filepath As String
        ' The help path is gstrpath1 with "\wlcsim.chm" appended. ShowHelp then opens that file at
        ' its table of contents.
        filepath = gstrpath1 & "\wlcsim.chm"
        Help.ShowHelp(Me.ParentForm, filepath, HelpNavigator.TableOfContents)
    End Sub

    ''' <summary>
    ''' Only updates the caption label; no panel or tree change happens here.
    ''' </summary>
    Private Sub butfeedback_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butfeedback.Click
        lbldisplay.Text = "Feedback"
    End Sub

    ''' <summary>
    ''' Restores the collapsed image, so the node's icon matches its closed state.
    ''' </summary>
    Private Sub treDevices_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treDevices.AfterCollapse
        e.Node.ImageIndex = 1
        e.Node.SelectedImageIndex = 1
    End Sub

    ''' <summary>
    ''' Sets image 2 once the node is open; BeforeExpand set image 1 just before.
    ''' </summary>
    Private Sub treDevices_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treDevices.AfterExpand
        e.Node.ImageIndex = 2
        e.Node.SelectedImageIndex = 2
    End Sub

    ''' <summary>
    ''' If no manual-expand flag was set, this collapse is recorded in expandFlag. expandManualFlag
    ''' is then reset, so it covers only one collapse.
    ''' </summary>
    Private Sub treDevices_BeforeCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treDevices.BeforeCollapse
        If expandManualFlag = False Then
            expandFlag = True
        End If
        expandManualFlag = False
    End Sub

    Private Sub treDevices_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treDevices.BeforeExpand
        ' Any node carrying a Tag, such as the "disablenode" entries, is blocked from expanding. A
        ' node with no Tag compares equal to "" under VB string comparison, so untagged nodes
        ' expand normally.
        If e.Node.Tag <> "" Then
            e.Cancel = True
            Exit Sub
        End If
        e.Node.ImageIndex = 1
        e.Node.SelectedImageIndex = 1
    End Sub

End Class
