' Builds the monitor, security and management pages shown on this form by reusing a fixed pool of
' panels, labels, check boxes, combo boxes and buttons. Each page method calls
' procto_vis_inviscontrols first, then shows one panel docked to fill the form and rewrites the
' text, font, visibility and position of the shared controls it needs. Because the same controls
' serve many pages, each page sets explicitly any style that another page changes. Tables are
' fixed header text, and counters are literal values padded with Space so they line up in a
' monospaced font. fetch_telnetssh fills the Telnet-SSH page from the shared connection con, and
' the key handlers stop typing into its three combo boxes.
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

#Region "Control Page Procedures"
    ''' <summary>
    ''' Shows the password policy page on panelappolicies: four rule captions in labels 3 to 6, each
    ''' with a check box beside it, and the shared apply button labelled Apply, while the search box
    ''' and the fifth check box are hidden.
    ''' </summary>
    Private Sub proctoenable_passwordpolicies()
        procto_vis_inviscontrols()

        panelappolicies.Visible = True
        panelappolicies.Location = New Point(3, 3)
        panelappolicies.Dock = DockStyle.Fill
        ' AutoScroll lets the panel scroll when stacked content is taller than the docked area, as
        ' on the mobility statistics page, which shares this panel.
        panelappolicies.AutoScroll = True

        lblappolicies1.Visible = True
        lblappolicies1.Text = "Password Policies - Local Management User and AP"

        ' lblappolicies2 is hidden here, but the mobility statistics page turns it into a section
        ' heading.
        lblappolicies2.Visible = False
        butappolicyapply.Visible = True
        ' The same button reads Clear Stats on the mobility statistics page, so each page sets its
        ' caption.
        butappolicyapply.Text = "Apply"
        butappolicyadd.Visible = False

        lblappolicies3.Visible = True
        ' The mobility statistics page switches lblappolicies3 to Courier New, so its font is
        ' reset here on each visit.
        lblappolicies3.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblappolicies3.Text = "Password must contain characters from at leat 3 different classes"
        lblappolicies4.Visible = True
        lblappolicies4.Text = "No character can be repeated more than 3 times consecutively"
        lblappolicies5.Visible = True
        lblappolicies5.Text = "Password cannot be the default words like cisco, admin"
        lblappolicies6.Visible = True
        lblappolicies6.Text = "Password cannot contain username or reverse of username"
        ' Labels 7 to 11, and lblappolicies12 further down, are hidden so the headings and counter
        ' tables left by the mobility statistics page do not show through.
        lblappolicies7.Visible = False
        lblappolicies8.Visible = False
        lblappolicies9.Visible = False
        lblappolicies10.Visible = False
        lblappolicies11.Visible = False

        txtappolicy1.Visible = False
        butappolicysearch.Visible = False

        chkappolicies1.Visible = True
        ' All four check boxes share one column 10 pixels right of lblappolicies3, which holds the
        ' longest rule text. For example, a label at Left 20 with Width 400 puts each check box at
        ' Left 430. Width is read after that label's text and font are set, so the column follows
        ' its final size.
        chkappolicies1.Left = lblappolicies3.Left + lblappolicies3.Width + 10
        chkappolicies2.Visible = True
        chkappolicies2.Left = lblappolicies3.Left + lblappolicies3.Width + 10
        chkappolicies3.Visible = True
        chkappolicies3.Left = lblappolicies3.Left + lblappolicies3.Width + 10
        chkappolicies4.Visible = True
        chkappolicies4.Left = lblappolicies3.Left + lblappolicies3.Width + 10
        chkappolicies5.Visible = False
        lblappolicies12.Visible = False
    End Sub

    ''' <summary>
    ''' Shows three read-only tables of mobility counters on panelappolicies. Each table is a bold
    ''' heading label followed by a Courier New label whose rows are a name, padding and a literal
    ''' 0. The shared apply button becomes Clear Stats.
    ''' </summary>
    Private Sub proctoenable_mobilitystatistics()
        procto_vis_inviscontrols()

        panelappolicies.Visible = True
        panelappolicies.Location = New Point(3, 3)
        panelappolicies.Dock = DockStyle.Fill
        panelappolicies.AutoScroll = True

        lblappolicies1.Visible = True
        lblappolicies1.Text = "Mobility Statistics"

        lblappolicies2.Visible = True
        ' ForeColor and Font are set explicitly because this label is shared and would otherwise
        ' keep any style an earlier page gave it.
        lblappolicies2.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        lblappolicies2.Font = New Font("Times New Roman", 10, FontStyle.Bold)
        lblappolicies2.Text = "Global Mobility Statistics" + vbCrLf + "---------------------------------------------------------------------------------"
        butappolicyapply.Visible = True
        butappolicyapply.Text = "Clear Stats"
        butappolicyadd.Visible = False

        lblappolicies3.Visible = True
        lblappolicies3.Font = New Font("Courier New", 10, FontStyle.Regular)
        ' Each row pads its name with Space so every value starts in the same column of the
        ' monospaced font. Rx Errors is 9 characters plus 25 spaces, and Responses Retransmitted
        ' is 23 plus 11; both total 34, so every 0 sits in column 35. Renaming a row means
        ' changing its padding by the same amount.
        lblappolicies3.Text = "Rx Errors" + Space(25) + "0" + vbCrLf + "Tx Errors" + Space(25) + "0" + vbCrLf + "Responses Retransmitted" + Space(11) + "0" + vbCrLf + "Handoff Requests Received" + Space(9) + "0" + vbCrLf + "Handoff End Requests Received" + Space(5) + "0" + vbCrLf + "State Transitions Disallowed" + Space(6) + "0" + vbCrLf + "Resource Unavailable" + Space(14) + "0"

        lblappolicies4.Visible = False
        lblappolicies5.Visible = False
        lblappolicies6.Visible = False
        lblappolicies7.Visible = False
        lblappolicies8.Visible = False

        lblappolicies9.Visible = True
        lblappolicies9.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        lblappolicies9.Font = New Font("Times New Roman", 10, FontStyle.Bold)
        lblappolicies9.Text = "Mobility Initiator Statistics" + vbCrLf + "---------------------------------------------------------------------------------"
        ' The tables are stacked top to bottom, with each label placed 10 pixels under the one
        ' before it. Each Top reads the previous label's Height only after that label's text and
        ' font are set, so moving these steps earlier would place labels using stale sizes.
        lblappolicies9.Left = lblappolicies3.Left
        lblappolicies9.Top = lblappolicies3.Top + lblappolicies3.Height + 10

        lblappolicies10.Visible = True
        ' Rows here pad to 32 characters, so values sit in column 33. For example, Handoff
        ' Requests Sent is 21 characters plus 11 spaces. This table aligns only within itself, not
        ' with the one above.
        lblappolicies10.Text = "Handoff Requests Sent" + Space(11) + "0" + vbCrLf + "Handoff Replies Received" + Space(8) + "0" + vbCrLf + "Handoff as Local Received" + Space(7) + "0" + vbCrLf + "Handoff as Foreign Received" + Space(5) + "0" + vbCrLf + "Handoff Denys Received" + Space(10) + "0" + vbCrLf + "Anchor Request Sent" + Space(13) + "0" + vbCrLf + "Anchor Deny Received" + Space(12) + "0" + vbCrLf + "Anchor Grant Received" + Space(11) + "0" + vbCrLf + "Anchor Transfer Received" + Space(8) + "0"
        lblappolicies10.Font = New Font("Courier New", 10, FontStyle.Regular)
        lblappolicies10.Left = lblappolicies3.Left
        lblappolicies10.Top = lblappolicies9.Top + lblappolicies9.Height + 10

        lblappolicies11.Visible = True
        lblappolicies11.Text = "Mobility Responder Statistics" + vbCrLf + "---------------------------------------------------------------------------------"
        lblappolicies11.Font = New Font("Times New Roman", 10, FontStyle.Bold)
        lblappolicies11.Left = lblappolicies3.Left
        ' lblappolicies10's Height is read after its Courier New font was applied, so the gap is
        ' measured from its final line height.
        lblappolicies11.Top = lblappolicies10.Top + lblappolicies10.Height + 10

        txtappolicy1.Visible = False
        butappolicysearch.Visible = False
        ' Every check box is hidden, since this page only displays counters.
        chkappolicies1.Visible = False
        chkappolicies2.Visible = False
        chkappolicies3.Visible = False
        chkappolicies4.Visible = False
        chkappolicies5.Visible = False

        lblappolicies12.Visible = True
        lblappolicies12.Font = New Font("Courier New", 10, FontStyle.Regular)
        ' Rows pad to 39 characters, which puts each 0 in column 40. For example, Ping Pong
        ' Handoff Requests Dropped is 34 characters plus 5 spaces.
        lblappolicies12.Text = "Handoff Requests Ignored" + Space(15) + "0" + vbCrLf + "Ping Pong Handoff Requests Dropped" + Space(5) + "0" + vbCrLf + "Handoff Requests Dropped" + Space(15) + "0" + vbCrLf + "Handoff Requests Denied" + Space(16) + "0" + vbCrLf + "Client Handoff as Local" + Space(16) + "0" + vbCrLf + "Client Handoff as Foreign" + Space(14) + "0" + vbCrLf + "Anchor Requests Received" + Space(15) + "0" + vbCrLf + "Anchor Requests Denied" + Space(17) + "0" + vbCrLf + "Anchor Requests Granted" + Space(16) + "0" + vbCrLf + "Anchor Transferred" + Space(21) + "0"
        lblappolicies12.Left = lblappolicies3.Left
        lblappolicies12.Top = lblappolicies11.Top + lblappolicies11.Height + 10

    End Sub

    ''' <summary>
    ''' Shows one CIDS or certificate page on panelmonitor, chosen by strcidtext: sensors, shunned,
    ''' cacert or idcert. Any other value leaves only the paneleapgeneral setup done before the
    ''' branches.
    ''' </summary>
    Private Sub proctoenable_cids(ByVal strcidtext As String)
        procto_vis_inviscontrols()
        paneleapgeneral.Visible = True
        paneleapgeneral.Location = New Point(3, 3)
        paneleapgeneral.Dock = DockStyle.Fill


        ' Each branch calls procto_vis_inviscontrols again before showing panelmonitor, so its
        ' settings are applied after that call rather than on top of the paneleapgeneral setup
        ' above.
        If strcidtext = "sensors" Then
            procto_vis_inviscontrols()

            panelmonitor.Visible = True
            panelmonitor.Dock = DockStyle.Fill
            panelmonitor.Location = New Point(3, 3)
            panelmonitor.AutoScroll = True

            lblmonitortext.Visible = True
            lblmonitortext1.Visible = False
            lblmonitortext2.Visible = True
            lblmonitortext3.Visible = False
            lblmonitortext.Text = "CIDS Sensors List"
            lblmonitortext2.Text = ""
            ' The font is reset because the traffic metrics page leaves lblmonitortext2 in Courier
            ' New.
            lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
            lblmonitortext2.Text = "Index    Server Address    Port    State    Query Interval" + vbCrLf + "------------------------------------------------------------------------------------"
            lblmonitortext4.Visible = False
            lblmonitortext5.Visible = False
            butaddgroup.Visible = True
            butaddgroup.Text = "New.."
            ' Size is set in every branch that shows the button. The cacert branch widens it to
            ' 120 pixels for the longer Delete Certificate caption, and a later page would
            ' otherwise keep that width.
            butaddgroup.Size = New System.Drawing.Size(86, 29)

        ElseIf strcidtext = "shunned" Then
            procto_vis_inviscontrols()

            panelmonitor.Visible = True
            panelmonitor.Dock = DockStyle.Fill
            panelmonitor.Location = New Point(3, 3)
            panelmonitor.AutoScroll = True

            lblmonitortext.Visible = True
            lblmonitortext1.Visible = False
            lblmonitortext2.Visible = True
            lblmonitortext3.Visible = False
            lblmonitortext.Text = "CIDS Shun List"
            lblmonitortext2.Text = ""
            lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
            lblmonitortext2.Text = "IP Address    Last MAC Address    Expire    Sensor IP / Index" + vbCrLf + "---------------------------------------------------------------------------------"
            lblmonitortext4.Visible = False
            lblmonitortext5.Visible = False
            butaddgroup.Visible = True
            butaddgroup.Text = "Re-sync"
            butaddgroup.Size = New System.Drawing.Size(86, 29)

        ElseIf strcidtext = "cacert" Then
            procto_vis_inviscontrols()

            panelmonitor.Visible = True
            panelmonitor.Dock = DockStyle.Fill
            panelmonitor.Location = New Point(3, 3)
            panelmonitor.AutoScroll = True

            lblmonitortext.Visible = True
            lblmonitortext1.Visible = False
            lblmonitortext2.Visible = True
            lblmonitortext3.Visible = False
            lblmonitortext.Text = "CA Certification"
            lblmonitortext2.Text = ""
            lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
            ' Certificate fields appear as captions only, each followed by a blank line where a
            ' value would go.
            lblmonitortext2.Text = "Current Certificate" + vbCrLf + "------------------------------------------------------------" + vbCrLf + "Name:" + vbCrLf + vbCrLf + "Serial Number:" + vbCrLf + vbCrLf + "Valid:" + vbCrLf + vbCrLf + "Subject Name" + vbCrLf + vbCrLf + "Issuer Name" + vbCrLf + vbCrLf + "MD5 Fingerprint" + vbCrLf + vbCrLf + "SHA1 Fingerprint"
            lblmonitortext4.Visible = False
            lblmonitortext5.Visible = False
            butaddgroup.Visible = True
            butaddgroup.Text = "Delete Certificate"
            butaddgroup.Size = New System.Drawing.Size(120, 29)

        ElseIf strcidtext = "idcert" Then
            procto_vis_inviscontrols()

            panelmonitor.Visible = True
            panelmonitor.Dock = DockStyle.Fill
            panelmonitor.Location = New Point(3, 3)
            panelmonitor.AutoScroll = True

            lblmonitortext.Visible = True
            lblmonitortext1.Visible = False
            lblmonitortext2.Visible = True
            lblmonitortext3.Visible = False
            lblmonitortext.Text = "ID Certificate"
            lblmonitortext2.Text = ""
            lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
            lblmonitortext2.Text = "Name                          Valid Period" + vbCrLf + "------------------------------------------------------------"
            lblmonitortext4.Visible = False
            lblmonitortext5.Visible = False
            ' The ID certificate page offers no action, so the shared button is hidden.
            butaddgroup.Visible = False

        End If
    End Sub


    ''' <summary>
    ''' Shows the access control list page (acl) or the CPU ACL page (cacl) by reusing the MAC
    ''' filter panel and its controls. Any other value returns without changing the screen and
    ''' without calling procto_vis_inviscontrols.
    ''' </summary>
    Private Sub proctoenable_acls(ByVal stracltext As String)
        If stracltext = "acl" Then
            procto_vis_inviscontrols()
            panelsecuritymacfilter.Visible = True
            panelsecuritymacfilter.Dock = DockStyle.Fill
            panelsecuritymacfilter.Location = New Point(3, 3)
            panelsecuritymacfilter.AutoScroll = True

            txtsecmacfiltersearch.Visible = False
            butsecmacfiltersearch.Visible = False
            lblsecmacfiltertext.Text = "Access Control Lists"
            lblsecmacfilter1.Visible = True
            ' One label holds both the Enable Counters caption for chksecmacfilter1 and the Name
            ' column header below it.
            lblsecmacfilter1.Text = "Enable Counters" + vbCrLf + vbCrLf + "Name" + vbCrLf + "------------------------"
            chksecmacfilter1.Visible = True
            cbosecmacfilter1.Visible = False
            lblsecmacfilter2.Visible = False
            cbosecmacfilter2.Visible = False
            lblsecmacfilter3.Visible = False
            lblseclocalmacfilters.Visible = False
            dgsecmacfilter.Visible = False
            butsecmacfilterapply.Visible = True
            butsecmacfilternew.Visible = True

        ElseIf stracltext = "cacl" Then
            procto_vis_inviscontrols()
            panelsecuritymacfilter.Visible = True
            panelsecuritymacfilter.Dock = DockStyle.Fill
            panelsecuritymacfilter.Location = New Point(3, 3)
            panelsecuritymacfilter.AutoScroll = True

            txtsecmacfiltersearch.Visible = False
            butsecmacfiltersearch.Visible = False
            lblsecmacfiltertext.Text = "CPU Access Control Lists"
            lblsecmacfilter1.Visible = True
            lblsecmacfilter1.Text = "Enable CPU ACL"
            chksecmacfilter1.Visible = True
            cbosecmacfilter1.Visible = False
            lblsecmacfilter2.Visible = True
            lblsecmacfilter2.Text = "ACL Name"
            cbosecmacfilter2.Visible = True
            ' Items are cleared before None is added so that reopening the page never piles up
            ' duplicate entries; SelectedIndex 0 then selects None.
            cbosecmacfilter2.Items.Clear()
            cbosecmacfilter2.Items.Add("None")
            cbosecmacfilter2.SelectedIndex = 0
            lblsecmacfilter3.Visible = False
            lblseclocalmacfilters.Visible = False
            dgsecmacfilter.Visible = False
            butsecmacfilterapply.Visible = True
            ' The New button is shown only on the acl page.
            butsecmacfilternew.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Shows an empty CDP interface neighbors table: a column header, an item counter fixed at
    ''' zero, and a capability code legend in lblmonitortext3.
    ''' </summary>
    Private Sub proctoenable_cdpneighbors()
        procto_vis_inviscontrols()

        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True

        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = True
        ' lblmonitortext3 is styled as an italic legend in the highlight color. The AP groups page
        ' gives it the same style, while the other monitor pages hide it.
        lblmonitortext3.Font = New Font("Times New Roman", 9, FontStyle.Italic)
        lblmonitortext3.ForeColor = Color.FromKnownColor(KnownColor.Highlight)
        lblmonitortext.Text = "CDP > Interface Neighbors"
        lblmonitortext1.Text = "Items 0      to 0    of 0"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Local Interface      Neighbor Name    Neighbor Address    Neighbor Port    TTL    Capability*    Platform" + vbCrLf + "-------------------------------------------------------------------------------------------------------------------------------------- "
        lblmonitortext3.Text = "* Capability Code:R - Router, T - Trans Bridge, B - Source" + vbCrLf + "Route Bridge," + vbCrLf + "S - Switch, H - Host, I - IGMP, r - Repeater," + vbCrLf + "M - Remotely Managed Device" + vbCrLf
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False

    End Sub

    ''' <summary>
    ''' Shows the CDP AP neighbors page as a header row only, with no counter, legend or action
    ''' button.
    ''' </summary>
    Private Sub proctoenable_apneighbors()
        procto_vis_inviscontrols()

        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True

        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "CDP AP Neighbors"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "AP Name    CDP Neighbors" + vbCrLf + "--------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False

    End Sub

    ''' <summary>
    ''' Shows the CDP traffic counters as fixed values in a single Courier New label.
    ''' </summary>
    Private Sub proctoenable_trafficmetrics()
        procto_vis_inviscontrols()

        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True

        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        lblmonitortext.Text = "CDP > Traffic Metrics"
        lblmonitortext2.Text = ""
        ' Courier New is needed here for the padding below to line up; the other monitor pages
        ' switch lblmonitortext2 back to Times New Roman.
        lblmonitortext2.Font = New Font("Courier New", 10, FontStyle.Regular)
        ' Each name plus its padding totals 20 characters, so values start in column 21. For
        ' example, Checksum Errors is 15 characters plus 5 spaces. The counts are literals and are
        ' not read from any source.
        lblmonitortext2.Text = "Packets In" + Space(10) + "0" + vbCrLf + "-----------------------" + vbCrLf + "Packet Out" + Space(10) + "92" + vbCrLf + "-----------------------" + vbCrLf + "Checksum Errors" + Space(5) + "0" + vbCrLf + "-----------------------" + vbCrLf + "No Memory Errors" + Space(4) + "0" + vbCrLf + "-----------------------" + vbCrLf + "Invalid Packets" + Space(5) + "0"
        butaddgroup.Visible = False

    End Sub

    ''' <summary>
    ''' Shows the clients page header with a current filter line and the client table columns.
    ''' </summary>
    Private Sub proctoenable_monitorclients()
        procto_vis_inviscontrols()

        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True

        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Clients"
        lblmonitortext2.Text = ""
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Current Filter   None" + vbCrLf + vbCrLf + "Client MAC Addr     AP Name     WLAN Profile     WLAN SSID     Protocol     Status     Auth     Port     WGB" + vbCrLf + "---------------------------------------------------------------------------------------------------------------------------------------"
        ' lblmonitortext4 and lblmonitortext5 are shown only by this page among the monitor pages
        ' here; every other one hides them. Their content is not set here.
        lblmonitortext4.Visible = True
        lblmonitortext5.Visible = True
        butaddgroup.Visible = False

    End Sub

    ''' <summary>
    ''' Shows empty layer 3 and layer 2 multicast group tables in one label, each with its own
    ''' heading and column header.
    ''' </summary>
    Private Sub proctoenable_monitormulticast()
        procto_vis_inviscontrols()

        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True

        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Multicast Groups"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Layer3 MGID(Multicast Group ID) Mapping" + vbCrLf + vbCrLf + "Group address     Vlan     MGID" + vbCrLf + "---------------------------------------" + vbCrLf + vbCrLf + "Layer2 MGID(Multicast Group ID) Mapping" + vbCrLf + vbCrLf + "InterfaceName     vlanId     MGID" + vbCrLf + "----------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False

    End Sub

    ''' <summary>
    ''' Shows the AP groups page with one fixed row, Default -Group, drawn in lblmonitortext3 below
    ''' the header. It also shows an entries counter fixed at 1 of 1 and the shared button labelled
    ''' Add Group.
    ''' </summary>
    Private Sub proctoenable_apgroups()
        procto_vis_inviscontrols()

        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True

        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext1.Text = "Entries 1 - 1 of 1"
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = True
        lblmonitortext.Text = "AP Groups"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "AP Group Name " + Space(15) + "AP Group Description" + vbCrLf + "---------------------------------------------------------------------------------------------------------"
        lblmonitortext3.Text = "Default -Group" + vbCrLf + "-------------------"
        lblmonitortext3.Font = New Font("Times New Roman", 9, FontStyle.Italic)
        lblmonitortext3.ForeColor = Color.FromKnownColor(KnownColor.Highlight)
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = True
        butaddgroup.Text = "Add Group"
        butaddgroup.Size = New System.Drawing.Size(86, 29)

    End Sub

    ''' <summary>
    ''' Shows the interface groups table header and the Add Group button, with no rows.
    ''' </summary>
    Private Sub proctoenable_interfacegroups()
        procto_vis_inviscontrols()

        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True

        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Interface Groups"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Interface Group Name" + Space(15) + "Description" + vbCrLf + "---------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = True
        butaddgroup.Text = "Add Group"
        butaddgroup.Size = New System.Drawing.Size(86, 29)

    End Sub


    ''' <summary>
    ''' Shows the header of the CLI sessions table, with no rows and no action button.
    ''' </summary>
    Private Sub proctoenable_usersessions()
        procto_vis_inviscontrols()

        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True

        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "CLI Sessions"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "ID    User Name    Login Type    Connection From    Idle Time    Session Time" + vbCrLf + "------------------------------------------------------------------------------------------------------"

        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False

    End Sub
#End Region

#Region "Manage Procedures"
    ''' <summary>
    ''' Shows the Telnet-SSH page on panelmanagment. The four caption labels get session wording,
    ''' the multicast fields are hidden, and the three combo boxes get defaults before
    ''' fetch_telnetssh replaces them with stored values.
    ''' </summary>
    Private Sub proctoenable_telnetsshcontrols()
        lblmanagementtelnetssh.Text = "Telnet-SSH Configuration"
        procto_vis_inviscontrols()

        panelmanagment.Visible = True
        panelmanagment.Location = New Point(3, 3)
        panelmanagment.Dock = DockStyle.Fill
        txtmulticast1.Visible = False
        txtmulticast2.Visible = False
        chkmulticast1.Visible = False
        chkmulticast2.Visible = False
        txttelnetlogintime.Visible = True
        cbomaxtelnetsession.Visible = True
        ' The list is rebuilt on each visit so the six entries 0 to 5 are never duplicated;
        ' SelectedIndex 5 then selects the entry 5.
        cbomaxtelnetsession.Items.Clear()
        cbomaxtelnetsession.Items.Add("0")
        cbomaxtelnetsession.Items.Add("1")
        cbomaxtelnetsession.Items.Add("2")
        cbomaxtelnetsession.Items.Add("3")
        cbomaxtelnetsession.Items.Add("4")
        cbomaxtelnetsession.Items.Add("5")
        cboallowtelnetsesion.Visible = True
        cboallowsshsession.Visible = True
        cbomaxtelnetsession.SelectedIndex = 5
        ' These two combo boxes keep items filled elsewhere, so only their selection is reset
        ' here. The indices match those fetch_telnetssh restores when the table is empty.
        cboallowtelnetsesion.SelectedIndex = 1
        cboallowsshsession.SelectedIndex = 0
        lbltelnetlogintime.Visible = True
        lblmaxtelnetsessions.Visible = True
        lblallowtelnetsession.Visible = True
        lblallowsshsession.Visible = True
        lbltelnetlogintime.Text = "Session Timeout (minutes)"
        lblmaxtelnetsessions.Text = "Maximum Number of Sessions"
        lblallowtelnetsession.Text = "Allow New Telnet Sessions"
        lblallowsshsession.Text = "Allow New SSH Sessions"
        buttelnetsshnew.Visible = False
        ' Called last so stored values overwrite the defaults set above; when the table has rows,
        ' those defaults never show.
        fetch_telnetssh()

    End Sub

    ''' <summary>
    ''' Reuses the Telnet-SSH page for multicast. The four caption labels are relabelled, the
    ''' timeout box and combo boxes are hidden, and two read-only text boxes with fixed values plus
    ''' two check boxes take their place. Nothing is read from the database.
    ''' </summary>
    Private Sub proctoenable_multicast()
        lblmanagementtelnetssh.Text = "Multicast"
        procto_vis_inviscontrols()

        panelmanagment.Visible = True
        panelmanagment.Location = New Point(3, 3)
        panelmanagment.Dock = DockStyle.Fill

        txtmulticast1.Visible = True
        txtmulticast1.Text = "60"
        txtmulticast1.ReadOnly = True
        txtmulticast2.Visible = True
        txtmulticast2.Text = "20"
        txtmulticast2.ReadOnly = True
        chkmulticast1.Visible = True
        chkmulticast2.Visible = True

        txttelnetlogintime.Visible = False
        cbomaxtelnetsession.Visible = False
        cboallowtelnetsesion.Visible = False
        cboallowsshsession.Visible = False
        lbltelnetlogintime.Visible = True
        lblmaxtelnetsessions.Visible = True
        lblallowtelnetsession.Visible = True
        lblallowsshsession.Visible = True
        lbltelnetlogintime.Text = "Enable Global Multicast Mode"
        lblmaxtelnetsessions.Text = "Enable IGMP Snooping"
        lblallowtelnetsession.Text = "IGMP Timeout (seconds)"
        lblallowsshsession.Text = "IGMP Query Interval (seconds)"
        buttelnetsshnew.Visible = False

    End Sub


    ''' <summary>
    ''' Loads the stored remote login settings into the controls. Each Apply adds a row to
    ''' tbl_telnetssh, so the rows are read in turn and the last one, the latest settings, stays shown.
    ''' </summary>
    Private Sub fetch_telnetssh()
        Dim cmdtelnetssh As OleDbCommand
        Dim rdtelnetssh As OleDbDataReader
        Dim blnallowtelnet As Boolean
        Dim blnallowssh As Boolean
        Dim strallowtelnet As String
        Dim strallowssh As String
        strallowssh = ""
        ' con is the form's shared connection and must already be open, because ExecuteReader is
        ' called on it directly.
        cmdtelnetssh = New OleDbCommand("select * from tbl_telnetssh", con)
        rdtelnetssh = cmdtelnetssh.ExecuteReader
        If rdtelnetssh.HasRows Then
            ' Every row is read and each one overwrites the same controls, so only the values of
            ' the last row returned stay on screen.
            Do While rdtelnetssh.Read()
            ' The timeout and session count are written into Text as read, relying on implicit
            ' conversion of the field values to strings.
            txttelnetlogintime.Text = rdtelnetssh("telnet_logintime")
            cbomaxtelnetsession.Text = rdtelnetssh("max_telnetsession")
            ' The two Boolean fields are shown as Yes or No in their combo boxes; for example, a
            ' stored True in allow_newtelnetsession shows Yes.
            blnallowtelnet = rdtelnetssh("allow_newtelnetsession")
            blnallowssh = rdtelnetssh("allow_newsshsession")
            If blnallowtelnet = True Then
                strallowtelnet = "Yes"
            Else
                strallowtelnet = "No"
            End If
            If blnallowssh = True Then
                strallowssh = "Yes"
            Else
                strallowssh = "No"
            End If
            cboallowtelnetsesion.Text = strallowtelnet
            cboallowsshsession.Text = strallowssh
            Loop
        Else
            ' With an empty table, the timeout box is cleared and the combo boxes get the same
            ' default indices as proctoenable_telnetsshcontrols.
            txttelnetlogintime.Text = ""
            cbomaxtelnetsession.SelectedIndex = 5
            cboallowsshsession.SelectedIndex = 0
            cboallowtelnetsesion.SelectedIndex = 1
        End If
        ' The reader is closed on both paths so con is free for the next command run on it.
        rdtelnetssh.Close()
    End Sub


#End Region

#Region "Command Line Interface Settings"
    ''' <summary>
    ''' Delete produces no KeyPress character, so it is blocked here in KeyDown. Together with the
    ''' KeyPress handler below, this leaves picking from the list as the only way to change the
    ''' value.
    ''' </summary>
    Private Sub cbomaxtelnetsession_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbomaxtelnetsession.KeyDown
        If e.KeyCode = Keys.Delete Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Both branches mark the key handled, so every typed character, Backspace included, is
    ''' discarded.
    ''' </summary>
    Private Sub cbomaxtelnetsession_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cbomaxtelnetsession.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Blocks Delete for the allow Telnet combo box, in the same way as
    ''' cbomaxtelnetsession_KeyDown.
    ''' </summary>
    Private Sub cboallowtelnetsesion_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboallowtelnetsesion.KeyDown
        If e.KeyCode = Keys.Delete Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Every character, including Backspace, is discarded, so the value shown by fetch_telnetssh
    ''' can change only through the list.
    ''' </summary>
    Private Sub cboallowtelnetsesion_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cboallowtelnetsesion.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Blocks Delete for the allow SSH combo box, which raises no KeyPress for that key.
    ''' </summary>
    Private Sub cboallowsshsession_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboallowsshsession.KeyDown
        If e.KeyCode = Keys.Delete Then e.Handled = True
    End Sub

    ''' <summary>
    ''' As with the other two combo boxes, both branches discard the key, so typing never edits the
    ''' shown value.
    ''' </summary>
    Private Sub cboallowsshsession_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cboallowsshsession.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If

    End Sub

#End Region
End Class
