''' <summary>Security pages: Local EAP profiles, Local Net Users, AAA General and the other Security pages.</summary>
<Collection("form")>
Public Class SecurityTests

    Private Shared Function OpenSecurity() As frmwirelesssimulator
        ' Opens question 3 on tbl_wlans, also seeding a WLAN row for qid 3, then presses Security.
        ' The net-user test expects "MyWLAN" as the default profile choice.
        TestDb.OpenQuestion(3, False, TestDb.Question(3, "tbl_wlans", "enabledisable"), TestDb.MyWlan(3))
        Dim frm As frmwirelesssimulator = Ui.Open()
        frm.butsecurity.PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub Security_general_and_management_summary_share_one_page()
        Dim frm As frmwirelesssimulator = OpenSecurity()
        ' Security General and, later, Management Summary are both panelsecurity; only the label
        ' text and the database-entries box tell them apart.
        Assert.Same(frm.panelsecurity, Ui.Page(frm))
        Assert.Equal("General", frm.lblsecgeneral.Text)
        Ui.ClickNode(frm, "AAA", "General")
        Assert.Equal("General", frm.lblsecgeneral.Text)
        Assert.True(frm.txtsecmaxdatabaseentries.Visible)
        Assert.Empty(Ui.Unreadable(frm))

        ' Pressing Management keeps panelsecurity but switches the label to Summary and hides
        ' txtsecmaxdatabaseentries; the Summary node must give the same result.
        frm.butmanagement.PerformClick()
        Assert.Same(frm.panelsecurity, Ui.Page(frm))
        Assert.Equal("Summary", frm.lblsecgeneral.Text)
        Ui.ClickNode(frm, "Summary")
        Assert.Equal("Summary", frm.lblsecgeneral.Text)
        Assert.False(frm.txtsecmaxdatabaseentries.Visible)
        Assert.Empty(Ui.Unreadable(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Local_eap_profile_is_created_listed_and_edited()
        Dim frm As frmwirelesssimulator = OpenSecurity()
        Ui.ClickNode(frm, "Local EAP", "Profiles")
        Assert.Same(frm.panellocaleap, Ui.Page(frm))
        ' The profile grid starts with no rows for this question.
        Assert.Equal(0, frm.dglocaleap.Rows.Count)

        frm.butlocaleapnew.PerformClick()
        Assert.Equal("Local EAP Profiles > New", frm.lbllocaleap.Text)
        ' An empty name is reported by itself, and the space in "eap one" fails the alphanumeric
        ' rule.
        frm.txteapprofname.Text = ""
        Assert.Equal({"Enter the EAP profile name"}, Ui.Messages(Sub() frm.butlocaleapapply.PerformClick()))
        frm.txteapprofname.Text = "eap one"
        Assert.Equal({"profile name is alphanumeric"}, Ui.Messages(Sub() frm.butlocaleapapply.PerformClick()))
        ' Neither refused apply writes a profile.
        Assert.Equal(0L, TestDb.Scalar("select count(*) from tbl_localeap"))
        frm.txteapprofname.Text = "eap1"
        Assert.Empty(Ui.Messages(Sub() frm.butlocaleapapply.PerformClick()))
        ' The stored profile is tied to question 3.
        Assert.Equal(1L, TestDb.Scalar("select count(*) from tbl_localeap where eapprofname='eap1' and qid=3"))

        ' Pressing New again is how the test reaches the list, which now holds only eap1.
        frm.butlocaleapnew.PerformClick()
        Assert.Equal({"eap1"}, Ui.Column(frm.dglocaleap, 0))

        ' Clicking the row opens paneleap1, where the profile name is shown on a label.
        Ui.ClickCell(frm.dglocaleap, 0, 0)
        Assert.True(frm.paneleap1.Visible)
        Assert.Empty(Ui.Unreadable(frm))
        Assert.Equal("eap1", frm.lbllocaleapprofilename1.Text)
        frm.chkleap.Checked = True
        frm.chkpeap.Checked = True
        frm.butlocaleapapply.PerformClick()
        ' The four method flags are stored as 1 or 0 in the order leap, eapfast, eaptls, peap.
        ' Only LEAP and PEAP were ticked, giving "1|0|0|1".
        Assert.Equal("1|0|0|1", TestDb.Scalar("select leap||'|'||eapfast||'|'||eaptls||'|'||peap from tbl_localeap where eapprofname='eap1'"))
        frm.butlocaleapnew.PerformClick()
        ' Grid column 1 holds the Boolean True, not the digit 1.
        Assert.Equal(True, frm.dglocaleap.Rows(0).Cells(1).Value)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Local_net_user_is_created_and_edited()
        Dim frm As frmwirelesssimulator = OpenSecurity()
        Ui.ClickNode(frm, "AAA", "Local Net Users")
        Assert.Same(frm.panellocalnetusers, Ui.Page(frm))

        frm.butlocnetusernew.PerformClick()
        Assert.Equal("Local Net Users > New", frm.lbllocalnetusers.Text)
        Assert.Equal("MyWLAN", frm.cbonetwanprofile.Text)
        Assert.Empty(Ui.Unreadable(frm))
        frm.txtnetusername.Text = "guest1"
        frm.txtnetpassword.Text = "pass1"
        ' The confirm box differs from the password only in case, and apply still succeeds. The
        ' stored password is "pass1", taken from the password box.
        frm.txtnetconfirmpassword.Text = "PASS1"
        frm.chknetguestuser.Checked = True
        frm.txtnetdescription.Text = "visitor"
        Assert.Empty(Ui.Messages(Sub() frm.butlocnetuserapply.PerformClick()))
        ' The guest tick is stored as 1, the profile and description as chosen, and the user row
        ' is tied to qid 3.
        Assert.Equal("pass1|1|MyWLAN|visitor", TestDb.Scalar("select localnetpassword||'|'||localnetguestuser||'|'||localnetwanprofile||'|'||localnetdescription from tbl_localnetusers where localnetusername='guest1' and qid=3"))

        frm.butlocnetusernew.PerformClick()
        Assert.Equal({"guest1"}, Ui.Column(frm.dglocalnetusers, 0))
        Ui.ClickCell(frm.dglocalnetusers, 0, 0)
        ' In edit mode the user name is read-only, so only the password and the other fields can
        ' change.
        Assert.Equal("Local Net Users > Edit", frm.lbllocalnetusers.Text)
        Assert.True(frm.txtnetusername.ReadOnly)
        frm.txtnetpassword.Text = "pass2"
        frm.txtnetconfirmpassword.Text = "pass2"
        Assert.Empty(Ui.Messages(Sub() frm.butlocnetuserapply.PerformClick()))
        ' The new password replaces the old one on the same user.
        Assert.Equal("pass2", TestDb.Scalar("select localnetpassword from tbl_localnetusers where localnetusername='guest1'"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Local_net_user_refuses_bad_entries()
        Dim frm As frmwirelesssimulator = OpenSecurity()
        Ui.ClickNode(frm, "AAA", "Local Net Users")
        frm.butlocnetusernew.PerformClick()
        ' Each row repairs what the previous one broke, so exactly one check fails each time. The
        ' order is: empty name, name not alphanumeric, empty password, password not alphanumeric,
        ' passwords differ.
        Dim tries = {
            ("", "pass1", "pass1", "Please enter user name"),
            ("guest 1", "pass1", "pass1", "User name is alphanumeric"),
            ("guest1", "", "", "Enter password"),
            ("guest1", "pass-1", "pass-1", "Password is alphanumeric"),
            ("guest1", "pass1", "pass2", "Password and confirm password should match")}
        For Each t In tries
            frm.txtnetusername.Text = t.Item1
            frm.txtnetpassword.Text = t.Item2
            frm.txtnetconfirmpassword.Text = t.Item3
            Assert.Equal({t.Item4}, Ui.Messages(Sub() frm.butlocnetuserapply.PerformClick()))
        Next
        ' No refused entry writes a user.
        Assert.Equal(0L, TestDb.Scalar("select count(*) from tbl_localnetusers"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Security_tree_pages_show_their_text()
        Dim frm As frmwirelesssimulator = OpenSecurity()
        ' The MONITOR and WIRELESS rows read security labels such as lblappolicies1 and
        ' lbllocaleapgeneral1, which those pages also fill.
        Ui.ShowsPages(frm, {
            ({"SECURITY", "AAA", "RADIUS", "Fallback"}, "lblwebloginpage", "RADIUS > Fallback Parameters"),
            ({"SECURITY", "Web Auth", "Web Login Page"}, "lblwebloginpage", "Web Login Page"),
            ({"SECURITY", "Web Auth", "Certificate"}, "lblwebloginpage", "Web Authentication Certificate"),
            ({"SECURITY", "AAA", "MAC Filtering"}, "lblsecmacfiltertext", "MAC Filtering"),
            ({"SECURITY", "AAA", "Disabled Clients"}, "lblsecmacfiltertext", "Disabled Clients"),
            ({"SECURITY", "AAA", "User Login Policies"}, "lblsecmacfiltertext", "User Policies"),
            ({"SECURITY", "Access Control Lists", "Access Control Lists"}, "lblsecmacfiltertext", "Access Control Lists"),
            ({"SECURITY", "Access Control Lists", "CPU Access Control Lists"}, "lblsecmacfiltertext", "CPU Access Control Lists"),
            ({"SECURITY", "Local EAP", "General"}, "lbllocaleapgeneral1", "General"),
            ({"SECURITY", "Local EAP", "EAP-Fast Parameters"}, "lbllocaleapgeneral1", "EAP-FAST Method Parameters"),
            ({"SECURITY", "Local EAP", "Authentication Priority"}, "lblpriorityorder", "Priority Order > Local-Auth"),
            ({"SECURITY", "Priority Order", "Management User"}, "lblpriorityorder", "Priority Order > Management User"),
            ({"SECURITY", "AAA", "AP Policies"}, "lblappolicies1", "AP policies"),
            ({"SECURITY", "AAA", "Password Policies"}, "lblappolicies1", "Password Policies - Local Management User and AP"),
            ({"MONITOR", "Statistics", "Mobility Statistics"}, "lblappolicies1", "Mobility Statistics"),
            ({"WIRELESS", "Advanced", "Band Select"}, "lbllocaleapgeneral1", "Band Select"),
            ({"WIRELESS", "Advanced", "Load Balancing"}, "lbllocaleapgeneral1", "Load Balancing")})
        frm.Close()
    End Sub

End Class
