' Builds the simulator's logging, SNMP, inventory, port, mobility, controller-statistics,
' media-stream and country pages by reusing a few shared panels instead of one panel per page.
' Each proctoenable_ routine calls procto_vis_inviscontrols first. It then shows one panel, docks
' it to fill, and relabels, resizes, moves, shows or hides that panel's controls to suit the page.
' Because several pages share the same controls, each routine sets again the text, font, size and
' visibility it depends on, since the page shown before may have changed them. Tables are plain
' label text, with columns padded by Space() and rows separated by vbCrLf and dashed lines. The
' KeyDown and KeyPress handlers make the combo boxes selection-only by swallowing Delete and every
' typed character.
Imports System.IO
Imports System.IO.Ports
Imports System.Convert
Partial Public Class frmwirelesssimulator

    ''' <summary>
    ''' Turns the shared syslog panel into the logging configuration page: server address entry with
    ''' Add and Apply, syslog level and facility lists, buffered and console log levels, and the
    ''' file and trace check boxes. The SNMP v3 users and inventory pages hide or retitle most of
    ''' these controls, so this routine shows each one again and resets its caption.
    ''' </summary>
    Private Sub proctoenable_configlogs()
        procto_vis_inviscontrols()
        panelsyslog.Visible = True
        panelsyslog.Location = New Point(3, 3)
        panelsyslog.Dock = DockStyle.Fill
        ' The heading label is shared with the SNMP v3 users and inventory pages, which overwrite
        ' it, so it is assigned on every visit.
        lblsysloginfo.Text = "Syslog Configuration"
        lblsyslogserveripaddress.Visible = True
        lblsyslogserveripaddress.Text = "Syslog Server IP Address"
        txtsyslogserveripaddress.Visible = True
        ' The Add and Apply captions are restored here because the SNMP v3 users and inventory
        ' pages hide Add and rename Apply to "New..".
        butsyslogadd.Visible = True
        butsyslogadd.Text = "Add"
        butsyslogapply.Visible = True
        butsyslogapply.Text = "Apply"
        lblsyslogserver.Visible = True
        lblsyslogserver.Text = "Syslog Server" + vbCrLf + "------------------"
        ' The font is set explicitly because proctoenable_snmpv3users switches this same label to
        ' Courier New, and coming back here must undo that.
        lblsyslogserver.Font = New Font("Times New Roman", 10, FontStyle.Bold)
        lblsysloglevel.Visible = True
        lblsysloglevel.Text = "Syslog Level"
        lblsyslogfacility.Visible = True
        lblsyslogfacility.Text = "Syslog Facility"
        cbosysloglevel.Visible = True
        ' Clearing before adding keeps the list at exactly seven entries, however often the page
        ' is opened; without it each visit would append another copy.
        cbosysloglevel.Items.Clear()
        cbosysloglevel.Items.Add("Alerts")
        cbosysloglevel.Items.Add("Critical")
        cbosysloglevel.Items.Add("Debugging")
        cbosysloglevel.Items.Add("Emergencies")
        cbosysloglevel.Items.Add("Errors")
        cbosysloglevel.Items.Add("Notifications")
        cbosysloglevel.Items.Add("Warnings")
        ' The items are in alphabetical order, not by severity, and the index counts from zero:
        ' Alerts 0, Critical 1, Debugging 2, Emergencies 3, Errors 4. The default is therefore
        ' Errors, and inserting or reordering an Add call silently changes it.
        cbosysloglevel.SelectedIndex = 4
        cbosyslogfacility.Visible = True
        cbosyslogfacility.Items.Clear()
        cbosyslogfacility.Items.Add("Authorization")
        cbosyslogfacility.Items.Add("Cron")
        cbosyslogfacility.Items.Add("System daemons")
        cbosyslogfacility.Items.Add("FTP daemon")
        cbosyslogfacility.Items.Add("Kernel")
        cbosyslogfacility.Items.Add("Local Use 0")
        ' Six facilities are added, so index 5 is the last one, "Local Use 0"; an extra item
        ' placed before it would change the default.
        cbosyslogfacility.SelectedIndex = 5
        lblmsgloginfo.Visible = True
        lblmsgloginfo.Text = "Msg Log Configuration"
        lblbufloglevel.Visible = True
        lblbufloglevel.Text = "Buffered Log Level"
        cbobufloglevel.Visible = True
        ' Cleared and refilled with the same seven names in the same order as the syslog level
        ' list, so index 4 again selects Errors.
        cbobufloglevel.Items.Clear()
        cbobufloglevel.Items.Add("Alerts")
        cbobufloglevel.Items.Add("Critical")
        cbobufloglevel.Items.Add("Debugging")
        cbobufloglevel.Items.Add("Emergencies")
        cbobufloglevel.Items.Add("Errors")
        cbobufloglevel.Items.Add("Notifications")
        cbobufloglevel.Items.Add("Warnings")
        cbobufloglevel.SelectedIndex = 4
        ' The console list adds an eighth entry, "Disable", so index 7 selects it. Setting
        ' SelectedIndex past the last item throws ArgumentOutOfRangeException, so removing
        ' "Disable" means this index has to change too.
        cboconsoleloglevel.Visible = True
        cboconsoleloglevel.Items.Clear()
        cboconsoleloglevel.Items.Add("Alerts")
        cboconsoleloglevel.Items.Add("Critical")
        cboconsoleloglevel.Items.Add("Debugging")
        cboconsoleloglevel.Items.Add("Emergencies")
        cboconsoleloglevel.Items.Add("Errors")
        cboconsoleloglevel.Items.Add("Notifications")
        cboconsoleloglevel.Items.Add("Warnings")
        cboconsoleloglevel.Items.Add("Disable")
        cboconsoleloglevel.SelectedIndex = 7
        ' These file and trace labels and check boxes are only made visible; their captions are
        ' not set anywhere in this file, so they show whatever text they already have.
        lblsyslogfileinfo.Visible = True
        lblsyslogtraceinfo.Visible = True
        chksyslogfileinfo.Visible = True
        chksyslogtraceinfo.Visible = True
        lblconsoleloglevel.Visible = True
    End Sub
    ''' <summary>
    ''' Delete produces no KeyPress character, so it can only be caught in KeyDown; marking it
    ''' handled keeps it from editing the box's text.
    ''' </summary>
    Private Sub cbobufloglevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbobufloglevel.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Keys.Back has the value 8, so Chr(Keys.Back) is the backspace character. Both branches set
    ''' Handled, so the test has no effect on the outcome and every character, Backspace included,
    ''' is swallowed.
    ''' </summary>
    Private Sub cbobufloglevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbobufloglevel.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Blocks Delete on the console level box; together with the KeyPress handler below, "Disable"
    ''' and the other levels can only be reached by picking them from the list.
    ''' </summary>
    Private Sub cboconsoleloglevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboconsoleloglevel.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Swallows every character typed into the console level box, so its text always stays one of
    ''' the eight list items set in proctoenable_configlogs.
    ''' </summary>
    Private Sub cboconsoleloglevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboconsoleloglevel.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same Delete block as the other level boxes, applied to the syslog level list.
    ''' </summary>
    Private Sub cbosysloglevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosysloglevel.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Every typed character is marked handled, as in the other lists, so only list items reach
    ''' the box.
    ''' </summary>
    Private Sub cbosysloglevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbosysloglevel.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Delete block for the facility list, so the preselected "Local Use 0" cannot be erased from
    ''' the keyboard.
    ''' </summary>
    Private Sub cbosyslogfacility_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosyslogfacility.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Every key character, Backspace included, is marked handled, so the facility box cannot be
    ''' edited by typing.
    ''' </summary>
    Private Sub cbosyslogfacility_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbosyslogfacility.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Reuses the syslog panel as a read-only SNMP v3 user table. Every control
    ''' proctoenable_configlogs shows is hidden here except the server label and the Apply button,
    ''' which is renamed "New..". Because of this, switching between the two pages in either order
    ''' leaves no stray controls behind.
    ''' </summary>
    Private Sub proctoenable_snmpv3users()
        procto_vis_inviscontrols()
        panelsyslog.Visible = True
        panelsyslog.Location = New Point(3, 3)
        panelsyslog.Dock = DockStyle.Fill
        lblsysloginfo.Text = "SNMP V3 Users"
        lblsyslogserveripaddress.Visible = False
        butsyslogadd.Visible = False
        butsyslogapply.Visible = True
        butsyslogapply.Text = "New.."
        lblsyslogserver.Visible = True
        ' Courier New is monospaced, so the Space() padding in the table below lines the columns
        ' up. The syslog page sets its own font back when it runs.
        lblsyslogserver.Font = New Font("Courier New", 10, FontStyle.Regular)
        ' Each cell is padded to the width of its column heading. For example, "User name" (9) + 5
        ' spaces = 14 and "Default" (7) + 7 spaces = 14; "Access Level" (12) + 5 = 17 and
        ' "Readwrite" (9) + 8 = 17; "Auth Protocol" (13) + 5 = 18 and "HMAC-SHA" (8) + 10 = 18.
        ' Editing a heading means adjusting the matching row padding.
        lblsyslogserver.Text = "User name" + Space(5) + "Access Level" + Space(5) + "Auth Protocol" + Space(5) + "Privacy protocol" + vbCrLf + "-----------------------------------------------------------------" + vbCrLf + "Default" + Space(7) + "Readwrite" + Space(8) + "HMAC-SHA" + Space(10) + "AES" + Space(13) + vbCrLf + "-----------------------------------------------------------------"
        lblsysloglevel.Visible = False
        lblsyslogfacility.Visible = False
        cbosysloglevel.Visible = False
        cbosyslogfacility.Visible = False
        lblmsgloginfo.Visible = False
        lblbufloglevel.Visible = False
        cbobufloglevel.Visible = False
        cboconsoleloglevel.Visible = False
        txtsyslogserveripaddress.Visible = False
        lblsyslogfileinfo.Visible = False
        lblsyslogtraceinfo.Visible = False
        chksyslogfileinfo.Visible = False
        chksyslogtraceinfo.Visible = False
        lblconsoleloglevel.Visible = False
    End Sub
    ''' <summary>
    ''' Uses the shared monitor panel to show an empty SNMP trap receiver table: a title, a
    ''' column-header label and a "New..." button. The other numbered monitor labels are hidden.
    ''' </summary>
    Private Sub proctoenable_snmptrapreceivers()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "SNMP Trap Receiver"
        lblmonitortext2.Text = ""
        ' The font is reset because proctoenable_monitor_controller puts this label in Courier
        ' New; without this line the header would keep whichever font the last monitor page left.
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Community Name" + Space(5) + "IP Address" + Space(5) + "Status" + vbCrLf + " --------------------------------------------------------------" + vbCrLf
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = True
        ' Only the caption is set here. The button's Size is left as it is, unlike the controller
        ' statistics and media stream pages, which each assign one.
        butaddgroup.Text = "New..."
    End Sub
    ''' <summary>
    ''' Same layout as the trap receiver page on the same monitor panel, with a wider header that
    ''' adds IP Mask and Access Mode columns and a longer dashed rule.
    ''' </summary>
    Private Sub proctoenable_snmpcommunities()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "SNMP v1 / v2c Community"
        lblmonitortext2.Text = ""
        ' Restores the proportional font that the controller statistics page replaces with Courier
        ' New on this shared label.
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Community Name" + Space(5) + "IP Address" + Space(5) + "IP Mask" + Space(5) + "Access Mode" + Space(5) + "Status" + vbCrLf + " ----------------------------------------------------------------------------------------------" + vbCrLf
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = True
        butaddgroup.Text = "New..."
    End Sub
    ''' <summary>
    ''' Lays out the SNMP system summary on the shared summary panel: name, location and contact
    ''' boxes, fixed description text, trap port, and the v1, v2c and v3 mode lists. The mobility
    ''' anchor page shrinks two of these boxes and moves the contact box, so their sizes and
    ''' position are reset here.
    ''' </summary>
    Private Sub proctoenable_snmpgeneral()
        procto_vis_inviscontrols()
        panelsnmpsyssummary.Visible = True
        panelsnmpsyssummary.Dock = DockStyle.Fill
        panelsnmpsyssummary.Location = New Point(3, 3)
        panelsnmpsyssummary.AutoScroll = True
        lblsnmpsyssummary.Text = "SNMP System Summary"
        lblsnmpname.Text = "Name"
        txtsnmpname.Visible = True
        ' The width goes back to 206 because proctoenable_mobilityanchorconfig narrows this box to
        ' 31 for a numeric count.
        txtsnmpname.Size = New System.Drawing.Size(206, 22)
        lblsnmploc.Text = "Location"
        txtsnmplocation.Size = New System.Drawing.Size(206, 22)
        ' Only the mobility anchor page shows this keepalive label, so it is hidden here.
        lblcontkeepaliveinterval.Visible = False
        lblsnmpcontact.Text = "Contact"
        txtsnmpcontact.Visible = True
        txtsnmpcontact.Size = New System.Drawing.Size(206, 22)
        ' Puts the contact box back at y = 113, next to the Contact label; the anchor page moves
        ' it down to 139, beside its DSCP label.
        txtsnmpcontact.Location = New Point(253, 113)
        lblsnmpsysdescription.Visible = True
        lblsnmpsysdescription.Text = "System Description                                    Cisco Controller"
        lblsnmpsysobjectid.Visible = True
        lblsnmpportnum.Visible = True
        lblsnmptrapportnum.Visible = True
        txtsnmptrapportnum.Visible = True
        lblsnmpv1mode.Visible = True
        cbosnmpv1mode.Visible = True
        lblsnmpv2cmode.Visible = True
        cbosnmpv2cmode.Visible = True
        lblsnmpv3mode.Visible = True
        cbosnmpv3mode.Visible = True
        ' Hidden here; only the multicast messaging page shows this check box, in place of the
        ' name box.
        chkmulticastmessaging.Visible = False
        ' The mode lists are not filled in this file, so they must already hold at least two items
        ' (v1) and one item (v2c, v3), or these assignments throw ArgumentOutOfRangeException.
        cbosnmpv1mode.SelectedIndex = 1
        cbosnmpv2cmode.SelectedIndex = 0
        cbosnmpv3mode.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Reuses the syslog panel as a read-only inventory page. The address label and the
    ''' buffered-level label each become a multi-line text block, and the message-log label becomes
    ''' the "UDI:" heading. proctoenable_configlogs assigns all three captions again, so going back
    ''' to logging restores them.
    ''' </summary>
    Private Sub proctoenable_inventory()
        procto_vis_inviscontrols()
        panelsyslog.Visible = True
        panelsyslog.Location = New Point(3, 3)
        panelsyslog.Dock = DockStyle.Fill
        lblsysloginfo.Text = "Inventory"
        lblsyslogserveripaddress.Visible = True
        butsyslogadd.Visible = False
        butsyslogapply.Visible = True
        butsyslogapply.Text = "New.."
        lblsyslogserver.Visible = False
        ' This label's font is not set here, so the block is drawn in whatever font the label
        ' currently has.
        lblsyslogserveripaddress.Text = "Model No." + Space(50) + "AIR-WLC2106-K9" + vbCrLf + "------------------------------------------------------------------------------" + vbCrLf + "Burned-in MAC Address" + Space(24) + "00:1B:2A:37:11:A0" + vbCrLf + "------------------------------------------------------------------------------" + vbCrLf + "Maximum number of APs supported     6" + vbCrLf + "------------------------------------------------------------------------------" + vbCrLf + "FIPS Prerequisite Mode" + Space(27) + "Disable"
        lblsysloglevel.Visible = False
        lblsyslogfacility.Visible = False
        cbosysloglevel.Visible = False
        cbosyslogfacility.Visible = False
        lblmsgloginfo.Visible = True
        lblmsgloginfo.Text = "UDI:"
        lblbufloglevel.Visible = True
        ' The buffered-level label is repurposed as a four-row text block; its list box and the
        ' console list are hidden below so only the text shows.
        lblbufloglevel.Text = "Product Identifier Description" + Space(5) + "AIR-WLC2106-K9" + vbCrLf + "------------------------------------------------------------------------" + vbCrLf + "Version Identifier Description" + Space(6) + "V01" + vbCrLf + "------------------------------------------------------------------------" + vbCrLf + "Serial Number" + Space(32) + "JMX1121K1L1" + vbCrLf + "------------------------------------------------------------------------" + vbCrLf + "Entity Description" + Space(24) + "2100 Series WLAN Controller"
        cbobufloglevel.Visible = False
        cboconsoleloglevel.Visible = False
        txtsyslogserveripaddress.Visible = False
        lblsyslogfileinfo.Visible = False
        lblsyslogtraceinfo.Visible = False
        chksyslogfileinfo.Visible = False
        chksyslogtraceinfo.Visible = False
        lblconsoleloglevel.Visible = False
    End Sub
    ''' <summary>
    ''' Reuses the date/time panel as a one-port statistics table: lblcommcurtime holds the column
    ''' header, lblcommcurtime1 holds the single row, and every date, time and time-zone control is
    ''' hidden.
    ''' </summary>
    Private Sub proctoenable_portstatistics()
        procto_vis_inviscontrols()
        panelcommsettime.Visible = True
        panelcommsettime.Location = New Point(3, 3)
        panelcommsettime.AutoScroll = True
        panelcommsettime.Dock = DockStyle.Fill
        lblcommsettime.Text = "Port Statistics"
        lblcommcurtime.Visible = True
        lblcommcurtime.Text = "Port No     Admin Status     Physical Mode     Physical Status     Link Status" + vbCrLf + "---------------------------------------------------------------------------------------------------------"

        lblcommcurtime1.Visible = True
        lblcommcurtime1.Left = lblcommcurtime.Left
        ' The row is placed 10 pixels below the header's current bottom. For example, a header at
        ' Top 40 with Height 35 puts the row at Top 85. This follows the header's Height, so it
        ' stays attached if the header text changes.
        lblcommcurtime1.Top = lblcommcurtime.Top + lblcommcurtime.Height + 10
        lblcommcurtime1.Text = "1" + Space(22) + "Enable" + Space(27) + "Auto" + Space(28) + "Auto" + Space(30) + "Link Up"
        lblcommdate.Visible = False
        lblcommmonth.Visible = False
        cbocommmonth.Visible = False
        lblcommday.Visible = False
        cbocommday.Visible = False
        lblcommyear.Visible = False
        txtcommyear.Visible = False
        lblcommtime.Visible = False
        lblcommhour.Visible = False
        cbocommhour.Visible = False
        lblcommminutes.Visible = False
        txtcommminutes.Visible = False
        lblcommseconds.Visible = False
        txtcommseconds.Visible = False
        lblcommtimezone.Visible = False
        lblcommdelta.Visible = False
        lblcommdeltahours.Visible = False
        txtcommdeltahours.Visible = False
        lblcommdeltamins.Visible = False
        txtcommdeltamins.Visible = False
        butcommsetdatetime.Visible = False
        butcommsettimezone.Visible = False
    End Sub
    ''' <summary>
    ''' Same layout as the port statistics page, with Link Trap and POE columns added to both the
    ''' header and the row. The panel title is still set to "Port Statistics".
    ''' </summary>
    Private Sub proctoenable_controllerports()
        procto_vis_inviscontrols()
        panelcommsettime.Visible = True
        panelcommsettime.Location = New Point(3, 3)
        panelcommsettime.AutoScroll = True
        panelcommsettime.Dock = DockStyle.Fill
        lblcommsettime.Text = "Port Statistics"
        lblcommcurtime.Visible = True
        lblcommcurtime.Text = "Port No     Admin Status     Physical Mode     Physical Status     Link Status     Link Trap     POE" + vbCrLf + "----------------------------------------------------------------------------------------------------------------------------"
        lblcommcurtime1.Visible = True
        ' The text is assigned before the row is positioned, but its placement depends only on
        ' lblcommcurtime, so the order of these lines does not matter.
        lblcommcurtime1.Text = "1" + Space(22) + "Enable" + Space(27) + "Auto" + Space(28) + "Auto" + Space(30) + "Link Up" + Space(24) + "Enable" + Space(12) + "N/A"
        lblcommcurtime1.Left = lblcommcurtime.Left
        lblcommcurtime1.Top = lblcommcurtime.Top + lblcommcurtime.Height + 10
        lblcommdate.Visible = False
        lblcommmonth.Visible = False
        cbocommmonth.Visible = False
        lblcommday.Visible = False
        cbocommday.Visible = False
        lblcommyear.Visible = False
        txtcommyear.Visible = False
        lblcommtime.Visible = False
        lblcommhour.Visible = False
        cbocommhour.Visible = False
        lblcommminutes.Visible = False
        txtcommminutes.Visible = False
        lblcommseconds.Visible = False
        txtcommseconds.Visible = False
        lblcommtimezone.Visible = False
        lblcommdelta.Visible = False
        lblcommdeltahours.Visible = False
        txtcommdeltahours.Visible = False
        lblcommdeltamins.Visible = False
        txtcommdeltamins.Visible = False
        butcommsetdatetime.Visible = False
        butcommsettimezone.Visible = False
    End Sub
    ''' <summary>
    ''' Delete block for the SNMP v1 mode list, so its value can only come from the list.
    ''' </summary>
    Private Sub cbosnmpv1mode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosnmpv1mode.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Every character is swallowed, so the v1 mode box keeps the item chosen in
    ''' proctoenable_snmpgeneral until the user picks another.
    ''' </summary>
    Private Sub cbosnmpv1mode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbosnmpv1mode.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Delete block for the v2c mode list, matching the v1 and v3 handlers.
    ''' </summary>
    Private Sub cbosnmpv2cmode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosnmpv2cmode.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Marks all typed characters handled, so the v2c mode box cannot hold text that is not one of
    ''' its items.
    ''' </summary>
    Private Sub cbosnmpv2cmode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbosnmpv2cmode.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Delete block for the v3 mode list.
    ''' </summary>
    Private Sub cbosnmpv3mode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosnmpv3mode.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Swallows every typed character in the v3 mode box; both branches behave the same.
    ''' </summary>
    Private Sub cbosnmpv3mode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbosnmpv3mode.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Reuses the date/time panel for the static mobility group members page. lblcommcurtime shows
    ''' the local group line, lblcommdate becomes the member table header, and the two date/time
    ''' buttons are shown with the captions "New" and "EditAll".
    ''' </summary>
    Private Sub proctoenable_mobilitygroups()
        procto_vis_inviscontrols()
        panelcommsettime.Visible = True
        panelcommsettime.Location = New Point(3, 3)
        panelcommsettime.AutoScroll = True
        panelcommsettime.Dock = DockStyle.Fill
        lblcommsettime.Text = "Static Mobility Group Members"
        lblcommcurtime.Visible = True
        lblcommcurtime.Text = "Local Mobility Group" + Space(5) + "mygrp" + vbCrLf + "-----------------------------------------"
        ' The single-row label from the port pages is hidden, since this table has no rows.
        lblcommcurtime1.Visible = False
        lblcommdate.Visible = True
        lblcommdate.Text = "MAC Address     IP Address     Group Name     Multicast IP     Status"
        lblcommmonth.Visible = False
        cbocommmonth.Visible = False
        lblcommday.Visible = False
        cbocommday.Visible = False
        lblcommyear.Visible = False
        txtcommyear.Visible = False
        lblcommtime.Visible = False
        lblcommhour.Visible = False
        cbocommhour.Visible = False
        lblcommminutes.Visible = False
        txtcommminutes.Visible = False
        lblcommseconds.Visible = False
        txtcommseconds.Visible = False
        lblcommtimezone.Visible = False
        lblcommdelta.Visible = False
        lblcommdeltahours.Visible = False
        txtcommdeltahours.Visible = False
        lblcommdeltamins.Visible = False
        txtcommdeltamins.Visible = False
        butcommsetdatetime.Visible = True
        ' These captions stay on the buttons after leaving this page; the port pages only hide the
        ' buttons, so any page that shows them must set its own captions.
        butcommsetdatetime.Text = "New"
        butcommsettimezone.Visible = True
        butcommsettimezone.Text = "EditAll"
    End Sub
    ''' <summary>
    ''' Reuses the SNMP summary panel for mobility anchor settings. The name and location boxes are
    ''' narrowed to 31 pixels for short counts, the contact label becomes a fixed tunneling-mode
    ''' line, and the description label becomes the DSCP label, with the contact box moved beside
    ''' it.
    ''' </summary>
    Private Sub proctoenable_mobilityanchorconfig()
        procto_vis_inviscontrols()
        panelsnmpsyssummary.Visible = True
        panelsnmpsyssummary.Dock = DockStyle.Fill
        panelsnmpsyssummary.Location = New Point(3, 3)
        panelsnmpsyssummary.AutoScroll = True
        lblsnmpsyssummary.Text = "Mobility Anchor Config"
        lblsnmpname.Text = "Keepalive count"
        txtsnmpname.Visible = True
        txtsnmpname.Size = New System.Drawing.Size(31, 22)
        lblsnmploc.Text = "Keepalive interval"
        txtsnmplocation.Size = New System.Drawing.Size(31, 22)
        lblcontkeepaliveinterval.Visible = True
        ' This label sits at x = 290, to the right of the 31-pixel interval box, which leaves room
        ' beside the narrowed field.
        lblcontkeepaliveinterval.Location = New Point(290, 87)
        lblsnmpcontact.Text = "Symmetric Mobility Tunneling mode       Enabled"
        lblsnmpsysdescription.Visible = True
        lblsnmpsysdescription.Text = "DSCP value"

        txtsnmpcontact.Visible = True
        txtsnmpcontact.Size = New System.Drawing.Size(206, 22)
        ' Moved down to y = 139 to line up with the DSCP label; proctoenable_snmpgeneral moves it
        ' back to 113.
        txtsnmpcontact.Location = New Point(253, 139)
        lblsnmpsysobjectid.Visible = False
        lblsnmpportnum.Visible = False
        lblsnmptrapportnum.Visible = False
        txtsnmptrapportnum.Visible = False
        lblsnmpv1mode.Visible = False
        cbosnmpv1mode.Visible = False
        lblsnmpv2cmode.Visible = False
        cbosnmpv2cmode.Visible = False
        lblsnmpv3mode.Visible = False
        cbosnmpv3mode.Visible = False
        chkmulticastmessaging.Visible = False
    End Sub
    ''' <summary>
    ''' Reuses the SNMP summary panel for multicast messaging: the check box replaces the hidden
    ''' name box, the location box takes the group multicast IP, and the contact label becomes a
    ''' section heading.
    ''' </summary>
    Private Sub proctoenable_multicastmessaging()
        procto_vis_inviscontrols()
        panelsnmpsyssummary.Visible = True
        panelsnmpsyssummary.Dock = DockStyle.Fill
        panelsnmpsyssummary.Location = New Point(3, 3)
        panelsnmpsyssummary.AutoScroll = True
        lblsnmpsyssummary.Text = "Mobility Multicast Messaging"
        lblsnmpname.Text = "Enable Multicast Messaging"
        chkmulticastmessaging.Visible = True
        txtsnmpname.Visible = False
        lblsnmploc.Text = "Local group Multicast IP Address"
        ' Resets the width to 206 in case the mobility anchor page narrowed this box to 31.
        txtsnmplocation.Size = New System.Drawing.Size(206, 22)
        lblcontkeepaliveinterval.Visible = False
        lblsnmpcontact.Text = "Mobility Group" + vbCrLf + "-------------------------"
        lblsnmpsysdescription.Visible = False
        txtsnmpcontact.Visible = False
        lblsnmpsysobjectid.Visible = False
        lblsnmpportnum.Visible = False
        lblsnmptrapportnum.Visible = False
        txtsnmptrapportnum.Visible = False
        lblsnmpv1mode.Visible = False
        cbosnmpv1mode.Visible = False
        lblsnmpv2cmode.Visible = False
        cbosnmpv2cmode.Visible = False
        lblsnmpv3mode.Visible = False
        cbosnmpv3mode.Visible = False
    End Sub
    ''' <summary>
    ''' Shows fixed controller counters as a padded two-column text block in the shared monitor
    ''' label, with a "Clear Counters" button.
    ''' </summary>
    Private Sub proctoenable_monitor_controller()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Controller Statistics"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        ' Courier New makes the padding line up. Each counter name is padded to 39 characters:
        ' "Octets Received" (15) + 24 = 39, "Packets Received without Error" (30) + 9 = 39, "Time
        ' Since Counters Last Cleared" (32) + 7 = 39. The other monitor pages set a proportional
        ' font back.
        lblmonitortext2.Font = New Font("Courier New", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Octets Received" + Space(24) + "1730354" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Packets Received without Error" + Space(9) + "6114" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Unicast Packets" + Space(24) + "3390" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Multicast Packets" + Space(22) + "2561" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Broadcast packets" + Space(22) + "163" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Receive Packets Discarded" + Space(14) + "0" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Octets Packets Transmitted" + Space(13) + "2200277" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Packets Transmitted without Errors" + Space(5) + "4256" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Unicast Packets Transmitted" + Space(12) + "0" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Multicast Packets Transmitted" + Space(10) + "0" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Broadcast Packets Transmitted" + Space(10) + "0" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Transmit Packet Discarded" + Space(14) + "0" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Most Address Entries Ever Used" + Space(9) + "8" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Address Entries in use" + Space(17) + "8" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Maximum VLAN Entries" + Space(19) + "128" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Most VLAN entries ever used" + Space(12) + "1" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Static VLAN Entries" + Space(20) + "1" + vbCrLf + "--------------------------------------------------------------------" + vbCrLf + "Time Since Counters Last Cleared" + Space(7) + "0 day 1 hr 57 min 55 sec"
        butaddgroup.Visible = True
        butaddgroup.Text = "Clear Counters"
        ' Widened to 145 for the longer caption; the media streams page sets 86, and the trap and
        ' community pages leave the size unchanged.
        butaddgroup.Size = New System.Drawing.Size(145, 29)
    End Sub
    ''' <summary>
    ''' Monitor panel as an empty media-stream table with an "AddNew.." button. It resets the font
    ''' and button size that the controller statistics page changed.
    ''' </summary>
    Private Sub proctoenable_mediastreams()
        procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill
        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Media Streams"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblmonitortext2.Text = "Stream Name     Start IP Address     End IP Address     Operation Status" + vbCrLf + "-------------------------------------------------------------------------------------------------------"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False
        butaddgroup.Visible = True

        butaddgroup.Text = "AddNew.."
        ' Narrows the button back from the 145 width used for "Clear Counters".
        butaddgroup.Size = New System.Drawing.Size(86, 29)
    End Sub
    ''' <summary>
    ''' Shows the media stream general settings on the shared media panel: the multicast-direct
    ''' check box plus announcement state, URL, email, phone and note fields. The country page hides
    ''' these fields and overwrites the same labels, so each one is shown and relabeled again here.
    ''' </summary>
    Private Sub proctoenable_mediastreams_general()
        procto_vis_inviscontrols()
        panelmediastream.Visible = True
        panelmediastream.Location = New Point(3, 3)
        panelmediastream.AutoScroll = True
        panelmediastream.Dock = DockStyle.Fill
        lblmediastreamgeneral.Text = "Media Stream > General"
        lblmulticastdirectfeature.Text = "Multicast Direct feature"
        chkmulticastdirectfeature.Visible = True
        lblsessionmessage.Visible = True
        lblsessionmessage.Text = "Session Message Config" + vbCrLf + "-----------------------------------------------------------"
        lblsessionannstate.Visible = True
        lblsessionannstate.Text = "Session announcement State"
        chksessionannstate.Visible = True
        chksessionannstate.Text = "Enabled"
        lblsessionannurl.Visible = True
        lblsessionannurl.Text = "Session announcement URL"
        lblsessionannemail.Visible = True
        lblsessionannemail.Text = "Session announcement Email"
        lblsessionannphone.Visible = True
        lblsessionannphone.Text = "Session announcement Phone"
        lblsessionannnote.Visible = True
        lblsessionannnote.Text = "Session announcement Note"
        txtsessionannurl.Visible = True
        txtsessionannemail.Visible = True
        txtsessionannphone.Visible = True
        txtsessionannnote.Visible = True
        butmediastreamgeneral.Visible = True
        butmediastreamgeneral.Text = "Apply"
    End Sub
    ''' <summary>
    ''' Reuses the media panel for the country page. The feature label and session-message label are
    ''' turned into multi-line text, and every session field is hidden. Only the Apply button stays,
    ''' with the same caption the general page gives it.
    ''' </summary>
    Private Sub proctoenable_wireless_country()
        procto_vis_inviscontrols()
        panelmediastream.Visible = True
        panelmediastream.Location = New Point(3, 3)
        panelmediastream.AutoScroll = True
        panelmediastream.Dock = DockStyle.Fill
        lblmediastreamgeneral.Text = "Country"
        lblmulticastdirectfeature.Text = "List of access point models and protocols supported per" + vbCrLf + "-----------------------------------------------------------------------------" + vbCrLf + "country and regulatory domain" + vbCrLf + "-------------------------------------------"
        chkmulticastdirectfeature.Visible = False
        lblsessionmessage.Visible = True
        ' One label carries the domain line, a blank line made by the doubled vbCrLf, and the
        ' Select / Country Code / Name table header; no rows follow it.
        lblsessionmessage.Text = "Configured Country Code(s)" + vbCrLf + "Regulatory Domain" + Space(8) + "802.11a: -A" + vbCrLf + vbCrLf + "Select          Country Code          Name" + vbCrLf + "------------------------------------------------------------------------"
        lblsessionannstate.Visible = False
        chksessionannstate.Visible = False
        lblsessionannurl.Visible = False
        lblsessionannemail.Visible = False
        lblsessionannphone.Visible = False
        lblsessionannnote.Visible = False
        txtsessionannurl.Visible = False
        txtsessionannemail.Visible = False
        txtsessionannphone.Visible = False
        txtsessionannnote.Visible = False
        butmediastreamgeneral.Visible = True
        butmediastreamgeneral.Text = "Apply"
    End Sub
End Class
