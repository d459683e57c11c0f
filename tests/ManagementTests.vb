''' <summary>Management and Commands pages, and the Telnet-SSH settings.</summary>
<Collection("form")>
Public Class ManagementTests

    ''' <summary>
    ''' Seeds question 1 against tbl_wlans, with false as the second argument, and opens the form on
    ''' it; all four tests here start from this state.
    ''' </summary>
    Private Shared Function OpenQuestion() As frmwirelesssimulator
        TestDb.OpenQuestion(1, False, TestDb.Question(1, "tbl_wlans", "newwlan"))
        Return Ui.Open()
    End Function

    <Fact>
    Public Sub Telnet_ssh_settings_are_shown_checked_and_stored()
        Dim frm As frmwirelesssimulator = OpenQuestion()
        frm.butmanagement.PerformClick()
        Ui.ClickNode(frm, "Telnet-SSH")
        Assert.Same(frm.panelmanagment, Ui.Page(frm))
        ' Before anything is applied, the page shows an empty login time, 5 sessions, telnet No
        ' and SSH Yes. The array order matches the four controls read on the right.
        Assert.Equal({"", "5", "No", "Yes"}, {frm.txttelnetlogintime.Text, frm.cbomaxtelnetsession.Text, frm.cboallowtelnetsesion.Text, frm.cboallowsshsession.Text})

        ' Each pair is a login-time entry and the single message its apply must raise. Together
        ' they cover an empty entry, a non-numeric entry, a value below 0 and a value above 160,
        ' so 0 to 160 is the accepted range. Messages are compared exactly, spacing included.
        Dim tries = {("", "Please enter telnet login time"),
                     ("ten", "Telnet Login Timeout, Invalid value please specify a number"),
                     ("-1", "Telnet Login Timeout, the valid range is 0 to 160"),
                     ("161", "Telnet Login Timeout,the valid range is 0 to 160")}
        For Each t In tries
            frm.txttelnetlogintime.Text = t.Item1
            Assert.Equal({t.Item2}, Ui.Messages(Sub() frm.buttelnetsshapply.PerformClick()))
        Next
        ' None of the four refused applies may write a row.
        Assert.Equal(0L, TestDb.Scalar("select count(*) from tbl_telnetssh"))

        frm.txttelnetlogintime.Text = "10"
        frm.cbomaxtelnetsession.SelectedItem = "3"
        frm.cboallowtelnetsesion.SelectedItem = "Yes"
        frm.cboallowsshsession.SelectedItem = "No"
        Assert.Empty(Ui.Messages(Sub() frm.buttelnetsshapply.PerformClick()))
        ' The stored row keeps the typed numbers and turns the Yes/No combos into 1 and 0. Login
        ' 10, sessions 3, telnet Yes gives 1 and SSH No gives 0, hence "10|3|1|0".
        Assert.Equal("10|3|1|0", TestDb.Scalar("select telnet_logintime||'|'||max_telnetsession||'|'||allow_newtelnetsession||'|'||allow_newsshsession from tbl_telnetssh"))

        ' Visiting Serial Port and returning checks that the page still shows the applied settings
        ' after navigation, with the stored 1 and 0 shown again as Yes and No.
        Ui.ClickNode(frm, "Serial Port")
        Ui.ClickNode(frm, "Telnet-SSH")
        Assert.Equal({"10", "3", "Yes", "No"}, {frm.txttelnetlogintime.Text, frm.cbomaxtelnetsession.Text, frm.cboallowtelnetsesion.Text, frm.cboallowsshsession.Text})

        ' Only login time and SSH change in the second apply, so the 3 sessions and telnet Yes
        ' from the first apply must carry through.
        frm.txttelnetlogintime.Text = "20"
        frm.cboallowsshsession.SelectedItem = "Yes"
        Assert.Empty(Ui.Messages(Sub() frm.buttelnetsshapply.PerformClick()))
        Ui.ClickNode(frm, "Serial Port")
        Ui.ClickNode(frm, "Telnet-SSH")
        Assert.Equal({"20", "3", "Yes", "Yes"}, {frm.txttelnetlogintime.Text, frm.cbomaxtelnetsession.Text, frm.cboallowtelnetsesion.Text, frm.cboallowsshsession.Text})
        frm.Close()
    End Sub

    <Fact>
    Public Sub Commands_pages_show_their_text()
        Dim frm As frmwirelesssimulator = OpenQuestion()
        frm.butcommands.PerformClick()
        Assert.Same(frm.panelcommands, Ui.Page(frm))
        Assert.Equal("Download File to Controller", frm.lblcommandstext.Text)
        ' Each entry is a tree path, the name of the label that page fills and its expected text.
        ' One label, such as lblcommandstext, serves several pages, so the name picks the control
        ' to read, not the page.
        Ui.ShowsPages(frm, {
            ({"COMMANDS", "Download File"}, "lblcommandstext", "Download File to Controller"),
            ({"COMMANDS", "Upload File"}, "lblcommandstext", "Upload File from Controller"),
            ({"COMMANDS", "Reboot"}, "lblcommandstext", "System Reboot"),
            ({"COMMANDS", "Config Boot"}, "lblcommandstext", "Config Boot Image"),
            ({"COMMANDS", "Scheduled Reboot", "Reboot At"}, "lblcommandstext", "SYSTEM REBOOT AT [YYYY/MM/DD] [HH:MM:SS]"),
            ({"COMMANDS", "Scheduled Reboot", "Reboot In"}, "lblcommandstext", "SYSTEM REBOOT IN [HH:MM:SS]"),
            ({"COMMANDS", "Scheduled Reboot", "Clear Reboot"}, "lblcommandstext", "Reboot System Cancel"),
            ({"COMMANDS", "Reset to Factory Default"}, "lblcommandstext", "Reset to Factory Default"),
            ({"COMMANDS", "Set Time"}, "lblcommsettime", "Set Time")})
        ' Only the date parts of the current-time label are pinned: weekday, month and day at the
        ' start, year at the end. The clock time between them changes while the test runs.
        Assert.StartsWith(Date.Now.ToString("ddd MMM dd"), frm.lblcommcurtime1.Text)
        Assert.EndsWith(Date.Now.ToString("yyyy"), frm.lblcommcurtime1.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Management_pages_show_their_text()
        Dim frm As frmwirelesssimulator = OpenQuestion()
        ' Here SNMP, Logs and Tech Support pages reuse labels such as lblsysloginfo,
        ' lblcommandstext and lblcommsettime.
        Ui.ShowsPages(frm, {
            ({"MANAGEMENT", "SNMP", "General"}, "lblsnmpsyssummary", "SNMP System Summary"),
            ({"MANAGEMENT", "SNMP", "SNMP v3 Users"}, "lblsysloginfo", "SNMP V3 Users"),
            ({"MANAGEMENT", "Serial Port"}, "lblmgmtserialport", "Serial Port Configuration"),
            ({"MANAGEMENT", "Logs", "Config"}, "lblsysloginfo", "Syslog Configuration"),
            ({"MANAGEMENT", "Logs", "Message logs"}, "lblcommandstext", "Message Logs"),
            ({"MANAGEMENT", "Mgmt Via Wireless"}, "lblmanagementtelnetssh", "Management Via Wireless"),
            ({"MANAGEMENT", "Tech Support", "System Resource Information"}, "lblcommsettime", "System Resource Information"),
            ({"MANAGEMENT", "Tech Support", "Controller Crash"}, "lblcommsettime", "Controller Crash Information"),
            ({"MANAGEMENT", "Tech Support", "Core Dump"}, "lblmanagementtelnetssh", "Core Dump")})
        frm.Close()
    End Sub

    <Fact>
    Public Sub Controller_pages_show_their_text()
        Dim frm As frmwirelesssimulator = OpenQuestion()
        ' The last entry reaches Port Statistics from MONITOR as well as CONTROLLER, and both must
        ' show the same text on lblcommsettime.
        Ui.ShowsPages(frm, {
            ({"CONTROLLER", "Multicast"}, "lblmanagementtelnetssh", "Multicast"),
            ({"CONTROLLER", "Ports"}, "lblcommsettime", "Port Statistics"),
            ({"CONTROLLER", "Inventory"}, "lblsysloginfo", "Inventory"),
            ({"CONTROLLER", "NTP", "Server"}, "lblmanagementtelnetssh", "NTP Servers"),
            ({"CONTROLLER", "CDP", "Controller Configuration"}, "lblmanagementtelnetssh", "CDP > Controller Configuration"),
            ({"CONTROLLER", "Advanced", "DHCP"}, "lblmanagementtelnetssh", "DHCP Parameters"),
            ({"CONTROLLER", "Advanced", "Master Controller Mode"}, "lblmanagementtelnetssh", "Master Controller Configuration"),
            ({"CONTROLLER", "Mobility Management", "Mobility Groups"}, "lblcommsettime", "Static Mobility Group Members"),
            ({"CONTROLLER", "Mobility Management", "Mobility Anchor config"}, "lblsnmpsyssummary", "Mobility Anchor Config"),
            ({"CONTROLLER", "Mobility Management", "Multicast Messaging"}, "lblsnmpsyssummary", "Mobility Multicast Messaging"),
            ({"MONITOR", "Statistics", "Ports"}, "lblcommsettime", "Port Statistics")})
        frm.Close()
    End Sub

End Class
