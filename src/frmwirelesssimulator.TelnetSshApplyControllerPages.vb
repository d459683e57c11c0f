' Saves Telnet/SSH settings to a database table and builds the individual pages of a simulated
' wireless-controller console inside the form. Every page builder starts by calling
' procto_vis_inviscontrols. It then shows one panel (panelmonitor, panelmanagment or
' panelcommands) docked to fill, and writes that page's heading, column-header text and button
' captions into shared labels and controls. The management pages reuse the same Telnet/SSH labels,
' text box and combos under new captions. The Apply handler therefore checks the heading in
' lblmanagementtelnetssh and writes to the database only while that heading reads "Telnet-SSH
' Configuration". The insert runs on the form's connection con, which ExecuteNonQuery needs to be
' open already.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing.Printing
Imports System.Threading

Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Several management pages share the Apply button, so the heading caption decides what Apply
    ''' does. Only the exact text "Telnet-SSH Configuration" leads to a save. On the CDP, NTP, DHCP,
    ''' Master Controller, Management Via Wireless and Core Dump pages, which set other headings,
    ''' the click does nothing.
    ''' </summary>
    Private Sub buttelnetsshapply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttelnetsshapply.Click
        If lblmanagementtelnetssh.Text = "Telnet-SSH Configuration" Then


            ' validate_telnetssh shows its own message box on failure, so the handler just stops
            ' without touching the database.
            If validate_telnetssh() = False Then
                Exit Sub
            End If
            ' A Boolean set to Nothing starts as False, and it is overwritten straight away. Any
            ' combo text other than exactly "Yes", including an empty selection, stores False.
            Dim telnetval As Boolean = Nothing
            If cboallowtelnetsesion.Text = "Yes" Then
                telnetval = True
            Else
                telnetval = False
            End If
            Dim sshval As Boolean = Nothing
            If cboallowsshsession.Text = "Yes" Then
                sshval = True
            Else
                sshval = False
            End If

            Dim cmd As OleDbCommand


            ' OleDb binds "?" placeholders by position, not by parameter name. The four
            ' AddWithValue calls must stay in the same order as the column list. Each successful
            ' click inserts a new row; earlier rows are not updated or removed.
            cmd = New OleDbCommand("insert into tbl_telnetssh" & _
        "(telnet_logintime,max_telnetsession,allow_newtelnetsession,allow_newsshsession)" & _
        "values(?,?,?,?)", con)
            ' By this point the text has passed IsNumeric and the 0-160 range check. Val then
            ' gives a Double, for example "45" becomes 45.0, or "1e2" becomes 100.0.
            cmd.Parameters.AddWithValue("@telnet_logintime", Val(txttelnetlogintime.Text))
            ' The combo's text goes in as a string, so any conversion to the column's type is left
            ' to the provider.
            cmd.Parameters.AddWithValue("@max_telnetsession", cbomaxtelnetsession.Text)
            cmd.Parameters.AddWithValue("@allow_newtelnetsession", telnetval)
            cmd.Parameters.AddWithValue("@allow_newsshsession", sshval)
            cmd.ExecuteNonQuery()

        End If
    End Sub
    ''' <summary>
    ''' Checks run in order and only the first failure is reported, with one message box. The result
    ''' is True only when the text is present, numeric and within 0 to 160 inclusive.
    ''' </summary>
    Private Function validate_telnetssh() As Boolean
        Dim flag As Boolean = True

        ' An empty box is the only case that also moves focus back to the text box.
        If txttelnetlogintime.Text = "" Then


            MsgBox("Please enter telnet login time")
            txttelnetlogintime.Focus()

            flag = False
        ElseIf IsNumeric(txttelnetlogintime.Text) = False Then
            flag = False
            MsgBox("Telnet Login Timeout, Invalid value please specify a number")
        ElseIf Val(txttelnetlogintime.Text) < 0 Then
            flag = False
            MsgBox("Telnet Login Timeout, the valid range is 0 to 160")

        ElseIf Val(txttelnetlogintime.Text) > 160 Then
            flag = False

            MsgBox("Telnet Login Timeout,the valid range is 0 to 160")
        End If


        Return flag

    End Function
    ''' <summary>
    ''' stritext selects the band heading: "a" gives the 802.11a/n heading and "g" the 802.11b/g/n
    ''' one. Any other value leaves whatever heading the label already held.
    ''' </summary>
    Private Sub proctoenable_interferencedevices(ByVal stritext As String)
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        If stritext = "a" Then
            lblmonitortext.Text = "802.11a/n Cisco APs >Interference Devices"
        ElseIf stritext = "g" Then
            lblmonitortext.Text = "802.11b/g/n Cisco APs >Interference Devices"
        End If

        ' The entry counter is fixed text, and no rows are loaded under the header.
        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Text = ""
        ' Each call assigns a new Font object to the label before its text is rebuilt.
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        ' The column header is a single multi-line string: a filter line, a blank line, the column
        ' names joined by four spaces, then a dashed rule underneath.
        lblmonitortext2.Text = "Current Filter: None" & vbNewLine & vbNewLine & "AP Name" & _
                                                "    " & "Radio Slot#" & "    " & "Interface Type" & "    " & "Affected Channel" & _
                                                "    " & "Detected Time" & "    " & "Severity" & "    " & "Duty Cycle(%)" & _
                                                "    " & "RSSI" & "    " & "DevID" & "    " & "ClusterID" & _
                                                 vbNewLine & _
                        "------------------------------------------------------------------------------------------------------------------------------------------------------------------"
        ' The band-specific monitor pages show lblmonitortext4 and lblmonitortext5, while the
        ' rogue pages below hide them.
        lblmonitortext4.Visible = True
        lblmonitortext5.Visible = True
        butaddgroup.Visible = False
    End Sub
    ''' <summary>
    ''' Same layout and band selection as the interference page, with "a" or "g" choosing the
    ''' heading. Only the column header differs.
    ''' </summary>
    Private Sub proctoenable_airqualityreport(ByVal stritext As String)
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        If stritext = "a" Then
            lblmonitortext.Text = "802.11a/n Cisco APs > Air Quality Report"
        ElseIf stritext = "g" Then
            lblmonitortext.Text = "802.11b/g/n Cisco APs > Air Quality Report"
        End If

        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Current Filter: None" & vbNewLine & vbNewLine & "AP Name" & _
                                          "    " & "Radio Slot#" & "    " & "Channel" & _
                                          "    " & "Average AQ" & "    " & "Minimum AQ" & _
                                           "    " & "Interferer" & "    " & "DFS" & _
                                           vbNewLine & _
              "----------------------------------------------------------------------------------------------------------------------"
        lblmonitortext4.Visible = True
        lblmonitortext5.Visible = True
        butaddgroup.Visible = False
    End Sub
    ''' <summary>
    ''' Selects the rogue category from a single letter: "f" for friendly, "m" for malicious, "u"
    ''' for unclassified. Any other letter keeps the previous heading.
    ''' </summary>
    Private Sub proctoenable_friendlyaps(ByVal strmtext As String)
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        If strmtext = "f" Then
            lblmonitortext.Text = "Friendly Rogue APs"
        ElseIf strmtext = "m" Then
            lblmonitortext.Text = "Malicious Rogue APs"
        ElseIf strmtext = "u" Then
            lblmonitortext.Text = "Unclassified Rogue APs"
        End If

        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        ' Columns here are separated by Space(10), that is ten spaces, instead of the four-space
        ' literals used on the band pages.
        lblmonitortext2.Text = "MAC Address" & Space(10) & "SSID" & Space(10) & "Channel" & _
                Space(10) & "# Detecting Radios" & Space(10) & "Number of Clients" & _
                Space(10) & "Status" & vbNewLine & _
                        "-----------------------------------------------------------------------------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        ' butaddgroup is one shared action button. Each page that shows it sets its caption and
        ' resizes it to fit, for example 121 pixels wide for "Remove Selected". The other pages
        ' hide it.
        butaddgroup.Visible = True
        butaddgroup.Text = "Remove Selected"
        butaddgroup.Size = New Size(121, 29)

    End Sub
    ''' <summary>
    ''' A fixed-heading variant of the rogue pages. It takes no category parameter and hides both
    ''' extra labels and the action button.
    ''' </summary>
    Private Sub proctoenable_rogueclients()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Rogue Clients"

        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "MAC Address" & Space(10) & "AP MAC Address" & Space(10) & "SSID" & _
               Space(10) & "# Detecting Radios" & Space(10) & "Last Seen On" & Space(10) & "Status" & Space(10) & "Wired" & _
                       vbNewLine & _
               "------------------------------------------------------------------------------------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False
    End Sub
    ''' <summary>
    ''' Same layout as the rogue clients page, with its own columns for ad hoc rogue networks.
    ''' </summary>
    Private Sub proctoenable_adhocrogues()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Adhoc Rogues"

        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "MAC Address" & Space(10) & "BSSID" & Space(10) & "SSID" & _
               Space(10) & "# Detecting Radios" & Space(10) & "Status" & _
                     vbNewLine & _
               "--------------------------------------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False
    End Sub

    ''' <summary>
    ''' The ignore-list page shows a single MAC Address column with a short dashed rule.
    ''' </summary>
    Private Sub proctoenable_rogueapignorelist()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Rogue AP ignore-list"

        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "MAC Address" & _
               vbNewLine & _
               "-------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False
    End Sub
    ''' <summary>
    ''' Clearing lblmonitortext2 before setting the heading has no visible effect, because the
    ''' label's text is replaced a few lines later.
    ''' </summary>
    Private Sub proctoenable_apjoinstats()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext2.Text = ""
        lblmonitortext.Text = "AP Join Stats"

        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Current Filter: None " & vbNewLine & vbNewLine & "Base Radio" & _
                  "    " & "MAC AP Name" & "    " & "Status" & "    " & "Ethernet" & _
                  "    " & "MAC IP Address" & "    " & "Last Join Time" & vbNewLine & _
              "----------------------------------------------------------------------------------------------------------------"
        lblmonitortext4.Visible = True
        lblmonitortext5.Visible = True
        ' This page keeps lblmonitortext4 and lblmonitortext5 visible and widens the shared button
        ' to 145 pixels to fit "Clear Stats on all APs".
        butaddgroup.Visible = True
        butaddgroup.Text = "Clear Stats on all APs"
        butaddgroup.Size = New Size(145, 29)

    End Sub

    ''' <summary>
    ''' No entry counter appears here because lblmonitortext1 is hidden. Two header tables, one for
    ''' authentication servers and one for accounting servers, are stacked in the same label.
    ''' </summary>
    Private Sub proctoenable_radiusservers()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "RADIUS Servers"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Authentication Servers " & vbNewLine & vbNewLine & "Index" & _
      "    " & "Address" & "    " & "Port" & "    " & "Admin Status " & vbNewLine & _
      "-------------------------------------------------------------" & vbNewLine & vbNewLine & "Accounting Servers" & vbNewLine & vbNewLine & _
       "Index" & _
      "    " & "Address" & "    " & "Port" & "    " & "Admin Status" & vbNewLine & _
      "-------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False

    End Sub
    ''' <summary>
    ''' The DHCP scope columns use Space(15) padding. The shared button is shown as "New" at 86
    ''' pixels wide.
    ''' </summary>
    Private Sub proctoenable_dhcpscope()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "DHCP Scopes"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Scope Name" & Space(15) & "Address Pool" & Space(15) & "Lease Time" & _
          Space(15) & "Status " & _
          vbNewLine & "---------------------------------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = True
        butaddgroup.Text = "New"
        butaddgroup.Size = New Size(86, 29)

    End Sub
    ''' <summary>
    ''' The entry counter is set before the label is shown; setting it while hidden is harmless
    ''' because the text is kept.
    ''' </summary>
    Private Sub proctoenable_dhcpleases()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "DHCP Allocated Lease"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "MAC Address" & Space(15) & "IP Address" & Space(15) & "Lease Remaining Time " & vbNewLine & _
          "-------------------------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False
    End Sub

    ''' <summary>
    ''' Reuses the Telnet/SSH controls under CDP captions. Because the heading no longer reads
    ''' "Telnet-SSH Configuration", Apply saves nothing on this page.
    ''' </summary>
    Private Sub proctoenable_controllercdpconfig()
        lblmanagementtelnetssh.Text = "CDP > Controller Configuration"
        procto_vis_inviscontrols()
        panelmanagment.Visible = True
        panelmanagment.Location = New Point(3, 3)
        panelmanagment.Dock = DockStyle.Fill
        txtmulticast1.Visible = True
        ' The refresh interval of 60 and the holdtime of 180 are filled in as read-only values, so
        ' the user cannot edit them on this page.
        txtmulticast1.Text = "60"
        txtmulticast1.ReadOnly = True

        txtmulticast2.Visible = True
        txtmulticast2.Text = "180"
        txtmulticast2.ReadOnly = True
        chkmulticast1.Visible = True
        chkmulticast2.Visible = False
        txttelnetlogintime.Visible = False
        cbomaxtelnetsession.Visible = True
        ' Items.Clear drops whatever list this shared combo held before. Every page that shows it
        ' must refill it and set a selection, as this page does with "v1" and "v2".
        cbomaxtelnetsession.Items.Clear()
        cbomaxtelnetsession.Items.Add("v1")
        cbomaxtelnetsession.Items.Add("v2")
        ' SelectedIndex 0 selects "v1", the first item added. The index must refer to an item that
        ' already exists in the list.
        cbomaxtelnetsession.SelectedIndex = 0
        cboallowtelnetsesion.Visible = False
        cboallowsshsession.Visible = False
        lbltelnetlogintime.Visible = True
        lblmaxtelnetsessions.Visible = True
        lblallowtelnetsession.Visible = True
        lblallowsshsession.Visible = True
        buttelnetsshnew.Visible = False
        lbltelnetlogintime.Text = "CDP Protocol Status"
        lblmaxtelnetsessions.Text = "CDP Advertisement Version"
        lblallowtelnetsession.Text = "Refresh-time Interval (seconds)"
        lblallowsshsession.Text = "Holdtime (seconds)"
    End Sub
    Private Sub proctoenable_ntpkeys()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "NTP Keys"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Key Index" & vbNewLine & _
          "-----------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = True
        butaddgroup.Text = "New.."
        butaddgroup.Size = New Size(86, 29)

    End Sub

    ''' <summary>
    ''' Turns the Telnet login-time box into an NTP polling-interval box and empties it. The
    ''' max-sessions label is changed from a caption into a table header.
    ''' </summary>
    Private Sub proctoenable_ntpserver()
        lblmanagementtelnetssh.Text = "NTP Servers"
        procto_vis_inviscontrols()
        panelmanagment.Visible = True
        panelmanagment.Location = New Point(3, 3)
        panelmanagment.Dock = DockStyle.Fill
        txtmulticast1.Visible = False
        txtmulticast2.Visible = False
        chkmulticast1.Visible = False
        chkmulticast2.Visible = False
        txttelnetlogintime.Visible = True
        txttelnetlogintime.Text = ""
        cbomaxtelnetsession.Visible = False
        cboallowtelnetsesion.Visible = False
        cboallowsshsession.Visible = False
        lbltelnetlogintime.Visible = True
        lblmaxtelnetsessions.Visible = True
        lblallowtelnetsession.Visible = False
        lblallowsshsession.Visible = False
        lbltelnetlogintime.Text = "NTP Polling Interval seconds"
        ' The changed font stays on lblmaxtelnetsessions, because none of the other pages here
        ' sets that label's font back.
        lblmaxtelnetsessions.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmaxtelnetsessions.Text = "Server Index    " & "Server Address    " & "Key Index    " & "NTP Msg Auth Status" & vbNewLine & _
                                                     "-----------------------------------------------------------------------------------------"
        ' Only the NTP server page shows buttelnetsshnew; every other management page here hides
        ' it.
        buttelnetsshnew.Visible = True
    End Sub

    ''' <summary>
    ''' Heading becomes "DHCP Parameters", so Apply does not save Telnet/SSH data from this page.
    ''' </summary>
    Private Sub proctoenable_advanceddhcp()
        lblmanagementtelnetssh.Text = "DHCP Parameters"
        procto_vis_inviscontrols()
        panelmanagment.Visible = True
        panelmanagment.Location = New Point(3, 3)
        panelmanagment.Dock = DockStyle.Fill
        txtmulticast1.Visible = True
        ' ReadOnly is cleared explicitly because the CDP page leaves this shared box read-only.
        ' The default of 120 sits at the top of the 5-120 range given in the caption, but nothing
        ' in this code enforces that range.
        txtmulticast1.ReadOnly = False
        txtmulticast1.Text = "120"
        txtmulticast2.Visible = False
        chkmulticast1.Visible = True
        chkmulticast2.Visible = False
        txttelnetlogintime.Visible = False
        cbomaxtelnetsession.Visible = True
        ' The combo is refilled with the three remote-ID formats, and SelectedIndex 0 picks
        ' "AP-MAC".
        cbomaxtelnetsession.Items.Clear()
        cbomaxtelnetsession.Items.Add("AP-MAC")
        cbomaxtelnetsession.Items.Add("AP-MAC-SSID")
        cbomaxtelnetsession.Items.Add("AP-ETHMAC")
        cbomaxtelnetsession.SelectedIndex = 0
        cboallowtelnetsesion.Visible = False
        cboallowsshsession.Visible = False
        lbltelnetlogintime.Visible = True
        lblmaxtelnetsessions.Visible = True
        lblallowtelnetsession.Visible = True
        lblallowsshsession.Visible = False
        buttelnetsshnew.Visible = False
        lbltelnetlogintime.Text = "Enable DHCP Proxy"
        lblmaxtelnetsessions.Text = "DHCP Option 82 Remote Id field format"
        lblallowtelnetsession.Text = "DHCP Timeout (5 - 120 seconds)"
    End Sub
    ''' <summary>
    ''' Shows only a checkbox and two labels. The second label carries fixed status text rather than
    ''' a field caption.
    ''' </summary>
    Private Sub proctoenable_mastercontrollermode()
        lblmanagementtelnetssh.Text = "Master Controller Configuration"
        procto_vis_inviscontrols()
        panelmanagment.Visible = True
        panelmanagment.Location = New Point(3, 3)
        panelmanagment.Dock = DockStyle.Fill
        txtmulticast1.Visible = False
        txtmulticast2.Visible = False
        chkmulticast1.Visible = True
        chkmulticast2.Visible = False
        txttelnetlogintime.Visible = False
        cbomaxtelnetsession.Visible = False
        cboallowtelnetsesion.Visible = False
        cboallowsshsession.Visible = False
        lbltelnetlogintime.Visible = True
        lblmaxtelnetsessions.Visible = True
        lblallowtelnetsession.Visible = False
        lblallowsshsession.Visible = False
        buttelnetsshnew.Visible = False
        lbltelnetlogintime.Text = "Master Controller Mode"
        lblmaxtelnetsessions.Text = "This controller is currently NOT configured as Master controller for APs"
    End Sub
    ''' <summary>
    ''' The HREAP groups page is a single-column table with the shared button captioned "New.." at
    ''' 86 pixels wide.
    ''' </summary>
    Private Sub proctoenable_hreapgroups()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "HREAP Groups"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Group Name " & vbNewLine & _
          "-------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = True
        butaddgroup.Text = "New.."
        butaddgroup.Size = New Size(86, 29)

    End Sub

    ''' <summary>
    ''' The shared button is widened to 107 pixels to fit "Add Number".
    ''' </summary>
    Private Sub proctoenable_preferredcalls()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = True
        lblmonitortext1.Text = "Entries 0 - 0 of 0"
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Preferred Call"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Call Index     Call Number " & vbNewLine & _
          "-------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = True
        butaddgroup.Text = "Add Number"
        butaddgroup.Size = New Size(107, 29)

    End Sub

    ''' <summary>
    ''' The caption is split over two lines with vbNewLine so it fits beside the single visible
    ''' checkbox.
    ''' </summary>
    Private Sub proctoenable_mgmtviawireless()
        lblmanagementtelnetssh.Text = "Management Via Wireless"
        procto_vis_inviscontrols()
        panelmanagment.Visible = True
        panelmanagment.Location = New Point(3, 3)
        panelmanagment.Dock = DockStyle.Fill
        txtmulticast1.Visible = False
        txtmulticast2.Visible = False
        chkmulticast1.Visible = True
        chkmulticast2.Visible = False
        txttelnetlogintime.Visible = False
        cbomaxtelnetsession.Visible = False
        cboallowtelnetsesion.Visible = False
        cboallowsshsession.Visible = False
        lbltelnetlogintime.Visible = True
        lblmaxtelnetsessions.Visible = False
        lblallowtelnetsession.Visible = False
        lblallowsshsession.Visible = False
        buttelnetsshnew.Visible = False
        lbltelnetlogintime.Text = "Enable Controller Management to be" & vbNewLine & "accessible from Wireless Clients"
    End Sub
    ''' <summary>
    ''' Same single-checkbox layout as the wireless management page, with a different caption.
    ''' </summary>
    Private Sub proctoenable_coredump()
        lblmanagementtelnetssh.Text = "Core Dump"
        procto_vis_inviscontrols()
        panelmanagment.Visible = True
        panelmanagment.Location = New Point(3, 3)
        panelmanagment.Dock = DockStyle.Fill
        txtmulticast1.Visible = False
        txtmulticast2.Visible = False
        chkmulticast1.Visible = True
        chkmulticast2.Visible = False
        txttelnetlogintime.Visible = False
        cbomaxtelnetsession.Visible = False
        cboallowtelnetsesion.Visible = False
        cboallowsshsession.Visible = False
        lbltelnetlogintime.Visible = True
        lblmaxtelnetsessions.Visible = False
        lblallowtelnetsession.Visible = False
        lblallowsshsession.Visible = False
        buttelnetsshnew.Visible = False
        lbltelnetlogintime.Text = "Core Dump Transfer"
    End Sub
    ''' <summary>
    ''' The crash log page shows no entry counter and no action button, only the heading and its
    ''' column header.
    ''' </summary>
    Private Sub proctoenable_crashlog()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "AP Crash Logs"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "AP Name" & Space(10) & "AP ID" & Space(10) & "MAC Address" & Space(10) & "Admin Status" & _
       Space(10) & "Operation Status" & Space(10) & "Port" & vbNewLine & _
          "------------------------------------------------------------------------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = False

    End Sub
    ''' <summary>
    ''' Builds the file download page on panelcommands. proctovisible_downloaduploadcontrols runs
    ''' before the captions, list items and positions are set, so the values assigned here are the
    ''' ones that end up shown.
    ''' </summary>
    Private Sub proctoenable_downloadfilecontrols()
        procto_vis_inviscontrols()
        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "Download File to Controller"

        proctovisible_downloaduploadcontrols()
        ' The file-type list is rebuilt on every visit, so repeated visits do not duplicate
        ' entries. SelectedIndex 0 then selects "Code".
        cbocommandfiletype.Items.Clear()
        cbocommandfiletype.Items.Add("Code")
        cbocommandfiletype.Items.Add("Configuration")
        cbocommandfiletype.Items.Add("Signature File")
        cbocommandfiletype.Items.Add("Webauh Bundle")
        cbocommandfiletype.Items.Add("Vendor Device Certificate")
        cbocommandfiletype.Items.Add("Login Banner")
        cbocommandfiletype.SelectedIndex = 0
        ' Nothing here fills the transfer-mode combo, so it must already contain at least one
        ' item. Setting index 0 on an empty list throws an exception.
        cbocommandtransfermode.SelectedIndex = 0
        txtcommandipaddress.Text = "0.0.0.0"
        butcommanddownload.Visible = True
        butcommanddownload.Text = "Download"
        lblcommmaxretries.Visible = True
        ' Rows use absolute positions, with labels at x=37 and inputs at x=184, about 30 pixels
        ' apart from y=204 to y=300. Moving one row means adjusting the matching label and text
        ' box together.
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


        ' Both buttons are 86 pixels wide. Placing them at x=495 and x=588 leaves a 7-pixel gap
        ' between Clear and Download.
        butcommandclear.Location = New Point(495, 21)
        butcommanddownload.Location = New Point(588, 21)
        cbocommandtransfermode.Location = New Point(184, 104)
    End Sub


End Class
