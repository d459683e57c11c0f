''' <summary>The simulator's frame: opening a question, the menus, the answer and flashcard windows, help and closing.</summary>
<Collection("form")>
Public Class FrameTests

    ''' <summary>
    ''' Question 7 row with userans UA and three #-separated values in corans, which the answer
    ''' window must show exactly as stored.
    ''' </summary>
    Private Const Question As String = "insert into tbl_wirelesscontroller_qusans(qid,tblname,fieldtype,userans,corans) values(7,'tbl_qosprofile','qos','UA','gold#Video traffic#802.1p')"

    <Fact>
    Public Sub Answer_mode_opens_on_the_monitor_summary()
        ' False opens answer mode; the next test passes True for result mode.
        TestDb.OpenQuestion(7, False, Question)
        Dim frm As frmwirelesssimulator = Ui.Open()

        ' Answer mode starts on the monitor summary page, titled Monitor.
        Assert.Same(frm.panelmonitormain, Ui.Page(frm))
        Assert.StartsWith("Management IP Address", frm.lblcontrollersummary.Text)
        Assert.Equal("Monitor", frm.lbldisplay.Text)
        ' Node text is trimmed, so padding in the tree labels does not affect the comparison.
        Assert.Equal({"Summary", "AccessPoints", "Cisco CleanAir", "Statistics", "CDP", "Rogues", "Clients", "Multicast"},
                     frm.treDevices.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim()).ToArray())
        ' Image index 1 is what a collapsed node shows; the tree-arrow test sees Statistics switch
        ' to 2 when expanded.
        Assert.Equal(1, frm.treDevices.Nodes(1).ImageIndex)
        Assert.True(frm.butsaveandexit.Enabled)
        Assert.True(frm.butreset.Enabled)
        ' && is the WinForms escape for a single literal ampersand in button text.
        Assert.Equal("Cancel && Exit", frm.butcancelandexit.Text)
        Assert.True(frm.butshowans.Enabled)
        Assert.Equal("Show Answer", frm.butshowans.Text)
        ' With no flashcard set, the flashcard button stays hidden.
        Assert.False(frm.butflashcard.Visible)
        frm.Close()

        ' Setting gstrflashcard and then opening a fresh form makes the button visible, so
        ' visibility is decided when the form opens.
        gstrflashcard = "<p>Gold is for video.</p>"
        frm = Ui.Open()
        Assert.True(frm.butflashcard.Visible)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Result_mode_locks_the_answer_and_the_action_buttons()
        ' The same question is opened in result mode.
        TestDb.OpenQuestion(7, True, Question)
        Dim frm As frmwirelesssimulator = Ui.Open()

        Assert.False(frm.butsaveandexit.Enabled)
        Assert.False(frm.butreset.Enabled)
        ' The cancel button becomes a plain Close, and the answer button offers the correct answer
        ' instead.
        Assert.Equal("Close", frm.butcancelandexit.Text)
        Assert.Equal("View Correct Answer", frm.butshowans.Text)
        ' The button's name is the assertion message, so a failure names whichever button is still
        ' enabled.
        For Each action As Button In {frm.butgo, frm.butwlansapply, frm.butcontrollerapply, frm.butradiusnew, frm.butqosapply, frm.ButcontrollerBack, frm.butqosreset}
            Assert.False(action.Enabled, action.Name)
        Next
        frm.Close()
    End Sub

    <Fact>
    Public Sub Monitor_and_wireless_pages_show_their_text()
        TestDb.OpenQuestion(7, False, Question)
        Dim frm As frmwirelesssimulator = Ui.Open()
        ' Each tuple is a menu path, the name of the label that page shows, and its expected text.
        ' The Summary entry captures lblcontrollersummary's text before any navigation, so
        ' returning to Summary must restore the same text.
        Ui.ShowsPages(frm, {
            ({"MONITOR", "AccessPoints", "Radios", "802.11a/n"}, "lblwirelessallaps", "802.11a/n Radios"),
            ({"MONITOR", "AccessPoints", "Radios", "802.11b/g/n"}, "lblwirelessallaps", "802.11b/g/n Radios"),
            ({"MONITOR", "Cisco CleanAir", "802.11a/n", "Interference Devices"}, "lblmonitortext", "802.11a/n Cisco APs >Interference Devices"),
            ({"MONITOR", "Cisco CleanAir", "802.11a/n", "Air Quality Report"}, "lblmonitortext", "802.11a/n Cisco APs > Air Quality Report"),
            ({"MONITOR", "Cisco CleanAir", "802.11b/g/n", "Interference Devices"}, "lblmonitortext", "802.11b/g/n Cisco APs >Interference Devices"),
            ({"MONITOR", "Cisco CleanAir", "802.11b/g/n", "Air Quality Report"}, "lblmonitortext", "802.11b/g/n Cisco APs > Air Quality Report"),
            ({"MONITOR", "Statistics", "Controller"}, "lblmonitortext", "Controller Statistics"),
            ({"MONITOR", "Statistics", "AP Join"}, "lblmonitortext", "AP Join Stats"),
            ({"MONITOR", "Statistics", "Radius Servers"}, "lblmonitortext", "RADIUS Servers"),
            ({"MONITOR", "CDP", "Interface Neighbors"}, "lblmonitortext", "CDP > Interface Neighbors"),
            ({"MONITOR", "CDP", "AP Neighbors"}, "lblmonitortext", "CDP AP Neighbors"),
            ({"MONITOR", "CDP", "Traffic Metrics"}, "lblmonitortext", "CDP > Traffic Metrics"),
            ({"MONITOR", "Rogues", "Friendly APs"}, "lblmonitortext", "Friendly Rogue APs"),
            ({"MONITOR", "Rogues", "Malicious APs"}, "lblmonitortext", "Malicious Rogue APs"),
            ({"MONITOR", "Rogues", "Unclassified APs"}, "lblmonitortext", "Unclassified Rogue APs"),
            ({"MONITOR", "Rogues", "Rogue clients"}, "lblmonitortext", "Rogue Clients"),
            ({"MONITOR", "Rogues", "Adhoc Rogues"}, "lblmonitortext", "Adhoc Rogues"),
            ({"MONITOR", "Rogues", "Rogue AP ignore list"}, "lblmonitortext", "Rogue AP ignore-list"),
            ({"MONITOR", "Clients"}, "lblmonitortext", "Clients"),
            ({"MONITOR", "Multicast"}, "lblmonitortext", "Multicast Groups"),
            ({"MONITOR", "Summary"}, "lblcontrollersummary", frm.lblcontrollersummary.Text),
            ({"WLANs", "Advanced", "AP Groups"}, "lblmonitortext", "AP Groups"),
            ({"CONTROLLER", "Interface Groups"}, "lblmonitortext", "Interface Groups"),
            ({"CONTROLLER", "Internal DHCP server", "DHCP Scope"}, "lblmonitortext", "DHCP Scopes"),
            ({"CONTROLLER", "Internal DHCP server", "DHCP Allocated leases"}, "lblmonitortext", "DHCP Allocated Lease"),
            ({"CONTROLLER", "NTP", "Keys"}, "lblmonitortext", "NTP Keys"),
            ({"WIRELESS", "Access Points", "All APs"}, "lblwirelessallaps", "All APs"),
            ({"WIRELESS", "Access Points", "Radios", "802.11a/n"}, "lblwirelessallaps", "802.11a/n Radios"),
            ({"WIRELESS", "Advanced", "Preferred calls"}, "lblmonitortext", "Preferred Call"),
            ({"WIRELESS", "HREAP Groups"}, "lblmonitortext", "HREAP Groups"),
            ({"WIRELESS", "Media Stream", "Streams"}, "lblmonitortext", "Media Streams"),
            ({"WIRELESS", "Timers"}, "lblwirelessallaps", "Timers"),
            ({"SECURITY", "Advanced", "CIDs", "Sensors"}, "lblmonitortext", "CIDS Sensors List"),
            ({"SECURITY", "Advanced", "CIDs", "Shunned Clients"}, "lblmonitortext", "CIDS Shun List"),
            ({"SECURITY", "Advanced", "Vendor Certs", "CA Certificate"}, "lblmonitortext", "CA Certification"),
            ({"SECURITY", "Advanced", "Vendor Certs", "ID Certificate"}, "lblmonitortext", "ID Certificate"),
            ({"MANAGEMENT", "SNMP", "Communities"}, "lblmonitortext", "SNMP v1 / v2c Community"),
            ({"MANAGEMENT", "SNMP", "Trap Receivers"}, "lblmonitortext", "SNMP Trap Receiver"),
            ({"MANAGEMENT", "Local Management Users"}, "lblmonitortext", "Local Management Users"),
            ({"MANAGEMENT", "User Sessions"}, "lblmonitortext", "CLI Sessions"),
            ({"MANAGEMENT", "Tech Support", "AP Crash Log"}, "lblmonitortext", "AP Crash Logs"),
            ({"COMMANDS", "Login Banner"}, "lblmonitortext", "Login Banner")})

        ' The section buttons open each section on its first page: All APs for Wireless, and the
        ' summary for Monitor.
        frm.butwireless.PerformClick()
        Assert.Same(frm.panelwireless, Ui.Page(frm))
        Assert.Equal("All APs", frm.lblwirelessallaps.Text)
        frm.butmonitor.PerformClick()
        Assert.Same(frm.panelmonitormain, Ui.Page(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Tree_nodes_open_and_close_with_their_arrows()
        TestDb.OpenQuestion(7, False, Question)
        Dim frm As frmwirelesssimulator = Ui.Open()

        ' ClickNode returns the clicked node; a second click collapses it and sets its image back
        ' to 1.
        Dim node As TreeNode = Ui.ClickNode(frm, "Statistics")
        Assert.True(node.IsExpanded)
        Assert.Equal(2, node.ImageIndex)
        Ui.ClickNode(frm, "Statistics")
        Assert.False(node.IsExpanded)
        Assert.Equal(1, node.ImageIndex)
        frm.Close()
    End Sub

    ''' <summary>Opens the window with the button, then checks that only one is open at a time and that it opens again once closed.</summary>
    Private Shared Function OpensOneWindowAtATime(Of T As Form)(ByVal button As Button) As T
        ' The first click must raise no message box.
        Assert.Empty(Ui.Messages(Sub() button.PerformClick()))
        ' Single fails if zero or several windows of type T are open.
        Dim window As T = Application.OpenForms.OfType(Of T).Single()
        ' A second click while the window is open is refused with Already opened and adds no
        ' window.
        Assert.Equal({"Already opened"}, Ui.Messages(Sub() button.PerformClick()))
        window.Close()
        ' Once closed, the button opens a new window again; the caller receives it and must close
        ' it.
        button.PerformClick()
        Return Application.OpenForms.OfType(Of T).Single()
    End Function

    <Fact>
    Public Sub Show_answer_opens_one_window_with_the_correct_answer()
        TestDb.OpenQuestion(7, False, Question)
        Dim frm As frmwirelesssimulator = Ui.Open()

        ' The helper returns the reopened window, whose text box holds corans unchanged.
        Dim answer As frmshowcorans = OpensOneWindowAtATime(Of frmshowcorans)(frm.butshowans)
        Assert.Equal("gold#Video traffic#802.1p", answer.txtcorans.Text)
        answer.Close()
        frm.Close()
    End Sub

    <Fact>
    Public Sub Flash_card_opens_one_window_with_the_flashcard()
        TestDb.OpenQuestion(7, False, Question)
        gstrflashcard = "<p>Gold is for video.</p>"
        Dim frm As frmwirelesssimulator = Ui.Open()

        ' Mono's WebBrowser has no HTML engine and keeps no text, so only the window is checked.
        OpensOneWindowAtATime(Of frmhtmlflashcard)(frm.butflashcard).Close()
        frm.Close()
    End Sub

    <Fact>
    Public Sub Help_and_feedback_set_the_title()
        TestDb.OpenQuestion(7, False, Question)
        Dim frm As frmwirelesssimulator = Ui.Open()

        ' Help and Feedback are checked only through the title label.
        frm.buthelp.PerformClick()
        Assert.Equal("Help", frm.lbldisplay.Text)
        frm.butfeedback.PerformClick()
        Assert.Equal("Feedback", frm.lbldisplay.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Closing_is_refused_while_a_window_is_open_and_then_closes_the_connection()
        TestDb.OpenQuestion(7, False, Question)
        Dim frm As frmwirelesssimulator = Ui.Open()
        ' The answer window is left open so that closing the frame is blocked.
        frm.butshowans.PerformClick()

        ' Closing is refused with a message, and the form is not disposed.
        Assert.Equal({"Close all the open windows"}, Ui.Messages(Sub() frm.Close()))
        Assert.False(frm.IsDisposed)

        Application.OpenForms.OfType(Of frmshowcorans).Single().Close()
        ' With no other window open, closing goes through without a message.
        Assert.Empty(Ui.Messages(Sub() frm.Close()))
        Assert.True(frm.IsDisposed)
        ' Reads con's private sqlite field by reflection. OleDbConnection.Dispose sets it to
        ' Nothing while Close leaves it set, so Null shows the frame disposed the connection when
        ' it closed.
        Assert.Null(con.GetType().GetField("sqlite", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(con))
    End Sub

End Class
