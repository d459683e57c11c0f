' Drives the simulator form's menu screens and its WLAN answer display. Each top menu button
' follows the same path: procto_vis_inviscontrols hides every panel, one panel is shown docked to
' fill, that screen's defaults are reset, and treDevices is cleared and rebuilt by a
' screen-specific tree builder that first installs a fresh image list. Shared state comes from
' globals: gblnuserres switches the form into result mode, gblnusercorans and gstrflashcard gate
' the answer and flashcard buttons, and gcurqid with the OleDb connection con selects the current
' question's rows. The WLAN grid is filled from tbl_wlans, and then the layer-3 controls are
' filled from tbl_layer3sec for the last profile shown. update_userans writes an answer string
' back to tbl_wirelesscontroller_qusans for the current question.
#Region "Imports Section"
Imports System.Data.DataTable
Imports System.Net
Imports System.IO
Imports System.Data.OleDb
Imports System.Threading
#End Region

Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwrites the userans column of the current question's row in
    ''' tbl_wirelesscontroller_qusans, and the shared connection con must already be open for
    ''' ExecuteNonQuery to run.
    ''' </summary>
    Private Sub update_userans(ByVal strres As String)
        '/ Update the user answer text to table
        Dim cmdupdate As OleDbCommand
        ' The answer text goes in as the single positional ? parameter, while the question id is
        ' appended straight into the command text from gcurqid.
        cmdupdate = New OleDbCommand("update tbl_wirelesscontroller_qusans set userans=? where qid=" & gcurqid, con)
        ' OleDb binds parameters by position, not by name, so "@userans" is only a label and the
        ' order of Add calls must match the order of the ? marks; a Nothing answer is stored as an
        ' empty string.
        cmdupdate.Parameters.AddWithValue("@userans", If(strres, ""))
        cmdupdate.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' In result mode (gblnuserres True) nothing is saved and the form just closes;
    ''' procto_endisbuttons also disables this button in that mode, so the guard matters only if the
    ''' button is enabled some other way.
    ''' </summary>
    Private Sub butsaveandexit_Click(sender As Object, e As EventArgs) Handles butsaveandexit.Click
        '/ Save the answer and exit
        If gblnuserres = False Then
            save_wireless_simulator_ans()
        End If
        ' Close runs in both modes, after the save when one is made, so a save that throws leaves
        ' the form open.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setup order matters: the buttons are set for the current mode first, then every panel is
    ''' hidden, so that only the monitor panel is visible when the first tree is built.
    ''' </summary>
    Private Sub frmwirelesssimulator_Load(sender As Object, e As EventArgs) Handles Me.Load
        '/ Form load
        procto_endisbuttons()
        ' Hides every panel before the monitor panel is shown, so no panel left visible in the
        ' designer covers it.
        procto_vis_inviscontrols()

        '/ Display panel monitor
        With panelmonitormain
            ' With Dock set to Fill the panel takes the whole client area of its container, and
            ' the same three settings are repeated in butmonitor_Click.
            .Visible = True
            .Dock = DockStyle.Fill
            .Location = New System.Drawing.Point(3, 3)
        End With
        ' Fills the summary label before the tree is built; the tree is not cleared here, so this
        ' load path relies on treDevices starting empty.
        addcontentsto_controller_summary()
        ' This is the only tree build that is not preceded by Nodes.Clear, which is safe only
        ' because the form has just loaded.
        add_listtomonitor_treeview()
    End Sub
    ''' <summary>
    ''' Builds the Monitor navigation tree: eight top-level nodes, with children under CleanAir
    ''' (split by radio band), Statistics, CDP, Rogues and Radios; the caller must clear treDevices
    ''' first or the nodes are appended a second time.
    ''' </summary>
    Private Sub add_listtomonitor_treeview()
        Dim tmprootnode_accesspoints As TreeNode
        Dim tmprootmonitor_clients As TreeNode
        Dim tmprootmonitor_cleanair As TreeNode
        Dim tmprootmonitor_stats As TreeNode
        Dim tmprootmonitor_cdp As TreeNode
        Dim tmprootmonitor_rogues As TreeNode
        Dim tmprootmonitor_multicast As TreeNode
        Dim tmprootradio As TreeNode

        '/ Add image to treeview
        adding_imageto_treeview()

        '/ Accesspoints
        tmprootnode_accesspoints = treDevices.Nodes.Add("Summary")
        ' The top-level nodes are added in this order, which is the order they appear in the tree.
        tmprootnode_accesspoints = treDevices.Nodes.Add("AccessPoints")
        tmprootmonitor_cleanair = treDevices.Nodes.Add("Cisco CleanAir")
        tmprootmonitor_stats = treDevices.Nodes.Add("Statistics")
        tmprootmonitor_cdp = treDevices.Nodes.Add("CDP")
        tmprootmonitor_rogues = treDevices.Nodes.Add("Rogues")
        tmprootmonitor_clients = treDevices.Nodes.Add("Clients")
        tmprootmonitor_multicast = treDevices.Nodes.Add("Multicast")

        ' Image index 1 is the right-arrow image loaded by adding_imageto_treeview; nodes given it
        ' show an arrow, and nodes left alone fall back to the tree-wide index 0, the 1x1 blank
        ' bitmap.
        With tmprootnode_accesspoints
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        With tmprootmonitor_cleanair

            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        With tmprootmonitor_stats

            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        With tmprootmonitor_cdp

            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        With tmprootmonitor_rogues

            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        '/ Tree view 802.11a/
        tmprootradio = tmprootnode_accesspoints.Nodes.Add("Radios")
        ' The two radio band nodes get no image index of their own, so they show the blank default
        ' image.
        Dim tmpimagerootradio As TreeNode = tmprootradio.Nodes.Add("802.11a/n")
        Dim tmpimagerootradiob As TreeNode = tmprootradio.Nodes.Add("802.11b/g/n")
        With tmprootradio
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        ' CleanAir is split by radio band, and each band gets the same two children, Interference
        ' Devices and Air Quality Report.
        Dim tmpcleanairradioa As TreeNode = tmprootmonitor_cleanair.Nodes.Add("802.11a/n")
        With tmpcleanairradioa
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        ' The returned child nodes are kept in locals but not used further; only the Add call,
        ' which inserts them, has an effect.
        Dim tmpradioa_1child As TreeNode = tmpcleanairradioa.Nodes.Add("Interference Devices")
        Dim tmpradioa_2child As TreeNode = tmpcleanairradioa.Nodes.Add("Air Quality Report")

        '/ Tree view 802.11b/
        Dim tmpcleanairradiob As TreeNode = tmprootmonitor_cleanair.Nodes.Add("802.11b/g/n")
        With tmpcleanairradiob
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        ' Mirrors the 802.11a/n branch above, so a new CleanAir report added to one band is
        ' normally added to both.
        Dim tmpradiob_1child As TreeNode = tmpcleanairradiob.Nodes.Add("Interference Devices")
        Dim tmpradiob_2child As TreeNode = tmpcleanairradiob.Nodes.Add("Air Quality Report")

        ' Within a With block on the Nodes collection, each .Add appends another child in turn,
        ' giving Controller, AP Join, Ports, Radius Servers, Mobility Statistics.
        With tmprootmonitor_stats.Nodes
            '/ Statistics child view
            Dim tmpstatschild1 As TreeNode = .Add("Controller")
            Dim tmpstatschild2 As TreeNode = .Add("AP Join")
            Dim tmpstatschild3 As TreeNode = .Add("Ports")
            Dim tmpstatschild4 As TreeNode = .Add("Radius Servers")
            Dim tmpstatschild5 As TreeNode = .Add("Mobility Statistics")

        End With

        '/ Tree view cdp child
        With tmprootmonitor_cdp.Nodes

            ' CDP has three leaf children, which take the blank default image.
            Dim tmpcdpchild1 As TreeNode = .Add("Interface Neighbors")
            Dim tmpcdpchild2 As TreeNode = .Add("AP Neighbors")
            Dim tmpcdpchild3 As TreeNode = .Add("Traffic Metrics")

        End With

        '/ Tree view rogues
        With tmprootmonitor_rogues.Nodes
            ' Six rogue categories are added as leaves, in display order.
            Dim tmproguechild1 As TreeNode = .Add("Friendly APs")
            Dim tmproguechild2 As TreeNode = .Add("Malicious APs")
            Dim tmproguechild3 As TreeNode = .Add("Unclassified APs")
            Dim tmproguechild4 As TreeNode = .Add("Rogue clients")
            Dim tmproguechild5 As TreeNode = .Add("Adhoc Rogues")
            Dim tmproguechild6 As TreeNode = .Add("Rogue AP ignore list")
        End With


    End Sub
    ''' <summary>
    ''' Index 0 is a blank 1x1 bitmap used as the tree-wide default, index 1 is the right arrow and
    ''' index 2 is the down arrow; tree builders refer to these by position, so inserting an image
    ''' earlier shifts every index.
    ''' </summary>
    Private Sub adding_imageto_treeview()
        ' Each call builds a fresh ImageList and replaces the tree's list, then releases the list
        ' it replaced. This runs on every menu switch.
        Dim ilist As New ImageList()

        '/ Add image to the image list
        ilist.Images.Add(New Bitmap(1, 1))
        ' Image.FromFile throws when the file is missing from the application folder, which would
        ' stop every menu's tree build, so both images must ship beside the executable.
        ilist.Images.Add(Image.FromFile(Path.Combine(My.Application.Info.DirectoryPath, "img_rightarrow.jpg")))
        ilist.Images.Add(Image.FromFile(Path.Combine(My.Application.Info.DirectoryPath, "img_downarrow.jpg")))
        ' The old list is captured before the swap so that the tree never points at a disposed
        ' list.
        Dim oldlist As ImageList = treDevices.ImageList
        treDevices.ImageList = ilist
        ' On the first call treDevices has no list yet, so there is nothing to release.
        If oldlist IsNot Nothing Then oldlist.Dispose()

        ' These tree-wide defaults apply to every node whose own index is not set, so leaf nodes
        ' show the blank image and do not repeat the arrow.
        treDevices.ImageIndex = 0
        treDevices.SelectedImageIndex = 0
    End Sub
    ''' <summary>
    ''' Shows a fixed eleven-line controller summary and then stacks Label4 and TextBox2 beneath it.
    ''' </summary>
    Private Sub addcontentsto_controller_summary()
        ' The summary is built from string literals joined with vbNewLine, so each value appears
        ' on its own line; nothing here is read from the database.
        lblcontrollersummary.Text = "Management IP Address 192.168.1.1" & vbNewLine &
                                     "Software Version 7.0" & vbNewLine &
                                     "Emergency Image version N/A" & vbNewLine &
                                     "System Name Cisco_37" & vbNewLine &
                                     "Up Time 0 days,0 hours,10minutes" & vbNewLine &
                                     "Internal Temperature +45c" & vbNewLine &
                                     "802.11a Network state Disabled" & vbNewLine &
                                      "802.11b/g Network state Disabled" & vbNewLine &
                                      "Local mobility group mygrp" & vbNewLine &
                                        "CPU usage 0%" & vbNewLine &
                                        "Memory usage 56%"
        ' Height is read after the text is set, so if the label sizes itself to its text the
        ' controls below follow it; for example, with the label at Top 20 and Height 180, Label4
        ' goes to Top 210.
        Label4.Left = lblcontrollersummary.Left
        Label4.Top = lblcontrollersummary.Top + lblcontrollersummary.Height + 10
        TextBox2.Left = Label4.Left
        ' TextBox2 sits 10 pixels below Label4, using the same gap as the one between Label4 and
        ' the summary.
        TextBox2.Top = Label4.Top + Label4.Height + 10


    End Sub

    ''' <summary>
    ''' Sets the bottom buttons from three globals: gblnuserres selects result mode, gstrflashcard
    ''' decides whether the flashcard button appears, and gblnusercorans decides whether the answer
    ''' button can be used.
    ''' </summary>
    Private Sub procto_endisbuttons()

        '=== Go & Verify Mode ===

        '/Enable/Disable buttons
        If gblnuserres = True Then
            ' In result mode saving and resetting are turned off and the cancel button becomes a
            ' plain Close.
            butsaveandexit.Enabled = False

            butcancelandexit.Text = "Close"
            butreset.Enabled = False
            '/ Disable the controller buttons in result mode
            procto_enabledisablecontrollerbuttonsinresmode()
        Else
            butsaveandexit.Enabled = True
            butreset.Enabled = True

            ' The doubled ampersand shows as a literal "&" on the button and does not create a
            ' keyboard mnemonic.
            butcancelandexit.Text = "Cancel && Exit"
        End If

        '/ Visible/Invisible Flashcards
        butflashcard.Visible = False
        ' The flashcard button is hidden first and shown only when there is flashcard text, so an
        ' empty string keeps it hidden.
        If gstrflashcard <> "" Then
            butflashcard.Visible = True
        End If

        '/ Enable the correct answer button
        If gblnusercorans = True And gblnuserres = False Then
            butshowans.Enabled = True
            butshowans.Text = "Show Answer"
        ElseIf gblnusercorans = True And gblnuserres = True Then
            butshowans.Enabled = True
            butshowans.Text = "View Correct Answer"
        ElseIf gblnusercorans = False And gblnuserres = False Then
            butshowans.Enabled = False
            butshowans.Text = "Show Answer"
        ElseIf gblnusercorans = False And gblnuserres = True Then
            butshowans.Enabled = False
            butshowans.Text = "View Correct Answer"
        End If

    End Sub

    ''' <summary>
    ''' Turns off the answer-editing buttons across the WLAN, controller and QoS screens while in
    ''' result mode; this file only ever disables them, so they stay off for the life of the form.
    ''' </summary>
    Private Sub procto_enabledisablecontrollerbuttonsinresmode()
        butgo.Enabled = False ' First Go button in wlans menu
        butwlansapply.Enabled = False ' Apply button in wlans menu
        butcontrollerapply.Enabled = False ' Apply button in the controller panel
        butradiusnew.Enabled = False 'Radius new
        butqosapply.Enabled = False 'Qos apply
        ButcontrollerBack.Enabled = False ' Back button in controller interface panel
        butqosreset.Enabled = False
    End Sub
    ''' <summary>
    ''' Hides every screen panel, and each menu handler calls this before showing its own panel; a
    ''' new panel must be added to this list or it stays visible under or over the next screen.
    ''' </summary>
    Private Sub procto_vis_inviscontrols()
        tblwlans.Visible = False
        panelcontroller.Visible = False
        panelsecurity.Visible = False
        panelqosprofiles.Visible = False
        panelwlannew.Visible = False
        panelinterfaceedit.Visible = False
        panelwireless.Visible = False
        panelcommands.Visible = False
        panelradius.Visible = False
        panellocaleap.Visible = False
        panellocalnetusers.Visible = False
        panelwebauth.Visible = False
        paneltacacs.Visible = False
        panelsecuritymacfilter.Visible = False
        paneleapgeneral.Visible = False
        panelmonitor.Visible = False
        panelmanagment.Visible = False
        panelcommsettime.Visible = False
        panelmgmtserialport.Visible = False
        panelsyslog.Visible = False
        panelsnmpsyssummary.Visible = False
        panelmediastream.Visible = False
        panelpriorityorder.Visible = False
        panelappolicies.Visible = False
        ' The monitor panel is included so that leaving the Monitor screen hides it too.
        panelmonitormain.Visible = False
    End Sub

    ''' <summary>
    ''' Switches to the Monitor screen by hiding all panels, showing the monitor panel and
    ''' rebuilding the Monitor tree.
    ''' </summary>
    Private Sub butmonitor_Click(sender As Object, e As EventArgs) Handles butmonitor.Click
        lbldisplay.Text = "Monitor"
        procto_vis_inviscontrols()

        '/ Display panel monitor summary
        With panelmonitormain
            .Visible = True
            .Dock = DockStyle.Fill
            .Location = New System.Drawing.Point(3, 3)
        End With
        ' Clearing first is required because add_listtomonitor_treeview only appends nodes.
        treDevices.Nodes.Clear()
        add_listtomonitor_treeview()
    End Sub
    ''' <summary>
    ''' Runs the same steps as proctodisplay_wlans, so a change to one belongs in the other.
    ''' </summary>
    Private Sub butwlans_Click(sender As Object, e As EventArgs) Handles butwlans.Click
        lbldisplay.Text = "WLANs"
        procto_vis_inviscontrols()

        '**** Disable the Preshared Pasword Format for WPA+WPA2 Group Box *****
        cbopskformat.Visible = False
        lblpskformat.Visible = False
        txtpskformat.Visible = False
        panelqosprofiles.Visible = False

        txtpskformat.Text = ""

        '***** Default Combo Selection ****/

        procto_sel_defcombotext()

        '**** Default Check Box ****/
        chkwpa2policy.Checked = True
        chkwpaaes.Checked = True


        '**** Display Main WLANs Panel
        With tblwlans
            .Visible = True
            .Dock = DockStyle.Fill
            .Location = New System.Drawing.Point(3, 3)
        End With

        '*** Refreshing listview
        display_wlan_details()
        treDevices.Nodes.Clear()
        add_listtowlans_treeview()
    End Sub

    ''' <summary>
    ''' Shows the WLANs screen without a click event, running the same steps as butwlans_Click.
    ''' </summary>
    Private Sub proctodisplay_wlans()
        lbldisplay.Text = "WLANs"
        procto_vis_inviscontrols()

        '**** Disable the Preshared Pasword Format for WPA+WPA2 Group Box *****
        cbopskformat.Visible = False
        lblpskformat.Visible = False
        txtpskformat.Visible = False
        panelqosprofiles.Visible = False
        txtpskformat.Text = ""

        '***** Default Combo Selection ****/

        procto_sel_defcombotext()
        '**** Default Check Box ****/
        chkwpa2policy.Checked = True
        chkwpaaes.Checked = True


        '**** Display Main WLANs Panel
        With tblwlans
            .Visible = True
            .Dock = DockStyle.Fill
            .Location = New System.Drawing.Point(3, 3)
        End With

        '*** Refreshing listview
        display_wlan_details()
        treDevices.Nodes.Clear()
        add_listtowlans_treeview()
    End Sub
    ''' <summary>
    ''' Builds the two-level WLANs tree: WLANs and Advanced at the top, each with one child.
    ''' </summary>
    Private Sub add_listtowlans_treeview()
        '/ Add image to treeview
        adding_imageto_treeview()

        Dim tmproot As TreeNode
        Dim tmprootadv As TreeNode
        ' The top-level node and its only child share the caption "WLANs", so code that finds
        ' nodes by text has to tell them apart by level.
        tmproot = treDevices.Nodes.Add("WLANs")
        tmprootadv = treDevices.Nodes.Add("Advanced")
        With tmprootadv
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        With tmproot
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        '/ Adding child to parent
        tmproot.Nodes.Add("WLANs")

        tmprootadv.Nodes.Add("AP Groups")

    End Sub
    ''' <summary>
    ''' Resets the WLAN and security combo boxes to their first entries, except layer 2 security,
    ''' which is set to its second entry.
    ''' </summary>
    Private Sub procto_sel_defcombotext()
        '***** Default Combo Selection ****/
        If cboauthkeymgmt.Items.Count > 0 Then
            cboauthkeymgmt.SelectedIndex = 0
        End If
        If cbopskformat.Items.Count > 0 Then
            cbopskformat.SelectedIndex = 0
        End If
        If cboradiopolicy.Items.Count > 0 Then
            cboradiopolicy.SelectedIndex = 0
        End If
        If cboradiopolicy.Items.Count > 0 Then
            cboradiopolicy.SelectedIndex = 0
        End If
        If cbointerfacegroup.Items.Count > 0 Then
            cboradiopolicy.SelectedIndex = 0
        End If
        If cbolayer2security.Items.Count > 0 Then
            ' Index 1 needs at least two items; with exactly one item the Count check passes but
            ' the assignment throws.
            cbolayer2security.SelectedIndex = 1
        End If
        If cboqos.Items.Count > 0 Then
            cboqos.SelectedIndex = 0
        End If
        If cbowmmpolicy.Items.Count > 0 Then
            cbowmmpolicy.SelectedIndex = 0
        End If
        ' The selections from here down have no Count check, so each of these combos must already
        ' hold items when this runs, or the method throws part way through and the later defaults
        ' are not applied.
        cbointerfacegroup.SelectedIndex = 0
        If cbolayer2security.Items.Count > 0 Then
            cbolayer2security.SelectedIndex = 1
        End If
        If cboqos.Items.Count > 0 Then
            cboqos.SelectedIndex = 0
        End If
        If cbowmmpolicy.Items.Count > 0 Then
            cbowmmpolicy.SelectedIndex = 0
        End If
        If cbolayer3sec.Items.Count > 0 Then
            cbolayer3sec.SelectedIndex = 0
        End If
        If cbopreauthacl.Items.Count > 0 Then
            cbopreauthacl.SelectedIndex = 0
        End If

        '/ Def combo for ldap tab in security
        cboldapserv1.SelectedIndex = 0
        cboldapserv2.SelectedIndex = 0
        cboldapserv3.SelectedIndex = 0

        '/ Radius authentication gp
        cboradiusauthserv1.SelectedIndex = 0
        cboradiusauthserv2.SelectedIndex = 0
        cboradiusauthserv3.SelectedIndex = 0

        '/ Radius accounting gp
        cboradiusaccserv1.SelectedIndex = 0
        cboradiusaccserv2.SelectedIndex = 0
        cboradiusaccserv3.SelectedIndex = 0

        '/ Interface Combo
        cbointerfacegroup.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Fills the WLAN grid from tbl_wlans for the current question. Rows with AnsCor = No are shown
    ''' when any exist. Only when none do does display_wlan_details_anscor show the AnsCor = yes rows
    ''' instead.
    ''' </summary>
    Private Sub display_wlan_details()
        ' The locals are reused for every row; inttmpcount starts at 0 and tracks the index of the
        ' row just added, which matches only because the grid is cleared first.
        Dim cmdwlanget As OleDbCommand
        Dim rdwlandet As OleDbDataReader
        Dim inttmpcount As Integer
        Dim strtmpprofname As String = ""
        Dim inttmpwlanid As Integer
        Dim strtmpssid As String
        Dim blntmpwlanstatus As Boolean
        Dim strtmpwlanstatus As String
        Dim blwpapolicy As Boolean
        Dim blnwpa2policy As Boolean
        Dim strauthkeymgmt As String
        Dim strtmpfinalis As String = ""
        Dim stlayer2sec As String = ""

        '/ Clear before adding datas
        dgwlans.Rows.Clear()

        ' In Access SQL, yes and No are Boolean literals, so this picks the rows the user entered
        ' that are not flagged AnsCor, limited to the question in gcurqid.
        cmdwlanget = New OleDbCommand("select * from tbl_wlans where qid=" & gcurqid & " and userstatus=yes and AnsCor=No", con)
        rdwlandet = cmdwlanget.ExecuteReader
        ' HasRows is checked before reading so that the empty case can close this reader and hand
        ' over to the AnsCor = yes query.
        If rdwlandet.HasRows = True Then
            While rdwlandet.Read


                '/ Empty up the string' before starting the each row from table
                strtmpfinalis = ""

                ' Item returns an Object that is converted implicitly to the local's type, so a
                ' Null in any of these columns fails the conversion and stops the whole grid fill.
                strtmpprofname = rdwlandet.Item("wlanprofname")
                inttmpwlanid = rdwlandet.Item("wlanid")
                strtmpssid = rdwlandet.Item("wlanSSID")
                blntmpwlanstatus = rdwlandet.Item("wlanstatus")
                blwpapolicy = rdwlandet.Item("wpapolicy")
                blnwpa2policy = rdwlandet.Item("wpa2policy")
                strauthkeymgmt = rdwlandet.Item("authkeymgmt")
                stlayer2sec = rdwlandet.Item("layer2security")

                If blntmpwlanstatus = True Then
                    strtmpwlanstatus = "Enabled"
                Else
                    strtmpwlanstatus = "Disabled"
                End If

                ' The security column combines layer2security with the two policy flags; for
                ' example, WPA+WPA2 with only wpapolicy True and authkeymgmt "PSK" gives "[WPA] [
                ' Auth (PSK)]".
                If stlayer2sec = "WPA+WPA2" And blwpapolicy = True And blnwpa2policy = True Then
                    strtmpfinalis = "[WPA+WPA2]"
                    strtmpfinalis = strtmpfinalis & " [ Auth " & "(" & strauthkeymgmt & ")]"
                ElseIf stlayer2sec = "WPA+WPA2" And blwpapolicy = True And blnwpa2policy = False Then
                    strtmpfinalis = "[WPA]"
                    strtmpfinalis = strtmpfinalis & " [ Auth " & "(" & strauthkeymgmt & ")]"
                ElseIf stlayer2sec = "WPA+WPA2" And blwpapolicy = False And blnwpa2policy = True Then
                    strtmpfinalis = "[WPA2]"
                    strtmpfinalis = strtmpfinalis & " [ Auth " & "(" & strauthkeymgmt & ")]"
                ElseIf stlayer2sec = "None" Then
                    strtmpfinalis = "None"
                End If

                ' Rows.Add appends one empty row, and the six cells are then filled by column
                ' position: id, type, profile name, SSID, status and security.
                dgwlans.Rows.Add()
                dgwlans.Rows(inttmpcount).Cells(0).Value = inttmpwlanid
                dgwlans.Rows(inttmpcount).Cells(1).Value = "WLAN"
                dgwlans.Rows(inttmpcount).Cells(2).Value = strtmpprofname
                dgwlans.Rows(inttmpcount).Cells(3).Value = strtmpssid
                dgwlans.Rows(inttmpcount).Cells(4).Value = strtmpwlanstatus
                dgwlans.Rows(inttmpcount).Cells(5).Value = strtmpfinalis
                inttmpcount = inttmpcount + 1

            End While
            ' The reader is closed before the layer-3 query runs, because the shared connection
            ' cannot run a second command while this reader is still open.
            rdwlandet.Close()

            '**** Display last modified profiles layer3 details
            display_layer3secdetails(strtmpprofname)

        ElseIf rdwlandet.HasRows = False Then
            ' The reader is closed before the fallback runs its own query on the same connection.
            rdwlandet.Close()
            display_wlan_details_anscor()
        End If


    End Sub

    ''' <summary>
    ''' Copies the first matching tbl_layer3sec row for the profile and current question into the
    ''' layer-3 controls; if there is no match, the controls keep whatever values they already had.
    ''' </summary>
    Private Sub display_layer3secdetails(ByVal strtmpprofname As String)
        Dim cmdlayer3sec1 As OleDbCommand
        Dim rdlayer3sec1 As OleDbDataReader
        ' The profile name is bound as the positional ? parameter, and the question id is appended
        ' to the text, in the same way as the WLAN queries.
        cmdlayer3sec1 = New OleDbCommand("select * from tbl_layer3sec where wlanprofname=? " & "and Qid=" & gcurqid, con)
        cmdlayer3sec1.Parameters.AddWithValue("@wlanprofname", If(strtmpprofname, ""))
        rdlayer3sec1 = cmdlayer3sec1.ExecuteReader
        Dim strtmplayer3sec As String
        Dim blnwebpolicy As Boolean
        Dim blnlayer3authentication As Boolean
        Dim blnlayer3passthrough As Boolean
        Dim blnlayer3condwebrequest As Boolean
        Dim blnlayer3splashwebrequest As Boolean
        Dim strtmppreauthacl As String
        Dim blnoverrideglobalconfig As Boolean


        If rdlayer3sec1.HasRows = True Then
            ' Only the first row is read; any further rows for the same profile and question are
            ' ignored.
            rdlayer3sec1.Read()


            strtmplayer3sec = rdlayer3sec1.Item("layer3sec")
            ' Setting Text on the combo shows the stored value even when it does not match one of
            ' the list's items.
            cbolayer3sec.Text = strtmplayer3sec
            blnwebpolicy = rdlayer3sec1.Item("webpolicy")
            ' Each Boolean column is copied straight onto its matching check box or radio button,
            ' True giving checked and False giving unchecked.
            If blnwebpolicy = True Then
                chkwebpolicy.Checked = True
            Else
                chkwebpolicy.Checked = False
            End If
            blnlayer3authentication = rdlayer3sec1.Item("layer3authentication")
            If blnlayer3authentication = True Then
                ' The radio buttons are set one after another, and if they share a container,
                ' checking one clears the others, so the last True value in this order wins.
                rdolayer3authentication.Checked = True
            Else
                rdolayer3authentication.Checked = False
            End If
            blnlayer3passthrough = rdlayer3sec1.Item("layer3passthrough")
            If blnlayer3passthrough = True Then
                rdolayer3passthrough.Checked = True
            Else
                rdolayer3passthrough.Checked = False
            End If
            blnlayer3condwebrequest = rdlayer3sec1.Item("layer3condwebrequest")
            If blnlayer3condwebrequest = True Then
                rdoconditionalwebreq.Checked = True
            Else
                rdoconditionalwebreq.Checked = False
            End If
            blnlayer3splashwebrequest = rdlayer3sec1.Item("layer3splashwebrequest")
            If blnlayer3splashwebrequest = True Then
                rdosplashwebreq.Checked = True
            Else
                rdosplashwebreq.Checked = False
            End If
            strtmppreauthacl = rdlayer3sec1.Item("preauthacl")
            cbopreauthacl.Text = strtmppreauthacl


            ' The override flag is read last, and like the other columns a Null here fails the
            ' conversion.
            blnoverrideglobalconfig = rdlayer3sec1.Item("overrideglobalconfig")
            If blnoverrideglobalconfig = True Then
                chkoverrideglobalconfig.Checked = True
            Else
                chkoverrideglobalconfig.Checked = False
            End If

        End If
        ' The reader is closed whether or not a row was found, which frees the connection for the
        ' next query.
        rdlayer3sec1.Close()


    End Sub


    ''' <summary>
    ''' Fills the grid with the AnsCor = yes rows for the current question, using the same mapping
    ''' as display_wlan_details.
    ''' </summary>
    Private Sub display_wlan_details_anscor()
        Dim cmdwlanget As OleDbCommand
        Dim rdwlandet As OleDbDataReader
        Dim inttmpcount As Integer
        Dim strtmpprofname As String = ""
        Dim inttmpwlanid As Integer
        Dim strtmpssid As String
        Dim blntmpwlanstatus As Boolean
        Dim strtmpwlanstatus As String
        Dim blwpapolicy As Boolean
        Dim blnwpa2policy As Boolean
        Dim strauthkeymgmt As String
        Dim strtmpfinalis As String = ""
        Dim stlayer2sec As String = ""

        '/ Clear before adding datas
        dgwlans.Rows.Clear()

        cmdwlanget = New OleDbCommand("select * from tbl_wlans where qid=" & gcurqid & " and userstatus=yes and AnsCor=yes", con)
        rdwlandet = cmdwlanget.ExecuteReader
        ' With no matching rows the loop never runs: the grid stays empty and strtmpprofname stays
        ' "", so the layer-3 lookup below searches for an empty profile name.
        While rdwlandet.Read

            '/ Empty up the string' before starting the each row from table
            strtmpfinalis = ""
            strtmpprofname = rdwlandet.Item("wlanprofname")
            inttmpwlanid = rdwlandet.Item("wlanid")
            strtmpssid = rdwlandet.Item("wlanSSID")
            blntmpwlanstatus = rdwlandet.Item("wlanstatus")
            blwpapolicy = rdwlandet.Item("wpapolicy")
            blnwpa2policy = rdwlandet.Item("wpa2policy")
            strauthkeymgmt = rdwlandet.Item("authkeymgmt")
            stlayer2sec = rdwlandet.Item("layer2security")

            If blntmpwlanstatus = True Then
                strtmpwlanstatus = "Enabled"
            Else
                strtmpwlanstatus = "Disabled"
            End If

            ' The WPA/WPA2 label rules match display_wlan_details exactly, so a change to one
            ' mapping belongs in both.
            If stlayer2sec = "WPA+WPA2" And blwpapolicy = True And blnwpa2policy = True Then
                strtmpfinalis = "[WPA+WPA2]"
                strtmpfinalis = strtmpfinalis & " [ Auth " & "(" & strauthkeymgmt & ")]"
            ElseIf stlayer2sec = "WPA+WPA2" And blwpapolicy = True And blnwpa2policy = False Then
                strtmpfinalis = "[WPA]"
                strtmpfinalis = strtmpfinalis & " [ Auth " & "(" & strauthkeymgmt & ")]"
            ElseIf stlayer2sec = "WPA+WPA2" And blwpapolicy = False And blnwpa2policy = True Then
                strtmpfinalis = "[WPA2]"
                strtmpfinalis = strtmpfinalis & " [ Auth " & "(" & strauthkeymgmt & ")]"
            ElseIf stlayer2sec = "None" Then
                strtmpfinalis = "None"
            End If

            dgwlans.Rows.Add()
            dgwlans.Rows(inttmpcount).Cells(0).Value = inttmpwlanid
            dgwlans.Rows(inttmpcount).Cells(1).Value = "WLAN"
            dgwlans.Rows(inttmpcount).Cells(2).Value = strtmpprofname
            dgwlans.Rows(inttmpcount).Cells(3).Value = strtmpssid
            dgwlans.Rows(inttmpcount).Cells(4).Value = strtmpwlanstatus
            dgwlans.Rows(inttmpcount).Cells(5).Value = strtmpfinalis
            inttmpcount = inttmpcount + 1

        End While
        ' This reader is closed before the layer-3 query reuses the connection.
        rdwlandet.Close()

        '**** Display last modified profiles layer3 details
        display_layer3secdetails(strtmpprofname)
    End Sub

    ''' <summary>
    ''' Opens the Controller screen on its General view, hiding the interface grid and its Back and
    ''' Apply buttons, which belong to another controller view.
    ''' </summary>
    Private Sub butcontroller_Click(sender As Object, e As EventArgs) Handles butcontroller.Click
        lbldisplay.Text = "Controller"
        procto_vis_inviscontrols()

        '*** Display main controller panel ***//
        With panelcontroller
            .Visible = True
            .Location = New System.Drawing.Point(3, 3)
            .Dock = DockStyle.Fill
            ' AutoScroll lets the General controls be scrolled to when they extend beyond the
            ' docked panel.
            .AutoScroll = True
        End With

        lblcontrollergeneral.Text = "General"

        '/ Visible the general controller controls
        procto_visible_controllercontrols()
        dgcontrollerinterface.Visible = False
        ButcontrollerBack.Visible = False
        butcontrollerapply.Visible = False

        ' The defaults are reset on every visit, so unsaved edits on the General view are lost
        ' when the user leaves the screen and comes back.
        procto_sel_defcombotext_forcontroller()
        '/ Refreshing listview
        treDevices.Nodes.Clear()
        add_controllerlistto_treeview()
    End Sub
    ''' <summary>
    ''' Resets the controller General fields: each combo goes to its first item and the text boxes
    ''' get fixed defaults, for example 300 for the user idle and ARP timeouts.
    ''' </summary>
    Private Sub procto_sel_defcombotext_forcontroller()
        ' None of these selections is guarded, so each combo must hold at least one item or the
        ' assignment throws ArgumentOutOfRangeException.
        cboflowcontrolmode.SelectedIndex = 0
        cbobroadcastforwarding.SelectedIndex = 0
        cboapmulticastmode.SelectedIndex = 0
        cboapfallback.SelectedIndex = 0
        cbofastssidchange.SelectedIndex = 0
        cbointeditaclname.SelectedIndex = 0
        cbowebauthproxyredmode.SelectedIndex = 0
        cbowebradiusauth.SelectedIndex = 0


        txtwebauthproxyredport.Text = "0"
        txtapmulticastmode.Text = "0.0.0.0"
        txtuseridletimeout.Text = "300"
        txtarptimeout.Text = "300"

    End Sub
    ''' <summary>
    ''' Makes every General-view control visible again, since other controller views may hide them;
    ''' a control added to the General view must also be listed here.
    ''' </summary>
    Private Sub procto_visible_controllercontrols()
        lblcontrollername.Visible = True
        txtcontrollernmae.Visible = True
        lblflowcontrolmode.Visible = True
        cboflowcontrolmode.Visible = True
        lblcontrollerbroadcast.Visible = True
        cbobroadcastforwarding.Visible = True
        lblmulticastmode.Visible = True
        cboapmulticastmode.Visible = True
        txtapmulticastmode.Visible = True
        lblapmulticastgroupadd.Visible = True
        lblapfallback.Visible = True
        cboapfallback.Visible = True
        lblfastssidchange.Visible = True
        cbofastssidchange.Visible = True
        lbldefmobilitydomname.Visible = True
        txtdefmobdomname.Visible = True
        lblrfgroupname.Visible = True
        txtrfgroupname.Visible = True
        lbluserideltimeout.Visible = True
        txtuseridletimeout.Visible = True
        lblarptimeout.Visible = True
        txtarptimeout.Visible = True
        lblwebradiusauthentication.Visible = True
        cbowebradiusauth.Visible = True
        lblopenv.Visible = True
        lblcommercial.Visible = True
        lblinttempalarm.Visible = True
        lblinttempalarm1.Visible = True
        lblwebauthproxyredmode.Visible = True
        cbowebauthproxyredmode.Visible = True
        lblwebauthproxyredport.Visible = True
        txtwebauthproxyredport.Visible = True

    End Sub

    ''' <summary>
    ''' Builds the Controller tree; roots that have children get the arrow image (index 1), while
    ''' leaf roots such as General, Inventory and Ports keep the blank default.
    ''' </summary>
    Private Sub add_controllerlistto_treeview()
        '/ Add image to treeview
        adding_imageto_treeview()

        Dim tmproot As TreeNode
        Dim tmprootinventory As TreeNode
        Dim tmprootinterface As TreeNode
        Dim tmproot_ig As TreeNode
        Dim tmprootmulticast As TreeNode
        Dim tmprootintdhcp As TreeNode
        Dim tmproot_mm As TreeNode
        Dim tmproot_ports As TreeNode
        Dim tmprootntp As TreeNode
        Dim tmprootcdp As TreeNode
        Dim tmprootadvance As TreeNode

        tmproot = treDevices.Nodes.Add("General")

        tmprootinventory = treDevices.Nodes.Add("Inventory")
        tmprootinterface = treDevices.Nodes.Add("Interfaces")
        tmproot_ig = treDevices.Nodes.Add("Interface Groups")
        tmprootmulticast = treDevices.Nodes.Add("Multicast")
        tmprootintdhcp = treDevices.Nodes.Add("Internal DHCP server")
        ' The DHCP children are added before the parent's image is set; the order makes no
        ' difference, because the parent node already exists.
        Dim tmprootintdhcp1 As TreeNode = tmprootintdhcp.Nodes.Add("DHCP Scope")
        Dim tmprootintdhcp2 As TreeNode = tmprootintdhcp.Nodes.Add("DHCP Allocated leases")
        With tmprootintdhcp
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        '/ Mobility Management Child
        tmproot_mm = treDevices.Nodes.Add("Mobility Management")
        With tmproot_mm
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        ' Mobility Management gets three leaf children.
        Dim tmproot_mgchildgroups As TreeNode = tmproot_mm.Nodes.Add("Mobility Groups")
        Dim tmproot_mgancfg As TreeNode = tmproot_mm.Nodes.Add("Mobility Anchor config")
        Dim tmproot_mgmultmsg As TreeNode = tmproot_mm.Nodes.Add("Multicast Messaging")


        '/ Ports Child
        tmproot_ports = treDevices.Nodes.Add("Ports")

        '/ NTP Child
        tmprootntp = treDevices.Nodes.Add("NTP")
        With tmprootntp
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        Dim tmprootntp_server As TreeNode = tmprootntp.Nodes.Add("Server")
        Dim tmprootntp_keys As TreeNode = tmprootntp.Nodes.Add("Keys")

        tmprootcdp = treDevices.Nodes.Add("CDP")
        With tmprootcdp
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        Dim tmprootcdp_ccg As TreeNode = tmprootcdp.Nodes.Add("Controller Configuration")

        '/ Advanced Child
        tmprootadvance = treDevices.Nodes.Add("Advanced")
        With tmprootadvance
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        ' Advanced here holds DHCP and Master Controller Mode, which is separate from the Advanced
        ' nodes on the other screens' trees.
        Dim tmprootadvance_dhcp As TreeNode = tmprootadvance.Nodes.Add("DHCP")
        Dim tmprootadvance_mmc As TreeNode = tmprootadvance.Nodes.Add("Master Controller Mode")


    End Sub

    ''' <summary>
    ''' Opens the Wireless screen on its All APs view, showing the AP list controls and hiding the
    ''' controls that belong to other wireless views.
    ''' </summary>
    Private Sub butwireless_Click(sender As Object, e As EventArgs) Handles butwireless.Click
        lbldisplay.Text = "Wireless"
        procto_vis_inviscontrols()

        '*** Display main wireless panel ***//
        With panelwireless
            .Visible = True
            .Location = New System.Drawing.Point(3, 3)
            .Dock = DockStyle.Fill
            .AutoScroll = True
        End With

        lblwirelessallaps.Text = "All APs"

        '/ Visible the all APs controls
        lblwirelesscurfilter.Visible = True
        lblwirelessnumofaps.Visible = True
        dgwirelssallaps.Visible = True
        lblwirelesschangefilter.Visible = True
        lblwirelessclearfilter.Visible = True
        lblwirelessentries.Visible = True
        txtwirelesstimers.Visible = False

        '/ Invisible the others
        lblwirelesscurfilter.Text = "Current Filter              None"
        lblwirelessglobalassignment.Visible = False
        lblwirelessgn.Visible = False
        lblwirelessan.Visible = False

        '/ Refreshing listview
        treDevices.Nodes.Clear()
        add_wirelesslistto_treeview()

    End Sub

    ''' <summary>
    ''' Builds the Wireless tree with eight roots; Access Points, Advanced, Media Stream and QoS get
    ''' the arrow image, and Radios nests under Access Points.
    ''' </summary>
    Private Sub add_wirelesslistto_treeview()
        '/ Add image to treeview
        adding_imageto_treeview()

        Dim tmprootap As TreeNode
        Dim tmprootadvance As TreeNode
        Dim tmpimagerootap As TreeNode
        Dim tmprootmesh As TreeNode
        Dim tmproothreapgroups As TreeNode
        Dim tmprootmstream As TreeNode
        Dim tmprootmcountry As TreeNode
        Dim tmprootmtimers As TreeNode
        Dim tmprootqos As TreeNode

        tmprootap = treDevices.Nodes.Add("Access Points")
        tmprootadvance = treDevices.Nodes.Add("Advanced")
        tmprootmesh = treDevices.Nodes.Add("Mesh")
        tmproothreapgroups = treDevices.Nodes.Add("HREAP Groups")
        tmprootmstream = treDevices.Nodes.Add("Media Stream")
        tmprootmcountry = treDevices.Nodes.Add("Country")
        tmprootmtimers = treDevices.Nodes.Add("Timers")
        tmprootqos = treDevices.Nodes.Add("QoS")


        '/ AP tree view
        With tmprootap

            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        '/ Creating a child
        tmpimagerootap = tmprootap.Nodes.Add("All APs")

        '/ Radio childs
        Dim tmprootapradios As TreeNode = tmprootap.Nodes.Add("Radios")
        With tmprootapradios

            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        tmprootapradios.Nodes.Add("802.11a/n")
        tmprootapradios.Nodes.Add("802.11b/g/n")


        ' Global Configuration is added as a third child of Radios, after the two band nodes.
        Dim tmprootglobalconfig_ra As TreeNode = tmprootapradios.Nodes.Add("Global Configuration")
        '/ Advance treeview
        With tmprootadvance

            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        tmprootadvance.Nodes.Add("Load Balancing")
        tmprootadvance.Nodes.Add("Band Select")
        tmprootadvance.Nodes.Add("Preferred calls")

        '/ creating child to Media Stream
        With tmprootmstream
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With

        tmprootmstream.Nodes.Add("General")
        tmprootmstream.Nodes.Add("Streams")

        '/ Creating a child to Qos
        With tmprootqos
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        tmprootqos.Nodes.Add("Profiles")


        '/ Mesh Disable
        tmprootmesh.Tag = "Disablenode"
        tmprootmesh.ForeColor = Color.DarkGray


        '/ Global Configuration
        tmprootglobalconfig_ra.Tag = "Disablenode"
        tmprootglobalconfig_ra.ForeColor = Color.DarkGray

    End Sub

    ''' <summary>
    ''' Opens the Security screen on its General view, showing the local database entry controls,
    ''' and then rebuilds the Security tree.
    ''' </summary>
    Private Sub butsecurity_Click(sender As Object, e As EventArgs) Handles butsecurity.Click
        lbldisplay.Text = "Security"

        procto_vis_inviscontrols()

        '*** Display main security panel ***//
        With panelsecurity
            .Visible = True
            .Location = New System.Drawing.Point(3, 3)
            .Dock = DockStyle.Fill


        End With
        lblsecgeneral.Text = "General"
        lblsecmax.Text = ""
        lblsecmax.Text = "Maximum Local Database entries (on next reboot)"
        txtsecmaxdatabaseentries.Visible = True
        lblsecmax.Visible = True
        lblnumofentries.Visible = True
        lblseccurmax.Visible = True
        lblnoofentries.Visible = True

        '/ Refreshing listview
        treDevices.Nodes.Clear()
        addsecuritylistto_treeview()
    End Sub
    ''' <summary>
    ''' Builds the deepest of the trees: AAA holds RADIUS and TACACS+ branches, and Advanced holds
    ''' CIDs and Vendor Certs, each with its own children.
    ''' </summary>
    Private Sub addsecuritylistto_treeview()
        '/ Add image to treeview
        adding_imageto_treeview()

        Dim tmprootaaa As TreeNode
        Dim tmprootaaa_gen As TreeNode
        Dim tmprootradius As TreeNode
        Dim tmproottacacs As TreeNode
        Dim tmprootldap As TreeNode
        Dim tmprootlocalnetuser As TreeNode
        Dim tmprootmacfilter As TreeNode
        Dim tmprootdisclients As TreeNode
        Dim tmprootuserlogin As TreeNode
        Dim tmprootappolicies As TreeNode
        Dim tmprootpasspolicies As TreeNode
        Dim tmprootleap As TreeNode
        Dim tmprootpriorityorder As TreeNode
        Dim tmproot_accesslist As TreeNode
        Dim tmproot_webauth As TreeNode
        Dim tmproot_adv As TreeNode


        '********************** Security - AAA Parent
        tmprootaaa = treDevices.Nodes.Add("AAA")

        '/ Tree view image for aaa
        With tmprootaaa
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        '/ Child for AAA
        tmprootaaa_gen = tmprootaaa.Nodes.Add("General")

        ' Each node that gets children also gets image index 1, and its children are added
        ' straight after it, so the tree order follows the code order.
        tmprootradius = tmprootaaa.Nodes.Add("RADIUS")
        '/ Tree 1 img for radius parent
        With tmprootradius
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        '/ Child of Radius
        Dim tmprootradius_auth As TreeNode = tmprootradius.Nodes.Add("Authentication")
        Dim tmprootradius_acc As TreeNode = tmprootradius.Nodes.Add("Accounting")
        Dim tmprootradius_fb As TreeNode = tmprootradius.Nodes.Add("Fallback")

        tmproottacacs = tmprootaaa.Nodes.Add("TACACS+")
        '/ Tree 1 img for TACACS+ parent
        With tmproottacacs
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        '/ Child for TACACS+ 
        Dim tmproottacacs_au As TreeNode = tmproottacacs.Nodes.Add("Authentication")
        Dim tmproottacacs_ac As TreeNode = tmproottacacs.Nodes.Add("Accounting")
        Dim tmproottacacs_az As TreeNode = tmproottacacs.Nodes.Add("Authorization")


        ' These AAA children are leaves, and they sit below the RADIUS and TACACS+ branches in
        ' this order.
        tmprootldap = tmprootaaa.Nodes.Add("LDAP")
        tmprootlocalnetuser = tmprootaaa.Nodes.Add("Local Net Users")
        tmprootmacfilter = tmprootaaa.Nodes.Add("MAC Filtering")
        tmprootdisclients = tmprootaaa.Nodes.Add("Disabled Clients")
        tmprootuserlogin = tmprootaaa.Nodes.Add("User Login Policies")
        tmprootappolicies = tmprootaaa.Nodes.Add("AP Policies")
        tmprootpasspolicies = tmprootaaa.Nodes.Add("Password Policies")

        tmprootleap = treDevices.Nodes.Add("Local EAP")
        '/ Tree 1 img for local leap parent
        With tmprootleap
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        Dim tmprootleap_gen As TreeNode = tmprootleap.Nodes.Add("General")
        Dim tmprootleap_prof As TreeNode = tmprootleap.Nodes.Add("Profiles")
        Dim tmprootleap_fast As TreeNode = tmprootleap.Nodes.Add("EAP-Fast Parameters")
        Dim tmprootleap_auth As TreeNode = tmprootleap.Nodes.Add("Authentication Priority")

        tmprootpriorityorder = treDevices.Nodes.Add("Priority Order")
        '/ Tree 1 img for Priority order parent
        With tmprootpriorityorder
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        Dim tmprootpriorityorder_mu As TreeNode = tmprootpriorityorder.Nodes.Add("Management User")

        '/ Access Control List - Parent
        tmproot_accesslist = treDevices.Nodes.Add("Access Control Lists")
        '/ Tree 1 img for Access control list parent
        With tmproot_accesslist
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        ' The child node has the same caption as its parent, "Access Control Lists", so nodes
        ' found by text have to be told apart by level.
        Dim tmprootpmacl As TreeNode = tmproot_accesslist.Nodes.Add("Access Control Lists")
        Dim tmprootpcpuacl As TreeNode = tmproot_accesslist.Nodes.Add("CPU Access Control Lists")

        tmproot_webauth = treDevices.Nodes.Add("Web Auth")
        '/ Tree 1 img for Web auth parent
        With tmproot_webauth
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        Dim tmprootwebauth_lp As TreeNode = tmproot_webauth.Nodes.Add("Web Login Page")
        Dim tmprootwebauth_cer As TreeNode = tmproot_webauth.Nodes.Add("Certificate")


        tmproot_adv = treDevices.Nodes.Add("Advanced")
        '/ Tree 1 img for advanced action parent
        With tmproot_adv
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        ' CIDs is a third-level node with its own two children, and it is given the arrow image
        ' like the top-level parents.
        Dim tmprootadv_cids As TreeNode = tmproot_adv.Nodes.Add("CIDs")
        '/ Tree 1 img for advanced action cids parent
        With tmprootadv_cids
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        Dim tmproots_sensor As TreeNode = tmprootadv_cids.Nodes.Add("Sensors")
        Dim tmproots_clients As TreeNode = tmprootadv_cids.Nodes.Add("Shunned Clients")
        ' Vendor Certs follows CIDs under Advanced and holds the CA and ID certificate leaves.
        Dim tmprootadv_v As TreeNode = tmproot_adv.Nodes.Add("Vendor Certs")
        '/ Tree 1 img for advanced action vendor cert parent
        With tmprootadv_v
            .ImageIndex = 1
            .SelectedImageIndex = 1
        End With
        Dim tmprootvendor_ca As TreeNode = tmprootadv_v.Nodes.Add("CA Certificate")
        Dim tmprootvendor_id As TreeNode = tmprootadv_v.Nodes.Add("ID Certificate")


    End Sub



End Class
