''' <summary>The Controller pages: General, the interface list, a new interface, its edit sheet and the interface answer.</summary>
<Collection("form")>
Public Class ControllerTests

    ''' <summary>
    ''' Seed row for question 8: one interface named lab on VLAN 20, with qid 8 and its address
    ''' fields set to NA. It gives the list exactly one row, and name clashes are tested against it.
    ''' </summary>
    Private Const Lab As String = "insert into tbl_controller_interfacedetails(int_name,mac_add,vlan_identifier,port_num,ip_add,net_mask,gateway,primarydhcpserver,secdhcpserver,aclname,qid,userstatus,AnsCor) values('lab','00:A0:c9:14:a1:b2',20,1,'NA','0.0.0.0','NA','NA','NA','none',8,1,0)"

    ''' <summary>
    ''' Opens the simulator on question 8 with the lab row seeded, then goes to Controller and the
    ''' Interfaces node. Passing result as True opens it in result mode instead.
    ''' </summary>
    Private Shared Function OpenInterfaces(Optional ByVal result As Boolean = False) As frmwirelesssimulator
        TestDb.OpenQuestion(8, result, TestDb.Question(8, "tbl_controller_interfacedetails", "interface"), Lab)
        Dim frm As frmwirelesssimulator = Ui.Open()
        frm.butcontroller.PerformClick()
        Ui.ClickNode(frm, "Interfaces")
        Return frm
    End Function

    ''' <summary>
    ''' Fills in and applies the new-interface sheet and returns the messages raised by the apply
    ''' click. An empty list means the entry was accepted.
    ''' </summary>
    Private Shared Function NewInterface(ByVal frm As frmwirelesssimulator, ByVal name As String, ByVal vlan As String) As List(Of String)
        ' ButcontrollerBack reads Back on the edit sheet and New on the list. When needed, one
        ' click first returns to the list and the next opens a blank sheet, so tests can call this
        ' repeatedly.
        If frm.ButcontrollerBack.Text = "Back" Then frm.ButcontrollerBack.PerformClick()
        frm.ButcontrollerBack.PerformClick()
        frm.txtcontrollernmae.Text = name
        frm.txtdefmobdomname.Text = vlan
        Return Ui.Messages(Sub() frm.butcontrollerapply.PerformClick())
    End Function

    <Fact>
    Public Sub General_page_shows_its_defaults()
        TestDb.OpenQuestion(8, False, TestDb.Question(8, "tbl_controller_interfacedetails", "interface"))
        Dim frm As frmwirelesssimulator = Ui.Open()
        frm.butcontroller.PerformClick()
        Ui.ClickNode(frm, "General")

        Assert.Same(frm.panelcontroller, Ui.Page(frm))
        Assert.Equal("General", frm.lblcontrollergeneral.Text)
        ' The seven combo defaults are compared as one ordered array, so a failure shows the whole
        ' set at once.
        Assert.Equal({"Disabled", "Disabled", "Unicast", "Enabled", "Disabled", "Disabled", "PAP"},
                     {frm.cboflowcontrolmode.Text, frm.cbobroadcastforwarding.Text, frm.cboapmulticastmode.Text, frm.cboapfallback.Text,
                      frm.cbofastssidchange.Text, frm.cbowebauthproxyredmode.Text, frm.cbowebradiusauth.Text})
        Assert.Equal({"0", "0.0.0.0", "300", "300"}, {frm.txtwebauthproxyredport.Text, frm.txtapmulticastmode.Text, frm.txtuseridletimeout.Text, frm.txtarptimeout.Text})
        Assert.False(frm.dgcontrollerinterface.Visible)
        Assert.Empty(Ui.Unreadable(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Interfaces_page_lists_the_questions_interfaces()
        Dim frm As frmwirelesssimulator = OpenInterfaces()

        Assert.True(frm.dgcontrollerinterface.Visible)
        ' Cells are read as strings in column order, and row 0 is the seeded lab row since it is
        ' the only one.
        Assert.Equal({"lab", "20", "0.0.0.0", "Static"},
                     frm.dgcontrollerinterface.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray())
        ' On the list the shared button reads New, which NewInterface relies on.
        Assert.Equal("New", frm.ButcontrollerBack.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub New_interface_is_written_with_a_generated_mac_address()
        Dim frm As frmwirelesssimulator = OpenInterfaces()

        ' An empty message list means accepted. The stored MAC keeps the seeded prefix and varies
        ' only in the last two octets, each a letter a to f then a digit, for example
        ' 00:A0:c9:14:b3:e7.
        Assert.Empty(NewInterface(frm, "vlan10", "10"))
        Assert.Matches("^00:A0:c9:14:[a-f][0-9]:[a-f][0-9]$", CStr(TestDb.Scalar("select mac_add from tbl_controller_interfacedetails where int_name='vlan10' and qid=8 and vlan_identifier=10")))
        ' A successful apply moves straight to the new interface's edit sheet.
        Assert.True(frm.panelinterfaceedit.Visible)
        Assert.Equal("Interfaces > Edit", frm.lblcontrollergeneral.Text)
        Assert.Equal("vlan10", frm.lblinteditiname.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub New_interface_refuses_bad_entries()
        Dim frm As frmwirelesssimulator = OpenInterfaces()

        Assert.Equal({"Interface Name attribute is mandatory ,please specify it"}, NewInterface(frm, "", "10"))
        ' LAB is refused against lab, so the duplicate check ignores case.
        Assert.Equal({"Interface with this name already exist"}, NewInterface(frm, "LAB", "10"))
        ' A non-numeric VLAN id is refused with a message rather than an exception.
        Assert.Equal({"Vlan Id, Invalid value please specify a number"}, NewInterface(frm, "vlan10", "ten"))
        ' Only the lab row remains, so none of the three refused entries was written.
        Assert.Equal(1L, TestDb.Scalar("select count(*) from tbl_controller_interfacedetails"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Edit_interface_stores_its_addresses()
        Dim frm As frmwirelesssimulator = OpenInterfaces()
        ' Clicking the first cell of the lab row opens its edit sheet.
        Ui.ClickCell(frm.dgcontrollerinterface, 0, 0)
        Assert.True(frm.panelinterfaceedit.Visible)
        Assert.Empty(Ui.Unreadable(frm))

        frm.txtinteditipadd.Text = "192.0.2.2"
        frm.txtinteditnetmask.Text = "255.255.255.0"
        frm.txtinteditgateway.Text = "192.0.2.1"
        frm.txtprimarydhcpserver.Text = "192.0.2.5"
        frm.txtsecdhcpserver.Text = "192.0.2.6"
        Assert.Empty(Ui.Messages(Sub() frm.butcontrollerapply.PerformClick()))
        ' SQLite's || joins the five columns so that one scalar checks them all in order.
        Assert.Equal("192.0.2.2|255.255.255.0|192.0.2.1|192.0.2.5|192.0.2.6",
                     TestDb.Scalar("select ip_add||'|'||net_mask||'|'||gateway||'|'||primarydhcpserver||'|'||secdhcpserver from tbl_controller_interfacedetails where int_name='lab'"))

        frm.ButcontrollerBack.PerformClick()
        Assert.True(frm.dgcontrollerinterface.Visible)
        ' Back returns to the list, whose third column now shows the new IP address.
        Assert.Equal({"192.0.2.2"}, Ui.Column(frm.dgcontrollerinterface, 2))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Edit_interface_refuses_addresses_that_are_not_dotted_quads()
        Dim frm As frmwirelesssimulator = OpenInterfaces()
        Ui.ClickCell(frm.dgcontrollerinterface, 0, 0)
        Dim boxes = {frm.txtinteditipadd, frm.txtinteditnetmask, frm.txtinteditgateway, frm.txtprimarydhcpserver, frm.txtsecdhcpserver}
        Dim messages = {"Enter valid ip address", "Enter valid netmask", "Enter valid gateway address",
                        "Enter valid primary DHCP server address", "Enter valid secondary DHCP server address"}
        ' For each box in turn, all five get a valid address and only that box gets three octets.
        ' Each expected message therefore proves its own box is checked and that no other box's
        ' check hides it.
        For i As Integer = 0 To 4
            For Each box In boxes
                box.Text = "192.0.2.9"
            Next
            boxes(i).Text = "192.0.2"
            Assert.Equal({messages(i)}, Ui.Messages(Sub() frm.butcontrollerapply.PerformClick()))
        Next
        ' ip_add is still NA, so none of the refused applies wrote the row.
        Assert.Equal("NA", TestDb.Scalar("select ip_add from tbl_controller_interfacedetails where int_name='lab'"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Save_stores_the_interface_answer_and_cancel_clears_an_unanswered_question()
        Dim frm As frmwirelesssimulator = OpenInterfaces()
        NewInterface(frm, "vlan10", "10")
        frm.txtinteditipadd.Text = "192.0.2.2"
        frm.txtinteditnetmask.Text = "255.255.255.0"
        frm.txtinteditgateway.Text = "192.0.2.1"
        frm.txtprimarydhcpserver.Text = "192.0.2.5"
        frm.txtsecdhcpserver.Text = "192.0.2.6"
        frm.butcontrollerapply.PerformClick()
        frm.butsaveandexit.PerformClick()
        ' The answer holds the new interface's name, VLAN and five addresses, joined by # in form
        ' order.
        Assert.Equal("vlan10#10#192.0.2.2#255.255.255.0#192.0.2.1#192.0.2.5#192.0.2.6", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=8"))

        frm = OpenInterfaces()
        NewInterface(frm, "vlan10", "10")
        frm.butcancelandexit.PerformClick()
        ' Cancel removed every qid 8 interface, the seeded lab row as well as vlan10, and left the
        ' answer as UA.
        Assert.Equal(0L, TestDb.Scalar("select count(*) from tbl_controller_interfacedetails where qid=8"))
        Assert.Equal("UA", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=8"))
    End Sub

    <Fact>
    Public Sub Result_mode_writes_nothing()
        Dim frm As frmwirelesssimulator = OpenInterfaces(result:=True)
        ' Both buttons are disabled, and PerformClick on a disabled button raises no Click, so the
        ' edits below cannot reach the database.
        Assert.False(frm.ButcontrollerBack.Enabled)
        Assert.False(frm.butcontrollerapply.Enabled)
        Ui.ClickCell(frm.dgcontrollerinterface, 0, 0)
        frm.txtinteditipadd.Text = "192.0.2.2"
        frm.butcontrollerapply.PerformClick()
        frm.butcancelandexit.PerformClick()
        ' Only the untouched lab row remains, with ip_add still NA.
        Assert.Equal("lab|NA", TestDb.Scalar("select group_concat(int_name||'|'||ip_add) from tbl_controller_interfacedetails"))
    End Sub

End Class
