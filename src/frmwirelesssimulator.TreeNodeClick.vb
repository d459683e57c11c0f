' The tree-click handler turns each clicked node into one view by matching the node's trimmed
' text, its parent's trimmed text and, for a few ambiguous names, the caption in lbldisplay, then
' calling one display procedure. The display procedures below share a pattern:
' procto_vis_inviscontrols runs first, then one panel is shown, docked to fill and given a
' caption, and the controls that panel shares with other views are shown or hidden. The management
' and monitor summaries also set lbldisplay, clear treDevices and refill it, and the "Summary",
' "Multicast", "Ports" and "Country" branches of later clicks then depend on that caption.
' straaaservertype is form state that each click resets and that the RADIUS, LDAP and TACACS+
' branches set.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.ComboBox
Imports System.Data.SqlClient
Imports System.String
Imports System.IO

Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every node click comes through here, whichever node is clicked. After the dispatch, the node
    ''' is always expanded or collapsed.
    ''' </summary>
    Private Sub treDevices_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treDevices.NodeMouseClick
        Dim strtext As String = ""
        Dim parenttext As String = ""
        ' This reset stops a server type set by an earlier RADIUS, LDAP or TACACS+ click from
        ' carrying over into a node that does not set one.
        straaaservertype = ""
        ' The clicked node is selected and focus moves to the tree before dispatch. This gives the
        ' tree its selection highlight even when the click lands on a node that was not selected.
        treDevices.SelectedNode = e.Node
        treDevices.Select()
        ' A root node has no parent, so parenttext stays empty. The root-level "General" branch
        ' relies on that empty value to tell itself apart from the General nodes under AAA, Local
        ' EAP, Media Stream and SNMP.
        If e.Node.Parent IsNot Nothing Then
            parenttext = e.Node.Parent.Text
        End If
        strtext = e.Node.Text
        ' Both texts are trimmed so that leading or trailing spaces in node captions cannot stop
        ' the exact string comparisons below from matching.
        strtext = Strings.Trim(strtext)
        parenttext = Strings.Trim(parenttext)
        ' The chain is ordered, and the first true condition wins. The operands are plain
        ' comparisons, so the non-short-circuit And has no side effects. "Summary" goes to the
        ' monitor view when lbldisplay reads "Monitor" and to the management view further down
        ' when it reads "Management". With any other caption, "Summary" matches nothing, and only
        ' the expand/collapse toggle runs.
        If strtext = "Summary" And lbldisplay.Text = "Monitor" Then
            procto_displaymonitorsummary()
        ElseIf strtext = "WLANs" And parenttext = "WLANs" Then
            proctodisplay_wlans()
        ElseIf strtext = "Interfaces" Then
            procto_enable_controller_controls()
            display_controller_interface_details()
        ElseIf strtext = "Profiles" And parenttext = "QoS" Then
            procto_visinvisible_qoscontrols()
        ElseIf strtext = "Authentication" And parenttext = "RADIUS" Then
            ' Here the type is assigned before the call, so the RADIUS authentication procedure
            ' sees "auth" while it runs.
            straaaservertype = "auth"
            procto_enable_radius_server_controls()
        ElseIf strtext = "Accounting" And parenttext = "RADIUS" Then
            ' Here the procedure runs before straaaservertype is assigned, so during the call it
            ' still holds the empty value from the reset above.
            procto_enable_radius_serveracc_controls()
            straaaservertype = "acc"
        ElseIf strtext = "LDAP" And parenttext = "AAA" Then
            ' As with Accounting, the LDAP procedure runs while straaaservertype is still empty;
            ' "ldap" is only set once it returns.
            procto_enable_ldap_controls()
            straaaservertype = "ldap"
        ElseIf strtext = "All APs" And parenttext = "Access Points" Then
            ' "All APs" and "Timers" share panelwireless. The two procedures at the end of the
            ' class switch the same set of controls in opposite directions.
            procto_fetch_accesspoints_nodes()
        ElseIf strtext = "Timers" Then
            procto_fetch_accesspoints_timernodes()
        ElseIf strtext = "802.11a/n" And parenttext = "Radios" Then
            ' Both radio bands share one procedure, and the argument tells them apart: "an" for
            ' 802.11a/n and "gn" for 802.11b/g/n.
            procto_fetch_accesspoints_radios("an")
        ElseIf strtext = "802.11b/g/n" And parenttext = "Radios" Then
            procto_fetch_accesspoints_radios("gn")
        ElseIf strtext = "General" And parenttext = "" Then
            procto_fetch_controllergeneraldetails()
        ElseIf strtext = "General" And parenttext = "AAA" Then
            procto_fetchsecurity_generaldetails()
        ElseIf strtext = "Summary" And lbldisplay.Text = "Management" Then
            displaymanagement_summary()
        ElseIf strtext = "Profiles" And parenttext = "Local EAP" Then
            proctofetch_localeapdetails()
        ElseIf strtext = "General" And parenttext = "Local EAP" Then
            proctoenable_eapgeneral()
        ElseIf strtext = "EAP-Fast Parameters" And parenttext = "Local EAP" Then
            proctoenable_eapfastparameters()
        ElseIf strtext = "Authentication Priority" And parenttext = "Local EAP" Then
            proctoenable_eapauthpriority()
        ElseIf strtext = "Local Net Users" Then
            proctofetch_localnetusers()
        ElseIf strtext = "Web Login Page" And parenttext = "Web Auth" Then
            procto_enable_webloginpage("weblogin")
        ElseIf strtext = "Certificate" And parenttext = "Web Auth" Then
            procto_enable_webloginpage("certificate")
        ElseIf strtext = "Fallback" And parenttext = "RADIUS" Then
            procto_enable_webloginpage("fallback")
        ElseIf strtext = "Authentication" And parenttext = "TACACS+" Then
            ' All three TACACS+ nodes assign straaaservertype before the shared call, unlike the
            ' RADIUS Accounting and LDAP branches.
            straaaservertype = "tauth"
            proctoenable_tacacscontrols()
        ElseIf strtext = "Accounting" And parenttext = "TACACS+" Then
            straaaservertype = "tacc"
            ' The three TACACS+ nodes share one procedure, which can only tell them apart by
            ' straaaservertype, so the value must be assigned before the call.
            proctoenable_tacacscontrols()
        ElseIf strtext = "Authorization" And parenttext = "TACACS+" Then
            straaaservertype = "tauthor"
            proctoenable_tacacscontrols()
        ElseIf parenttext = "AAA" And strtext = "MAC Filtering" Then
            proctoenable_macfiltering()
        ElseIf parenttext = "AAA" And strtext = "Disabled Clients" Then
            proctoenable_disabledclients()
        ElseIf parenttext = "AAA" And strtext = "User Login Policies" Then
            proctoenable_userloginpolicies()
        ElseIf parenttext = "AAA" And strtext = "AP Policies" Then
            proctoenable_appolicies()
        ElseIf parenttext = "AAA" And strtext = "Password Policies" Then
            proctoenable_passwordpolicies()
        ElseIf parenttext = "CIDs" And strtext = "Sensors" Then
            ' The CIDs nodes and the Vendor Certs nodes all go to proctoenable_cids. Their four
            ' string arguments ("sensors", "shunned", "cacert", "idcert") keep them apart.
            proctoenable_cids("sensors")
        ElseIf parenttext = "CIDs" And strtext = "Shunned Clients" Then
            proctoenable_cids("shunned")
        ElseIf parenttext = "Vendor Certs" And strtext = "CA Certificate" Then
            proctoenable_cids("cacert")
        ElseIf parenttext = "Vendor Certs" And strtext = "ID Certificate" Then
            proctoenable_cids("idcert")
        ElseIf parenttext = "Access Control Lists" And strtext = "Access Control Lists" Then
            ' The "Access Control Lists" node is matched only under a parent of the same name, so
            ' a node with that caption at any other level does not reach this branch.
            proctoenable_acls("acl")
        ElseIf parenttext = "Access Control Lists" And strtext = "CPU Access Control Lists" Then
            proctoenable_acls("cacl")
        ElseIf parenttext = "CDP" And strtext = "Interface Neighbors" Then
            proctoenable_cdpneighbors()
        ElseIf parenttext = "CDP" And strtext = "AP Neighbors" Then
            proctoenable_apneighbors()
        ElseIf parenttext = "CDP" And strtext = "Traffic Metrics" Then
            proctoenable_trafficmetrics()
        ElseIf strtext = "Clients" Then
            ' "Clients" has no parent or caption check, so it is caught here before any later
            ' branch could test it.
            proctoenable_monitorclients()
        ElseIf strtext = "Multicast" And lbldisplay.Text = "Monitor" Then
            ' "Multicast" is split by the current view: with the "Monitor" caption it lands here,
            ' and with "Controller" it lands at the later branch. Under any other caption it
            ' matches nothing.
            proctoenable_monitormulticast()
        ElseIf parenttext = "Advanced" And strtext = "AP Groups" Then
            proctoenable_apgroups()
        ElseIf strtext = "Interface Groups" Then
            proctoenable_interfacegroups()
        ElseIf strtext = "User Sessions" Then
            proctoenable_usersessions()
        ElseIf strtext = "Telnet-SSH" Then
            proctoenable_telnetsshcontrols()
        ElseIf parenttext = "802.11a/n" And strtext = "Interference Devices" Then
            ' The interference and air-quality nodes have the same names under both radio parents.
            ' The parent text decides the band letter: "a" under 802.11a/n and "g" under
            ' 802.11b/g/n.
            proctoenable_interferencedevices("a")
        ElseIf parenttext = "802.11a/n" And strtext = "Air Quality Report" Then
            proctoenable_airqualityreport("a")
        ElseIf parenttext = "802.11b/g/n" And strtext = "Interference Devices" Then
            proctoenable_interferencedevices("g")
        ElseIf parenttext = "802.11b/g/n" And strtext = "Air Quality Report" Then
            proctoenable_airqualityreport("g")
        ElseIf parenttext = "Rogues" And strtext = "Friendly APs" Then
            ' One procedure serves three rogue AP lists, keyed by a single letter: "f" for
            ' Friendly, "m" for Malicious and "u" for Unclassified.
            proctoenable_friendlyaps("f")
        ElseIf parenttext = "Rogues" And strtext = "Malicious APs" Then
            proctoenable_friendlyaps("m")
        ElseIf parenttext = "Rogues" And strtext = "Unclassified APs" Then
            proctoenable_friendlyaps("u")
        ElseIf parenttext = "Rogues" And strtext = "Rogue clients" Then
            proctoenable_rogueclients()
        ElseIf parenttext = "Rogues" And strtext = "Adhoc Rogues" Then
            proctoenable_adhocrogues()
        ElseIf parenttext = "Rogues" And strtext = "Rogue AP ignore list" Then
            proctoenable_rogueapignorelist()
        ElseIf parenttext = "Statistics" And strtext = "AP Join" Then
            proctoenable_apjoinstats()
        ElseIf parenttext = "Statistics" And strtext = "Controller" Then
            ' This "Controller" is a node caption under Statistics. It is separate from the
            ' lbldisplay caption "Controller" that later branches test.
            proctoenable_monitor_controller()
        ElseIf parenttext = "Statistics" And strtext = "Ports" Then
            proctoenable_portstatistics()
        ElseIf parenttext = "Statistics" And strtext = "Mobility Statistics" Then
            proctoenable_mobilitystatistics()
        ElseIf parenttext = "Statistics" And strtext = "Radius Servers" Then
            proctoenable_radiusservers()
        ElseIf strtext = "Multicast" And lbldisplay.Text = "Controller" Then
            proctoenable_multicast()
        ElseIf parenttext = "CDP" And strtext = "Controller Configuration" Then
            proctoenable_controllercdpconfig()
        ElseIf parenttext = "Internal DHCP server" And strtext = "DHCP Scope" Then
            proctoenable_dhcpscope()
        ElseIf parenttext = "Internal DHCP server" And strtext = "DHCP Allocated leases" Then
            proctoenable_dhcpleases()
        ElseIf parenttext = "NTP" And strtext = "Keys" Then
            proctoenable_ntpkeys()
        ElseIf parenttext = "NTP" And strtext = "Server" Then
            proctoenable_ntpserver()
        ElseIf parenttext = "Advanced" And strtext = "DHCP" Then
            proctoenable_advanceddhcp()
        ElseIf parenttext = "Advanced" And strtext = "Master Controller Mode" Then
            proctoenable_mastercontrollermode()
        ElseIf strtext = "HREAP Groups" Then
            proctoenable_hreapgroups()
        ElseIf strtext = "Streams" And parenttext = "Media Stream" Then
            proctoenable_mediastreams()
        ElseIf strtext = "General" And parenttext = "Media Stream" Then
            proctoenable_mediastreams_general()
        ElseIf parenttext = "Advanced" And strtext = "Preferred calls" Then
            proctoenable_preferredcalls()
        ElseIf parenttext = "Advanced" And strtext = "Band Select" Then
            proctoenable_bandselect()
        ElseIf parenttext = "Advanced" And strtext = "Load Balancing" Then
            proctoenable_loadbalancing()
        ElseIf strtext = "Mgmt Via Wireless" Then
            proctoenable_mgmtviawireless()

            'Click nodes Commands
        ElseIf parenttext = "Tech Support" And strtext = "Core Dump" Then
            proctoenable_coredump()
        ElseIf parenttext = "Tech Support" And strtext = "AP Crash Log" Then
            proctoenable_crashlog()
        ElseIf strtext = "Download File" Then
            proctoenable_downloadfilecontrols()
        ElseIf strtext = "Upload File" Then
            proctoenable_uploadfilecontrols()
        ElseIf strtext = "Reboot" Then
            proctoenable_Rebootcontrols()
        ElseIf strtext = "Login Banner" Then
            proctoenable_loginbanner()
        ElseIf strtext = "Config Boot" Then
            proctoenable_configbootcontrols()
        ElseIf strtext = "Reset to Factory Default" Then
            proctoenable_factorydefault()
        ElseIf strtext = "Reboot At" And parenttext = "Scheduled Reboot" Then
            proctoenable_rebootatcontrols()
        ElseIf strtext = "Reboot In" And parenttext = "Scheduled Reboot" Then
            proctoenable_rebootincontrols()
        ElseIf strtext = "Clear Reboot" And parenttext = "Scheduled Reboot" Then
            proctoenable_clearrebootcontrols()
        ElseIf strtext = "Set Time" Then
            proctoenable_settimecontrols()
        ElseIf strtext = "Local Management Users" Then
            proctoenable_localmgmtusers()
        ElseIf parenttext = "Logs" And strtext = "Message logs" Then
            proctoenable_messagelogs()
        ElseIf parenttext = "Logs" And strtext = "Config" Then
            proctoenable_configlogs()
        ElseIf strtext = "Serial Port" Then
            proctoenable_serialportconfig()
        ElseIf parenttext = "Tech Support" And strtext = "System Resource Information" Then
            proctoenable_systemresourceinformation()
        ElseIf parenttext = "Tech Support" And strtext = "Controller Crash" Then
            proctoenable_controllercrash()
        ElseIf strtext = "SNMP v3 Users" And parenttext = "SNMP" Then
            proctoenable_snmpv3users()
        ElseIf strtext = "Trap Receivers" And parenttext = "SNMP" Then
            proctoenable_snmptrapreceivers()
        ElseIf strtext = "Communities" And parenttext = "SNMP" Then
            proctoenable_snmpcommunities()
        ElseIf strtext = "General" And parenttext = "SNMP" Then
            proctoenable_snmpgeneral()
        ElseIf strtext = "Inventory" Then
            proctoenable_inventory()
        ElseIf strtext = "Ports" And lbldisplay.Text = "Controller" Then
            ' A "Ports" node under Statistics has already been caught by the Statistics branch
            ' above. This branch is reached only for a "Ports" node with another parent while
            ' lbldisplay reads "Controller". For example, parent "Statistics" with caption
            ' "Controller" opens port statistics, not controller ports.
            proctoenable_controllerports()

            'Wireless Nodes
        ElseIf parenttext = "Mobility Management" And strtext = "Mobility Groups" Then
            proctoenable_mobilitygroups()
        ElseIf parenttext = "Mobility Management" And strtext = "Mobility Anchor config" Then
            proctoenable_mobilityanchorconfig()
        ElseIf parenttext = "Mobility Management" And strtext = "Multicast Messaging" Then
            proctoenable_multicastmessaging()
        ElseIf strtext = "Country" And lbldisplay.Text = "Wireless" Then
            ' "Country" opens a view only while lbldisplay reads "Wireless". Under any other
            ' caption, a click on it only toggles expansion.
            proctoenable_wireless_country()
        ElseIf parenttext = "Priority Order" And strtext = "Management User" Then
            proctoenable_priorityorder_managementuser()
        End If
        ' The toggle runs after every dispatch, including clicks that match no branch. A summary
        ' branch may have cleared and refilled treDevices by this point, and in that case e.Node
        ' is no longer one of the tree's nodes when it is toggled.
        If Not e.Node.IsExpanded Then
            e.Node.Expand()
        Else
            e.Node.Collapse()
        End If
    End Sub

    ''' <summary>
    ''' The security panel is reused for the management summary. lbldisplay is set to "Management"
    ''' before the tree is rebuilt, so a later click on this view's "Summary" node goes to the
    ''' management branch.
    ''' </summary>
    Private Sub displaymanagement_summary()
        lbldisplay.Text = "Management"
        procto_vis_inviscontrols()
        panelsecurity.Visible = True
        ' Dock Fill sizes the panel to its parent's client area. The location given here therefore
        ' has no visible effect while docking stays on.
        panelsecurity.Location = New Point(3, 3)
        panelsecurity.Dock = DockStyle.Fill
        ' These are the same five entry controls that the security General view shows. Hiding them
        ' here leaves lblsecmax as the only body text on the panel.
        txtsecmaxdatabaseentries.Visible = False
        lblsecmax.Visible = True
        lblnumofentries.Visible = False
        lblnoofentries.Visible = False
        lblseccurmax.Visible = False
        lblsecgeneral.Text = "Summary"
        ' The summary lines are fixed literals. They do not read any setting that the other views
        ' change.
        lblsecmax.Text = "SNMP Protocols" & vbTab + "v1:Disabled v2c:Enabled  v3:Enabled  " + ControlChars.NewLine + _
        "Syslog Disabled" + ControlChars.NewLine + _
        "HTTP Mode Disabled" + ControlChars.NewLine + _
        "HTTPS Mode Enabled" + ControlChars.NewLine + _
        "New Telnet Sessions Allowed" + ControlChars.NewLine + _
        "New SSH Sessions Allowed" + vbTab + "Yes" + ControlChars.NewLine + _
        "Management via Wireless Disabled"
        ' The tree is emptied before add_managementlist_totreeview refills it, so nodes from the
        ' previous view never stay alongside the management nodes.
        treDevices.Nodes.Clear()
        add_managementlist_totreeview()
    End Sub

    ''' <summary>
    ''' This view works like the management summary but uses panelmonitormain. The "Monitor" caption
    ''' it sets is what later "Summary" and "Multicast" clicks test.
    ''' </summary>
    Private Sub procto_displaymonitorsummary()
        lbldisplay.Text = "Monitor"
        procto_vis_inviscontrols()
        panelmonitormain.Visible = True
        panelmonitormain.Dock = DockStyle.Fill
        panelmonitormain.Location = New Point(3, 3)
        ' Clearing and refilling the tree here means that the node whose click called this
        ' procedure is no longer in treDevices afterwards.
        treDevices.Nodes.Clear()
        add_listtomonitor_treeview()


    End Sub

    ''' <summary>
    ''' The panel is the same one used by the management summary. Here the five entry controls are
    ''' shown again. lbldisplay becomes "Security", but the tree is not rebuilt.
    ''' </summary>
    Private Sub procto_fetchsecurity_generaldetails()
        lbldisplay.Text = "Security"
        procto_vis_inviscontrols()
        panelsecurity.Visible = True
        panelsecurity.Location = New Point(3, 3)
        panelsecurity.Dock = DockStyle.Fill
        lblsecgeneral.Text = "General"
        lblsecmax.Text = ""
        lblsecmax.Text = "Maximum Local Database entries (on next reboot)"
        txtsecmaxdatabaseentries.Visible = True
        lblsecmax.Visible = True
        lblnumofentries.Visible = True
        lblseccurmax.Visible = True
        lblnoofentries.Visible = True
    End Sub

    Private Sub proctofetch_localeapdetails()
        procto_vis_inviscontrols()
        ' The inner paneleap1 and the profile-name field are hidden, so the outer panel opens on
        ' the profile list that fetch_localeapprofiles fills.
        paneleap1.Visible = False
        panellocaleap.Visible = True
        lbleapprofname.Visible = False
        txteapprofname.Visible = False
        panellocaleap.Dock = DockStyle.Fill
        panellocaleap.Location = New Point(3, 3)
        fetch_localeapprofiles()
    End Sub

    Private Sub proctofetch_localnetusers()
        procto_vis_inviscontrols()
        ' As with Local EAP, the inner panel is hidden so that only the list that
        ' fetch_localnetusersdetails fills is shown.
        panellocalnetusers1.Visible = False
        panellocalnetusers.Visible = True
        panellocalnetusers.Dock = DockStyle.Fill
        panellocalnetusers.Location = New Point(3, 3)
        fetch_localnetusersdetails()

    End Sub

    Private Sub procto_fetch_controllergeneraldetails()
        ' Setting lbldisplay to "Controller" enables the controller-only "Multicast" and "Ports"
        ' branches for later clicks.
        lbldisplay.Text = "Controller"
        procto_vis_inviscontrols()
        panelcontroller.Visible = True
        panelcontroller.Location = New Point(3, 3)
        panelcontroller.Dock = DockStyle.Fill
        panelcontroller.AutoScroll = True
        lblcontrollergeneral.Text = "General"
        procto_visible_controllercontrols()
        ' The interface grid and its Back and Apply buttons share panelcontroller with the general
        ' fields. They are hidden so that only the general fields show.
        dgcontrollerinterface.Visible = False
        ButcontrollerBack.Visible = False
        butcontrollerapply.Visible = False
        procto_sel_defcombotext_forcontroller()
    End Sub

    Private Sub procto_fetch_accesspoints_nodes()
        procto_vis_inviscontrols()
        panelwireless.Visible = True
        panelwireless.Location = New Point(3, 3)
        panelwireless.Dock = DockStyle.Fill
        panelwireless.AutoScroll = True
        lblwirelessallaps.Text = "All APs"
        lblwirelesscurfilter.Visible = True
        lblwirelessnumofaps.Visible = True
        dgwirelssallaps.Visible = True
        lblwirelesschangefilter.Visible = True
        lblwirelessclearfilter.Visible = True
        lblwirelessentries.Visible = True
        txtwirelesstimers.Visible = False
        ' lblwirelesscurfilter carries the filter text in the All APs view. The Timers view
        ' overwrites it with a timeout caption, so each view sets the text again.
        lblwirelesscurfilter.Text = "Current Filter              None"
        lblwirelessglobalassignment.Visible = False
        lblwirelessgn.Visible = False
        lblwirelessan.Visible = False

    End Sub

    Private Sub procto_fetch_accesspoints_timernodes()
        procto_vis_inviscontrols()
        panelwireless.Visible = True
        panelwireless.Location = New Point(3, 3)
        panelwireless.Dock = DockStyle.Fill
        panelwireless.AutoScroll = True
        lblwirelessallaps.Text = "Timers"
        lblwirelesscurfilter.Visible = True
        lblwirelessnumofaps.Visible = False
        dgwirelssallaps.Visible = False
        lblwirelesschangefilter.Visible = False
        lblwirelessclearfilter.Visible = False
        lblwirelessentries.Visible = False
        txtwirelesstimers.Visible = True
        lblwirelessglobalassignment.Visible = False
        lblwirelessgn.Visible = False
        lblwirelessan.Visible = False
        lblwirelesscurfilter.Text = "802.11 Authentication Response Timeout (seconds)"
        ' The timer box is placed on the label's row, 5 pixels past the label's right edge. For
        ' example, a label with Left 10 and Width 300 puts the box at Left 315.
        txtwirelesstimers.Top = lblwirelesscurfilter.Top
        txtwirelesstimers.Left = lblwirelesscurfilter.Left + lblwirelesscurfilter.Width + 5

    End Sub

End Class
