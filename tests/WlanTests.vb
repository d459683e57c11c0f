''' <summary>The WLAN pages: list, create, edit, enable, disable, remove, and the WLAN answers.</summary>
<Collection("form")>
Public Class WlanTests

    ''' <summary>
    ''' Builds a fresh database holding question 3 on tbl_wlans with the given field type, plus the
    ''' seeded MyWLAN row (wlanid 1, wlanstatus 0, AnsCor 0). It then opens the form and presses the
    ''' WLANs menu button, which leaves the WLAN list page showing. Passing result as True opens the
    ''' question in result mode.
    ''' </summary>
    Private Shared Function OpenWlans(ByVal fieldtype As String, Optional ByVal result As Boolean = False) As frmwirelesssimulator
        TestDb.OpenQuestion(3, result, TestDb.Question(3, "tbl_wlans", fieldtype), TestDb.MyWlan(3))
        Dim frm As frmwirelesssimulator = Ui.Open()
        frm.butwlans.PerformClick()
        Return frm
    End Function

    ''' <summary>
    ''' No message box is answered here, so the entries must pass the form's checks. Guest and
    ''' GuestNet pass without any message box in the create test; a message box raised here would
    ''' block the test.
    ''' </summary>
    Private Shared Sub Create(ByVal frm As frmwirelesssimulator, ByVal name As String, ByVal ssid As String)
        frm.cbowlans.Text = "Create New"
        frm.butgo.PerformClick()
        frm.txtwlanprofname.Text = name
        frm.txtwlanssid.Text = ssid
        frm.butwlansapply.PerformClick()
    End Sub

    ''' <summary>
    ''' The combo text picks the action, and Go is pressed under Ui.Answering. Any confirmation it
    ''' raises is answered with the given result, and the message texts are returned in order.
    ''' </summary>
    Private Shared Function Go(ByVal frm As frmwirelesssimulator, ByVal action As String, ByVal answer As DialogResult) As List(Of String)
        frm.cbowlans.Text = action
        Return Ui.Answering(answer, Sub() frm.butgo.PerformClick())
    End Function

    <Fact>
    Public Sub Wlans_page_lists_the_questions_wlans()
        Dim frm As frmwirelesssimulator = OpenWlans("enabledisable")

        Assert.Same(frm.tblwlans, Ui.Page(frm))
        ' The row shown is the one MyWlan seeds: wlanstatus 0 appears as Disabled, and WPA2 with
        ' 802.1x appears in the last column.
        Assert.Equal({"1", "WLAN", "MyWLAN", "CCNA", "Disabled", "[WPA2] [ Auth (802.1x)]"},
                     frm.dgwlans.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray())
        ' Clicking the WLANs tree node lists the same single WLAN again.
        Ui.ClickNode(frm, "WLANs", "WLANs")
        Assert.Equal({"MyWLAN"}, Ui.Column(frm.dgwlans, 2))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Create_new_writes_the_wlan_and_opens_its_tabs()
        Dim frm As frmwirelesssimulator = OpenWlans("newwlan")
        frm.cbowlans.Text = "Create New"
        frm.butgo.PerformClick()
        Assert.Same(frm.panelwlannew, Ui.Page(frm))
        ' The seeded WLAN already holds id 1, and the test expects 2 to be offered for the new
        ' one.
        Assert.Equal("2", frm.cbowlanid.Text)
        Assert.Empty(Ui.Unreadable(frm))

        frm.txtwlanprofname.Text = "Guest"
        frm.txtwlanssid.Text = "GuestNet"
        ' A valid apply raises no message box at all.
        Assert.Empty(Ui.Messages(Sub() frm.butwlansapply.PerformClick()))

        ' The new row must carry the offered id 2 and AnsCor 1, and a matching tbl_layer3sec row
        ' must be written too.
        Assert.Equal("GuestNet", TestDb.Scalar("select wlanSSID from tbl_wlans where wlanprofname='Guest' and qid=3 and wlanid=2 and AnsCor=1"))
        Assert.Equal(1L, TestDb.Scalar("select count(*) from tbl_layer3sec where wlanprofname='Guest' and qid=3"))
        Assert.True(frm.tabwlan.Visible)
        Assert.Equal("Guest", frm.lblwlanprofname.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Create_new_refuses_bad_entries_and_writes_nothing()
        Dim frm As frmwirelesssimulator = OpenWlans("newwlan")
        ' Each tuple holds the profile name, SSID, WLAN id, session-timeout check, timeout text
        ' and the exact message expected. An empty timeout is reported as 0, like "0", while 299
        ' and 86401 are reported with no value. "mywlan" clashes with "MyWLAN" although the case
        ' differs.
        Dim tries = {
            ("", "Net", "1", False, "", "Profile Name: Attribute is mandatory.Please specify it" & vbNewLine & "Make the necessory correction and try again"),
            ("Guest 1", "Net", "1", False, "", "profile name is alphanumeric"),
            ("mywlan", "Net", "1", False, "", "WLAN Profile Name already in use"),
            ("Guest", "Net", "", False, "", "Please select wlan id"),
            ("Guest", "Net", "1", True, "0", "Session Timeout(secs): 0: is an ivalid value. Valid range is between 300 - 86400"),
            ("Guest", "Net", "1", True, "", "Session Timeout(secs): 0: is an ivalid value. Valid range is between 300 - 86400"),
            ("Guest", "Net", "1", True, "299", "Session Timeout(secs): is an ivalid value. Valid range is between 300 - 86400"),
            ("Guest", "Net", "1", True, "86401", "Session Timeout(secs): is an ivalid value. Valid range is between 300 - 86400")}
        For Each t In tries
            ' Every try starts again from Create New, so no try inherits the page left by the one
            ' before.
            frm.cbowlans.Text = "Create New"
            frm.butgo.PerformClick()
            frm.txtwlanprofname.Text = t.Item1
            frm.txtwlanssid.Text = t.Item2
            frm.cbowlanid.Text = t.Item3
            frm.chkwlanensessiontimeout.Checked = t.Item4
            frm.txtwlanensessiontimeout.Text = t.Item5
            Assert.Equal({t.Item6}, Ui.Messages(Sub() frm.butwlansapply.PerformClick()))
            ' Unchecking the timeout keeps it from failing a later try that means to test another
            ' field.
            frm.chkwlanensessiontimeout.Checked = False
        Next
        ' Only the seeded MyWLAN remains, so none of the refused tries wrote a row.
        Assert.Equal(1L, TestDb.Scalar("select count(*) from tbl_wlans"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Edit_updates_the_wlan_and_the_answer()
        Dim frm As frmwirelesssimulator = OpenWlans("wlanpsk")
        ' Clicking the first cell of the MyWLAN row opens the same page used for creation, filled
        ' for editing.
        Ui.ClickCell(frm.dgwlans, 0, 0)
        Assert.Same(frm.panelwlannew, Ui.Page(frm))
        Assert.Equal("MyWLAN", frm.lblwlanprofname.Text)

        frm.chkwlanstatus.Checked = True
        frm.cbolayer2security.Text = "WPA+WPA2"
        frm.chkwpa2policy.Checked = True
        frm.cboauthkeymgmt.SelectedItem = "PSK"
        frm.txtpskformat.Text = "wireless123"
        frm.txtwlanmaxallowedclients.Text = "25"
        frm.cboqos.SelectedItem = "Gold (video)"
        ' Every tab and security sub-tab is checked for readability with the edited values
        ' showing.
        For Each tab As Integer In {0, 2, 3, 1}
            frm.tabwlan.SelectedIndex = tab
            Assert.Empty(Ui.Unreadable(frm))
        Next
        For Each tab As Integer In {1, 2}
            frm.tabwlansecurity.SelectedIndex = tab
            Assert.Empty(Ui.Unreadable(frm))
        Next
        Assert.Empty(Ui.Messages(Sub() frm.butwlansapply.PerformClick()))

        ' The values are joined with '|' so one scalar checks them all; wlanstatus 1 comes from
        ' chkwlanstatus, and AnsCor becomes 1 after a valid edit.
        Assert.Equal("PSK|wireless123|25|Gold (video)|1|1",
                     TestDb.Scalar("select authkeymgmt||'|'||pskvalue||'|'||maxallowclient||'|'||qosvalue||'|'||wlanstatus||'|'||AnsCor from tbl_wlans where qid=3"))
        ' For a wlanpsk question, the answer records the profile, the SSID and True.
        Assert.Equal("MyWLAN#CCNA#True", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=3"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Edit_refuses_bad_settings_and_writes_nothing()
        Dim frm As frmwirelesssimulator = OpenWlans("wlanpsk")
        Ui.ClickCell(frm.dgwlans, 0, 0)
        ' Each tuple holds the key management, key text, WPA2 check, maximum clients and the
        ' expected message. "short" has 5 characters, under the minimum of 8, and 201 is one over
        ' the limit of 200.
        Dim tries = {
            ("PSK", "short", True, "0", "Pre-Shared Key in ascii format should be in the range of 8 to 63 chars in length."),
            ("802.1X", "", False, "0", "Atleast one wpa policy must be selected"),
            ("802.1X", "", True, "many", "Maximum allowed clients should be numeric"),
            ("802.1X", "", True, "201", "Maximum allowed clients should be upto 200 only")}
        For Each t In tries
            frm.cboauthkeymgmt.SelectedItem = t.Item1
            frm.txtpskformat.Text = t.Item2
            ' WPA is cleared on every try, so the WPA2 check alone decides; the second try leaves
            ' both policies off.
            frm.chkwpapolicy.Checked = False
            frm.chkwpa2policy.Checked = t.Item3
            frm.txtwlanmaxallowedclients.Text = t.Item4
            Assert.Equal({t.Item5}, Ui.Messages(Sub() frm.butwlansapply.PerformClick()))
        Next
        ' Setting the client count back to 0 leaves the empty session timeout as the only error.
        frm.txtwlanmaxallowedclients.Text = "0"
        frm.chkwlanensessiontimeout.Checked = True
        frm.txtwlanensessiontimeout.Text = ""
        Assert.Equal({"Session Timeout(secs): 0: is an ivalid value. Valid range is between 300 - 86400"}, Ui.Messages(Sub() frm.butwlansapply.PerformClick()))
        ' The seeded values and AnsCor 0 remain, and the answer stays UA, so none of the refused
        ' applies wrote anything.
        Assert.Equal("802.1x|0|0", TestDb.Scalar("select authkeymgmt||'|'||maxallowclient||'|'||AnsCor from tbl_wlans where qid=3"))
        Assert.Equal("UA", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=3"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Enable_disable_and_remove_act_on_the_selected_wlan()
        Dim frm As frmwirelesssimulator = OpenWlans("enabledisable")
        frm.dgwlans.ClearSelection()
        ' With no row selected, the action is refused before any confirmation is asked.
        Assert.Equal({"No entry selected,please select a wlan from a table and try"}, Go(frm, "Enable Selected", DialogResult.OK))

        frm.dgwlans.Rows(0).Selected = True
        Assert.Equal({"Are you sure want to enable selected wlan?"}, Go(frm, "Enable Selected", DialogResult.OK))
        Assert.Equal("Enabled", frm.dgwlans.Rows(0).Cells(4).Value)
        ' Confirming with OK updates both the grid cell and the stored status, and sets the
        ' answer.
        Assert.Equal(True, TestDb.Scalar("select wlanstatus from tbl_wlans where qid=3"))
        Assert.Equal("MyWLAN#CCNA#True", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=3"))

        ' Answering Cancel leaves the WLAN enabled in the database.
        Assert.Equal({"Are you sure want to disable selected wlan?"}, Go(frm, "Disable Selected", DialogResult.Cancel))
        Assert.Equal(True, TestDb.Scalar("select wlanstatus from tbl_wlans where qid=3"))
        Go(frm, "Disable Selected", DialogResult.OK)
        Assert.Equal("Disabled", frm.dgwlans.Rows(0).Cells(4).Value)
        Assert.Equal(False, TestDb.Scalar("select wlanstatus from tbl_wlans where qid=3"))

        ' Removal deletes the row from both the grid and the table, and records "remove" in the
        ' answer.
        Assert.Equal({"Are you sure want to remove selected wlan?"}, Go(frm, "Remove Selected", DialogResult.OK))
        Assert.Equal(0, frm.dgwlans.Rows.Count)
        Assert.Equal(0L, TestDb.Scalar("select count(*) from tbl_wlans where qid=3"))
        Assert.Equal("MyWLAN#CCNA#remove", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=3"))
        ' With the grid empty, a second remove gets a different refusal.
        Assert.Equal({"No WLAN entry"}, Go(frm, "Remove Selected", DialogResult.OK))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Save_and_exit_stores_the_answer_of_each_wlan_kind()
        ' Question 1 has no seeded WLAN, so only Guest exists. Each field type stores the profile
        ' and SSID joined by '#', and every kind except newwlan adds its own field; for example,
        ' maxclients adds 0.
        Dim answers = {
            ("newwlan", "Guest#GuestNet"),
            ("maxclients", "Guest#GuestNet#0"),
            ("wlcnoauth", "Guest#GuestNet#WPA+WPA2"),
            ("wlanpsk", "Guest#GuestNet#True#802.1X#ASCII#NA"),
            ("enabledisable", "Guest#GuestNet#False")}
        For Each a In answers
            TestDb.OpenQuestion(1, False, TestDb.Question(1, "tbl_wlans", a.Item1))
            Dim frm As frmwirelesssimulator = Ui.Open()
            frm.butwlans.PerformClick()
            Create(frm, "Guest", "GuestNet")
            frm.butsaveandexit.PerformClick()
            ' Save and exit closes the form and disposes it.
            Assert.True(frm.IsDisposed)
            Assert.Equal(a.Item2, TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=1"))
        Next

        ' Saving without creating anything leaves the question unanswered.
        TestDb.OpenQuestion(1, False, TestDb.Question(1, "tbl_wlans", "newwlan"))
        Ui.Open().butsaveandexit.PerformClick()
        Assert.Equal("UA", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=1"))

        ' For a remove question, the answer recorded by the removal survives save and exit.
        Dim removed As frmwirelesssimulator = OpenWlans("remove")
        removed.dgwlans.Rows(0).Selected = True
        Go(removed, "Remove Selected", DialogResult.OK)
        removed.butsaveandexit.PerformClick()
        Assert.Equal("MyWLAN#CCNA#remove", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=3"))
    End Sub

    <Fact>
    Public Sub Cancel_and_exit_puts_an_unanswered_question_back()
        Dim frm As frmwirelesssimulator = OpenWlans("enabledisable")
        Create(frm, "Guest", "GuestNet")
        frm.butcancelandexit.PerformClick()
        Assert.True(frm.IsDisposed)
        ' Cancelling an enable/disable question drops the created Guest and leaves MyWLAN with
        ' status 0 and AnsCor 0.
        Assert.Equal("MyWLAN|0|0", TestDb.Scalar("select group_concat(wlanprofname||'|'||wlanstatus||'|'||AnsCor) from tbl_wlans where qid=3"))

        frm = OpenWlans("newwlan")
        Create(frm, "Guest", "GuestNet")
        frm.butcancelandexit.PerformClick()
        ' For a newwlan question, cancelling leaves no qid 3 rows at all, the seeded MyWLAN
        ' included.
        Assert.Equal(0L, TestDb.Scalar("select count(*) from tbl_wlans where qid=3"))
    End Sub

    <Fact>
    Public Sub Result_mode_writes_nothing()
        ' In result mode, Go and Apply are disabled. Opening the edit page and cancelling must
        ' leave AnsCor at 0.
        Dim frm As frmwirelesssimulator = OpenWlans("newwlan", result:=True)
        Assert.False(frm.butgo.Enabled)
        Assert.False(frm.butwlansapply.Enabled)
        Ui.ClickCell(frm.dgwlans, 0, 0)
        frm.butcancelandexit.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Equal("MyWLAN|0", TestDb.Scalar("select group_concat(wlanprofname||'|'||AnsCor) from tbl_wlans where qid=3"))
    End Sub

End Class
