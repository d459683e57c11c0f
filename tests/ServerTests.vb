''' <summary>Security AAA servers: RADIUS authentication and accounting, LDAP, TACACS+ and the RADIUS answer.</summary>
<Collection("form")>
Public Class ServerTests

    Private Const Radius As String = "insert into tbl_radiusauthentication(serv_index,server_address,sharedsecretformat,sharedscrettext,keywrap,portnum,serverstatus,supportrfc,servertimeout,networkuser,management,ipsec,qid,userstatus,AnsCor) values(1,'192.0.2.10','ASCII','secret',0,1812,1,0,2,1,1,0,9,1,0)"

    ''' <summary>
    ''' result goes to OpenQuestion, and True gives result mode. path is the tree path under
    ''' Security; every test here opens this way.
    ''' </summary>
    Private Shared Function OpenServers(ByVal result As Boolean, ByVal ParamArray path() As String) As frmwirelesssimulator
        TestDb.OpenQuestion(9, result, TestDb.Question(9, "tbl_radiusauthentication", "radius"), Radius)
        Dim frm As frmwirelesssimulator = Ui.Open()
        frm.butsecurity.PerformClick()
        Ui.ClickNode(frm, path)
        Return frm
    End Function

    ''' <summary>
    ''' Fills the four boxes shared by the RADIUS and LDAP editors and returns the messages raised
    ''' by the apply click. On the LDAP page the secret and confirm boxes take the user base DN and
    ''' user attribute, as the LDAP messages show. Timeout defaults to "2", the seeded server's
    ''' value.
    ''' </summary>
    Private Shared Function Apply(ByVal frm As frmwirelesssimulator, ByVal address As String, ByVal secret As String, ByVal confirm As String, Optional ByVal timeout As String = "2") As List(Of String)
        frm.txtserveripadd.Text = address
        frm.txtsharedsecret.Text = secret
        frm.txtconfirmsharedsecret.Text = confirm
        frm.txtservertimeout.Text = timeout
        Return Ui.Messages(Sub() frm.butradiusapply.PerformClick())
    End Function

    <Fact>
    Public Sub Radius_authentication_list_new_and_edit()
        Dim frm As frmwirelesssimulator = OpenServers(False, "AAA", "RADIUS", "Authentication")
        Assert.Same(frm.panelradius, Ui.Page(frm))
        ' Column 3 of the authentication grid holds the server address.
        Assert.Equal({"192.0.2.10"}, Ui.Column(frm.dgradiusserver, 3))

        frm.butradiusnew.PerformClick()
        Assert.Equal("RADIUS Authentication Servers > New", frm.lblradiusdescription.Text)
        Assert.Empty(Ui.Unreadable(frm))
        ' The index combo holds integers, so the item is 3 and not "3"; the stored serv_index
        ' below confirms this.
        frm.cboserverindex.SelectedItem = 3
        ' The confirm secret differs from the secret only in case, and it is accepted.
        Assert.Empty(Apply(frm, "192.0.2.11", "key1", "KEY1"))
        ' A new server gets network user and management on and AnsCor 1, and its format stays
        ' ASCII.
        Assert.Equal("3|ASCII|key1|1|1|1", TestDb.Scalar("select serv_index||'|'||sharedsecretformat||'|'||sharedscrettext||'|'||networkuser||'|'||management||'|'||AnsCor from tbl_radiusauthentication where server_address='192.0.2.11' and qid=9"))
        ' A successful apply returns to the list, which now shows both addresses.
        Assert.Equal("RADIUS Authentication Servers", frm.lblradiusdescription.Text)
        Assert.Equal({"192.0.2.10", "192.0.2.11"}, Ui.Column(frm.dgradiusserver, 3))

        ' Column 2, row 0 opens the seeded server for editing, with its stored secret filled in.
        Ui.ClickCell(frm.dgradiusserver, 2, 0)
        Assert.Equal("RADIUS Authentication Servers > Edit", frm.lblradiusdescription.Text)
        Assert.Equal("secret", frm.txtsharedsecret.Text)
        frm.chkmanagement.Checked = False
        ' Keeping its own address does not trip the duplicate check on edit. The secret, timeout 5
        ' and the cleared management box are stored on serv_index 1.
        Assert.Empty(Apply(frm, "192.0.2.10", "changed", "changed", "5"))
        Assert.Equal("changed|5|0", TestDb.Scalar("select sharedscrettext||'|'||servertimeout||'|'||management from tbl_radiusauthentication where serv_index=1"))

        ' Row 1 is the new index-3 server. Clearing its two check cells in the list and pressing
        ' apply there stores network user and management as 0 without opening the editor.
        frm.dgradiusserver.Rows(1).Cells(0).Value = False
        frm.dgradiusserver.Rows(1).Cells(1).Value = False
        frm.butradiusapply.PerformClick()
        Assert.Equal("0|0", TestDb.Scalar("select networkuser||'|'||management from tbl_radiusauthentication where serv_index=3"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Radius_authentication_refuses_bad_entries()
        Dim frm As frmwirelesssimulator = OpenServers(False, "AAA", "RADIUS", "Authentication")
        frm.butradiusnew.PerformClick()
        ' Each call breaks one field of an otherwise valid entry, which shows the order of the
        ' checks. Address present, dotted quad, secret present, confirm present, secret
        ' alphanumeric, secrets match, timeout numeric, and last a unique address.
        Assert.Equal({"Please enter server ip address"}, Apply(frm, "", "key1", "key1"))
        Assert.Equal({"Please enter valid ip address"}, Apply(frm, "192.0.2", "key1", "key1"))
        Assert.Equal({"Shared secret attribute is mandatory,please specify it"}, Apply(frm, "192.0.2.11", "", "key1"))
        Assert.Equal({"Confirm Shared secret attribute is mandatory,please specify it"}, Apply(frm, "192.0.2.11", "key1", ""))
        Assert.Equal({"Shared secret is alphanumeric"}, Apply(frm, "192.0.2.11", "key-1", "key-1"))
        Assert.Equal({"Shared secret doesn't match with confirm shared secret"}, Apply(frm, "192.0.2.11", "key1", "key2"))
        Assert.Equal({"Server timeout invalid value,please specify a number"}, Apply(frm, "192.0.2.11", "key1", "key1", "two"))
        Assert.Equal({"Server with same ip address already exists"}, Apply(frm, "192.0.2.10", "key1", "key1"))
        ' Only the seeded server remains.
        Assert.Equal(1L, TestDb.Scalar("select count(*) from tbl_radiusauthentication"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Radius_accounting_list_new_and_edit()
        Dim frm As frmwirelesssimulator = OpenServers(False, "AAA", "RADIUS", "Accounting")
        Assert.Equal("RADIUS Accounting Servers", frm.lblradiusdescription.Text)
        ' The accounting list starts empty, because the seed holds only an authentication server.
        Assert.Equal(0, frm.dgradiusacc.Rows.Count)
        Assert.Empty(Ui.Unreadable(frm))

        frm.butradiusnew.PerformClick()
        Assert.Empty(Apply(frm, "192.0.2.20", "acct1", "acct1"))
        ' No index was chosen, so the first accounting server takes index 1.
        Assert.Equal("1|acct1", TestDb.Scalar("select serv_index||'|'||sharedscrettext from tbl_radiusaccounting where server_address='192.0.2.20'"))
        ' The accounting grid holds the address in column 2, one column left of the authentication
        ' grid.
        Assert.Equal({"192.0.2.20"}, Ui.Column(frm.dgradiusacc, 2))
        frm.butradiusnew.PerformClick()
        ' The duplicate check applies among accounting servers too. Back then returns to the list
        ' before a row is clicked.
        Assert.Equal({"Server with same ip address already exists"}, Apply(frm, "192.0.2.20", "acct1", "acct1"))
        frm.butradiusback.PerformClick()

        Ui.ClickCell(frm.dgradiusacc, 1, 0)
        Assert.Equal("RADIUS Accounting Servers > Edit", frm.lblradiusdescription.Text)
        ' Editing with its own address passes the duplicate check and replaces the secret.
        Assert.Empty(Apply(frm, "192.0.2.20", "acct2", "acct2"))
        Assert.Equal("acct2", TestDb.Scalar("select sharedscrettext from tbl_radiusaccounting where serv_index=1"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Ldap_list_new_and_edit()
        Dim frm As frmwirelesssimulator = OpenServers(False, "AAA", "LDAP")
        ' LDAP reuses lblradiusdescription and the boxes that Apply fills.
        Assert.Equal("LDAP Servers", frm.lblradiusdescription.Text)

        frm.butradiusnew.PerformClick()
        Assert.Equal("LDAP Servers > New", frm.lblradiusdescription.Text)
        Assert.Empty(Ui.Unreadable(frm))
        ' The format combo stores "Authenticated" in simple_bind.
        frm.cbosharedsecretformat.SelectedItem = "Authenticated"
        frm.txtuserobjecttype.Text = "Person"
        ' An empty base DN is refused before an empty user attribute. An unstructured base DN such
        ' as "dcexample" is accepted later in this test.
        Assert.Equal({"User  Base DN is mandatory,please specify it"}, Apply(frm, "192.0.2.30", "", "uid"))
        Assert.Equal({"User attribute is mandatory,please specify it"}, Apply(frm, "192.0.2.30", "dcexample", ""))
        Assert.Empty(Apply(frm, "192.0.2.30", "dc=example,dc=com", "uid"))
        ' Traced: index 1, bind Authenticated, base DN "dc=example,dc=com", attribute uid, object
        ' type Person.
        Assert.Equal("1|Authenticated|dc=example,dc=com|uid|Person", TestDb.Scalar("select serv_index||'|'||simple_bind||'|'||user_basedn||'|'||user_attribute||'|'||user_object_type from tbl_ldap where server_address='192.0.2.30'"))
        ' The LDAP grid holds the address in column 1.
        Assert.Equal({"192.0.2.30"}, Ui.Column(frm.dgldap, 1))

        Ui.ClickCell(frm.dgldap, 0, 0)
        Assert.Equal("LDAP Servers > Edit", frm.lblradiusdescription.Text)
        frm.txtuserobjecttype.Text = ""
        ' On edit, an emptied object type is refused with this one message.
        Assert.Equal({"User object type is mandatory,please specify it"}, Apply(frm, "192.0.2.30", "dcexample", "cn"))
        frm.txtuserobjecttype.Text = "Person"
        Assert.Empty(Apply(frm, "192.0.2.30", "dcexample", "cn"))
        ' The edit changes the attribute from uid to cn on the same index-1 row.
        Assert.Equal("cn", TestDb.Scalar("select user_attribute from tbl_ldap where serv_index=1"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Tacacs_servers_list_new_edit_and_back()
        ' TACACS+ has its own panel and label, separate from the RADIUS and LDAP ones.
        Dim frm As frmwirelesssimulator = OpenServers(False, "AAA", "TACACS+", "Accounting")
        Assert.Same(frm.paneltacacs, Ui.Page(frm))
        Assert.Equal("TACACS+ Accounting Servers", frm.lbltacacsdes.Text)

        For i As Integer = 1 To 3
            ' buttacacsnew opens the New form, and the press at the end of the loop applies it
            ' with the fields filled.
            frm.buttacacsnew.PerformClick()
            frm.txttacacsserveradd.Text = "192.0.2.4" & i
            frm.txttacacssharedsecret.Text = "tac" & i
            frm.txttacacsconfirmsharedsecret.Text = "tac" & i
            Assert.Empty(Ui.Messages(Sub() frm.buttacacsnew.PerformClick()))
        Next
        ' Port 49 and timeout 5 come from the form, since the test never types them.
        Assert.Equal("1|192.0.2.41|tac1|49|5", TestDb.Scalar("select serv_index||'|'||server_address||'|'||sharedsecrettext||'|'||portnum||'|'||servertimeout from tbl_tacacsaccounting where serv_index=1"))
        Assert.Equal({"192.0.2.41", "192.0.2.42", "192.0.2.43"}, Ui.Column(frm.dgtacacs, 1))
        ' A fourth New is refused once three servers exist.
        Assert.Equal({"Cant create more than 3 entries"}, Ui.Messages(Sub() frm.buttacacsnew.PerformClick()))

        ' Column 0, row 1 opens the second server. The group_concat below shows that only that row
        ' changed, with Disabled stored as 0.
        Ui.ClickCell(frm.dgtacacs, 0, 1)
        Assert.Equal("TACACS+ Accounting Servers > Edit", frm.lbltacacsdes.Text)
        frm.txttacacssharedsecret.Text = "newkey"
        frm.txttacacsconfirmsharedsecret.Text = "newkey"
        frm.cbotacacsserverstatus.SelectedItem = "Disabled"
        frm.txttacacsservertimeout.Text = "9"
        Assert.Empty(Ui.Messages(Sub() frm.buttacacsnew.PerformClick()))
        Assert.Equal("tac1|1|5 newkey|0|9 tac3|1|5", TestDb.Scalar("select group_concat(sharedsecrettext||'|'||serverstatus||'|'||servertimeout, ' ') from tbl_tacacsaccounting"))

        ' Opening a row and pressing Back returns to the grid. Every server so far went to
        ' accounting, so the authentication table stays empty.
        Ui.ClickCell(frm.dgtacacs, 0, 0)
        frm.buttacacsback.PerformClick()
        Assert.True(frm.dgtacacs.Visible)
        Assert.Equal(0L, TestDb.Scalar("select count(*) from tbl_tacacsauthentication"))

        ' Authorization has its own list, which starts empty.
        Ui.ClickNode(frm, "AAA", "TACACS+", "Authorization")
        Assert.Equal("TACACS+ Authorization Servers", frm.lbltacacsdes.Text)
        Assert.Equal(0, frm.dgtacacs.Rows.Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Tacacs_refuses_bad_entries()
        Dim frm As frmwirelesssimulator = OpenServers(False, "AAA", "TACACS+", "Authentication")
        frm.buttacacsnew.PerformClick()
        Assert.Empty(Ui.Unreadable(frm))
        Dim tries = {
            ("", "k1", "k1", "49", "5", "Please enter server ip address"),
            ("192.0.2.400", "k1", "k1", "49", "5", "Please enter valid ip address"),
            ("192.0.2.41", "", "k1", "49", "5", "Shared secret attribute is mandatory,please specify it"),
            ("192.0.2.41", "k1", "", "49", "5", "Confirm Shared secret attribute is mandatory,please specify it"),
            ("192.0.2.41", "k 1", "k 1", "49", "5", "Shared secret is alphanumeric"),
            ("192.0.2.41", "k1", "k2", "49", "5", "Shared secret doesn't match with confirm shared secret"),
            ("192.0.2.41", "k1", "k1", "port", "5", "Portnumber, Invalid value please specify a number"),
            ("192.0.2.41", "k1", "k1", "49", "five", "ServerTimeout, Invalid value please specify a number")}
        For Each t In tries
            frm.txttacacsserveradd.Text = t.Item1
            frm.txttacacssharedsecret.Text = t.Item2
            frm.txttacacsconfirmsharedsecret.Text = t.Item3
            frm.txttacacsportnum.Text = t.Item4
            frm.txttacacsservertimeout.Text = t.Item5
            Assert.Equal({t.Item6}, Ui.Messages(Sub() frm.buttacacsnew.PerformClick()))
        Next
        ' No refused entry writes a server.
        Assert.Equal(0L, TestDb.Scalar("select count(*) from tbl_tacacsauthentication"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Save_stores_the_radius_answer_and_cancel_removes_the_servers()
        Dim frm As frmwirelesssimulator = OpenServers(False, "AAA", "RADIUS", "Authentication")
        frm.butradiusnew.PerformClick()
        Apply(frm, "192.0.2.11", "key1", "key1")
        frm.butsaveandexit.PerformClick()
        ' The answer joins the address, format and secret with three flags rendered as True,
        ' separated by '#'.
        Assert.Equal("192.0.2.11#ASCII#key1#True#True#True", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=9"))

        ' Opening again runs the seed again, and the same server is added before cancel.
        frm = OpenServers(False, "AAA", "RADIUS", "Authentication")
        frm.butradiusnew.PerformClick()
        Apply(frm, "192.0.2.11", "key1", "key1")
        frm.butcancelandexit.PerformClick()
        ' Cancel leaves no qid 9 server at all, the seeded one included.
        Assert.Equal(0L, TestDb.Scalar("select count(*) from tbl_radiusauthentication where qid=9"))
    End Sub

    <Fact>
    Public Sub Result_mode_writes_no_radius_server()
        Dim frm As frmwirelesssimulator = OpenServers(True, "AAA", "RADIUS", "Authentication")
        ' In result mode New is disabled. Editing the seeded server and applying still leaves its
        ' secret as seeded, with no other row added.
        Assert.False(frm.butradiusnew.Enabled)
        Ui.ClickCell(frm.dgradiusserver, 2, 0)
        Apply(frm, "192.0.2.10", "changed", "changed")
        frm.butcancelandexit.PerformClick()
        Assert.Equal("secret", TestDb.Scalar("select group_concat(sharedscrettext) from tbl_radiusauthentication"))
    End Sub

End Class
