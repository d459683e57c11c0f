''' <summary>Wireless: the QoS profiles and the QoS answer, Media Stream General and Country.</summary>
<Collection("form")>
Public Class QosTests

    ''' <summary>
    ''' Seeds four profiles for question 7, all with protocol 'NA' and AnsCor 0, in the alphabetical
    ''' order the grid shows. The cancel test checks that every row returns to exactly this.
    ''' </summary>
    Private Shared ReadOnly Profiles As String =
        "insert into tbl_qosprofile(qos_profname,qos_description,qos_prottype,qid,userstatus,AnsCor) values" &
        "('bronze','For Background','NA',7,1,0),('gold','For Video Applications','NA',7,1,0)," &
        "('platinum','For Voice Applications','NA',7,1,0),('silver','For Best Effort','NA',7,1,0)"

    ''' <summary>
    ''' result goes to TestDb.OpenQuestion; with True the Apply button is disabled and edits must
    ''' not reach the table. The form then opens on Wireless &gt; QoS &gt; Profiles.
    ''' </summary>
    Private Shared Function OpenProfiles(Optional ByVal result As Boolean = False) As frmwirelesssimulator
        TestDb.OpenQuestion(7, result, TestDb.Question(7, "tbl_qosprofile", "qos"), Profiles)
        Dim frm As frmwirelesssimulator = Ui.Open()
        frm.butwireless.PerformClick()
        Ui.ClickNode(frm, "QoS", "Profiles")
        Return frm
    End Function

    Private Shared Sub EditGold(ByVal frm As frmwirelesssimulator, ByVal description As String, ByVal protocol As String)
        ' ClickCell takes the column before the row, so (0, 1) opens gold, the second grid row;
        ' the later check on Rows(1) confirms this.
        Ui.ClickCell(frm.dgqosprofile, 0, 1)
        frm.txtqosprofdescription.Text = description
        frm.cboqosprotocol.SelectedItem = protocol
        frm.butqosapply.PerformClick()
    End Sub

    <Fact>
    Public Sub Profiles_page_lists_the_four_profiles()
        Dim frm As frmwirelesssimulator = OpenProfiles()

        Assert.Same(frm.panelqosprofiles, Ui.Page(frm))
        Assert.Equal({"bronze", "gold", "platinum", "silver"}, Ui.Column(frm.dgqosprofile, 0))
        Assert.Equal({"For Background", "For Video Applications", "For Voice Applications", "For Best Effort"}, Ui.Column(frm.dgqosprofile, 1))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Edit_stores_the_profile_and_back_leaves_it()
        Dim frm As frmwirelesssimulator = OpenProfiles()
        Ui.ClickCell(frm.dgqosprofile, 0, 0)
        Assert.True(frm.txtqosprofdescription.Visible)
        Assert.Equal("bronze", frm.lblqosprofilename.Text)
        frm.txtqosprofdescription.Text = "Changed"
        ' Back leaves the editor without writing, so the typed "Changed" never reaches bronze's
        ' stored description.
        frm.butqosback.PerformClick()
        Assert.True(frm.dgqosprofile.Visible)
        Assert.Equal("For Background", TestDb.Scalar("select qos_description from tbl_qosprofile where qos_profname='bronze'"))

        EditGold(frm, "Video traffic", "802.1p")
        ' Applying gold's edit stores the description and protocol, sets AnsCor to 1 and returns
        ' to the grid, whose gold row then shows the new description.
        Assert.Equal("Video traffic|802.1p|1", TestDb.Scalar("select qos_description||'|'||qos_prottype||'|'||AnsCor from tbl_qosprofile where qos_profname='gold'"))
        Assert.True(frm.dgqosprofile.Visible)
        Assert.Equal("Video traffic", frm.dgqosprofile.Rows(1).Cells(1).Value)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Save_stores_the_edited_profile_or_UA_while_its_protocol_is_unset()
        Dim frm As frmwirelesssimulator = OpenProfiles()
        EditGold(frm, "Video traffic", "802.1p")
        frm.butsaveandexit.PerformClick()
        ' Save and exit writes the answer as profile name, description and protocol joined by '#'.
        Assert.Equal("gold#Video traffic#802.1p", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=7"))

        ' Gold is reseeded with AnsCor already 1 but its protocol still NA, and save must then
        ' record "UA" instead of a profile.
        TestDb.OpenQuestion(7, False, TestDb.Question(7, "tbl_qosprofile", "qos"), Profiles,
                            "update tbl_qosprofile set AnsCor=1 where qos_profname='gold'")
        Ui.Open().butsaveandexit.PerformClick()
        Assert.Equal("UA", TestDb.Scalar("select userans from tbl_wirelesscontroller_qusans where qid=7"))
    End Sub

    <Fact>
    Public Sub Cancel_puts_the_profiles_back()
        Dim frm As frmwirelesssimulator = OpenProfiles()
        EditGold(frm, "Video traffic", "802.1p")
        frm.butcancelandexit.PerformClick()
        ' Cancel undoes the applied edit, and the count shows all four seeded rows back at NA with
        ' AnsCor 0.
        Assert.Equal("For Video Applications|NA|0", TestDb.Scalar("select qos_description||'|'||qos_prottype||'|'||AnsCor from tbl_qosprofile where qos_profname='gold'"))
        Assert.Equal(4L, TestDb.Scalar("select count(*) from tbl_qosprofile where qos_prottype='NA' and AnsCor=0"))
    End Sub

    <Fact>
    Public Sub Media_stream_general_and_country_show_their_pages()
        Dim frm As frmwirelesssimulator = OpenProfiles()
        Ui.ClickNode(frm, "Media Stream", "General")
        ' Media Stream General and Country share panelmediastream; only the text of
        ' lblmediastreamgeneral differs between them.
        Assert.Same(frm.panelmediastream, Ui.Page(frm))
        Assert.Equal("Media Stream > General", frm.lblmediastreamgeneral.Text)
        Assert.Empty(Ui.Unreadable(frm))
        Ui.ClickNode(frm, "Country")
        Assert.Same(frm.panelmediastream, Ui.Page(frm))
        Assert.Equal("Country", frm.lblmediastreamgeneral.Text)
        Assert.Empty(Ui.Unreadable(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Result_mode_writes_nothing()
        Dim frm As frmwirelesssimulator = OpenProfiles(result:=True)
        ' In result mode Apply starts disabled, and the edit and cancel below must leave gold's
        ' description as seeded.
        Assert.False(frm.butqosapply.Enabled)
        Ui.ClickCell(frm.dgqosprofile, 0, 1)
        frm.txtqosprofdescription.Text = "Video traffic"
        frm.butqosapply.PerformClick()
        frm.butcancelandexit.PerformClick()
        Assert.Equal("For Video Applications", TestDb.Scalar("select qos_description from tbl_qosprofile where qos_profname='gold'"))
    End Sub

End Class
