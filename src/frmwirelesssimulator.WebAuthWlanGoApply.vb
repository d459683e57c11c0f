' Switches the simulator form between its wireless-radio, RADIUS, web-authentication,
' controller-interface, QoS-profile and WLAN screens, and handles the WLAN Go and Apply buttons.
' Most screen methods first call procto_vis_inviscontrols and then show one panel at (3,3) docked
' to fill the form. Grids and combo boxes are filled from the shared OleDb connection con, mostly
' filtered by the current gcurqid. WLAN changes reach tbl_wlans only while gblnuserres is False.
' The form-level strwlanmode ties the buttons together: butgo_Click sets it to "n" on Create New,
' and butwlansapply_Click saves a new WLAN in "n", then switches to "e" so later Apply clicks
' update it.
Imports System.Data.OleDb

Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form


#Region "WIRELESS"

    ''' <summary>
    ''' Builds the radio list for "an" (802.11a/n) or "gn" (802.11b/g/n). Any other value leaves the
    ''' heading and header labels unchanged but still shows the panel. The header is a fixed-width
    ''' text table, so the Courier New monospace font keeps its columns lined up.
    ''' </summary>
    Private Sub procto_fetch_accesspoints_radios(ByVal stracctext As String)

        ' The a/n header has two columns the b/g/n one lacks, Sub Band and Radio Role, so its
        ' dashed rule is longer.
        If stracctext = "an" Then
            lblwirelessallaps.Text = "802.11a/n Radios"
            lblwirelessgn.Visible = False
            lblwirelessan.Visible = True
            ' Both header labels use the same spot (11,116), and each branch hides the other one,
            ' so only one header is ever seen there.
            lblwirelessan.Location = New Point(11, 116)
            lblwirelessan.Font = New Font("Courier New", 10, FontStyle.Regular)

            lblwirelessan.Text = "AP      Radio   Base Radio  Sub  Operational  Load    Radio   Noise   Interference  Coverage  Clean Air Admin  Clean Air Oper  " & vbCrLf & _
            "Name    Slot#   MAC         Band Status       Profile Role    Profile Profile       Profile   Status           Status          " & vbCrLf & _
            "-------------------------------------------------------------------------------------------------------------------------------"

            lblwirelessglobalassignment.Visible = True
            ' The global assignment label is placed from the header's current Top and Height, 10
            ' px below it. It must come after the header text and font are set.
            lblwirelessglobalassignment.Top = lblwirelessan.Top + lblwirelessan.Height + 10
            lblwirelessglobalassignment.Left = lblwirelessan.Left

        ElseIf stracctext = "gn" Then
            lblwirelessallaps.Text = "802.11b/g/n Radios"
            lblwirelessgn.Visible = True
            lblwirelessgn.Location = New Point(11, 116)
            lblwirelessgn.Font = New Font("Courier New", 10, FontStyle.Regular)
            lblwirelessgn.Text = "AP      Radio   Base Radio  Operational  Load    Noise   Interference  Coverage  Clean Air Admin  Clean Air Oper  " & vbCrLf & _
            "Name    Slot#   MAC         Status       Profile Profile Profile       Profile   Status           Status          " & vbCrLf & _
            "---------------------------------------------------------------------------------------------------------------------"
            lblwirelessan.Visible = False
            lblwirelessglobalassignment.Visible = True
            lblwirelessglobalassignment.Top = lblwirelessgn.Top + lblwirelessgn.Height + 10
            lblwirelessglobalassignment.Left = lblwirelessgn.Left
        End If

        ' This shared call runs before panelwireless is made visible, so the panel ends up shown
        ' whatever the call hides.
        procto_vis_inviscontrols()

        panelwireless.Visible = True
        panelwireless.Location = New Point(3, 3)
        panelwireless.Dock = DockStyle.Fill
        panelwireless.AutoScroll = True

        lblwirelesscurfilter.Visible = True
        lblwirelessnumofaps.Visible = False


        ' The AP grid stays hidden; only the filter and entry labels appear until a filter is
        ' used.
        dgwirelssallaps.Visible = False


        lblwirelesschangefilter.Visible = True
        lblwirelessclearfilter.Visible = True
        lblwirelessentries.Visible = True
        txtwirelesstimers.Visible = False

        ' The filter caption is reset to None on every call, whatever filter was shown before.
        lblwirelesscurfilter.Text = "Current Filter              None"
    End Sub
#End Region

#Region "RADIUS"

    ''' <summary>
    ''' Shows the RADIUS authentication screen. After the shared reset it hides the WLAN table and
    ''' every other listed panel by name, so only panelradius stays visible.
    ''' </summary>
    Private Sub procto_enable_radius_server_controls()
        procto_vis_inviscontrols()

        panelradius.Visible = True
        panelradius.Location = New Point(3, 3)
        panelradius.Dock = DockStyle.Fill

        tblwlans.Visible = False
        panelmonitormain.Visible = False
        panelcontroller.Visible = False
        panelsecurity.Visible = False
        panelqosprofiles.Visible = False
        panelwlannew.Visible = False
        panelinterfaceedit.Visible = False
        panelwireless.Visible = False
        panelcommands.Visible = False
        panellocaleap.Visible = False
        panellocalnetusers.Visible = False
        panelwebauth.Visible = False
        paneltacacs.Visible = False
        panelcommsettime.Visible = False
        panelmgmtserialport.Visible = False
        panelmediastream.Visible = False
        panelsyslog.Visible = False
        panelsnmpsyssummary.Visible = False
        panelpriorityorder.Visible = False
        panelappolicies.Visible = False

        ' The defaults are the first station-ID type and the second MAC-delimiter entry.
        ' SelectedIndex throws ArgumentOutOfRangeException if the combo has fewer items, so
        ' cbomacdelimeter needs at least two.
        cbostationidtype.SelectedIndex = 0
        cbomacdelimeter.SelectedIndex = 1
        procto_visible_radiuscontrols()
    End Sub

    ''' <summary>
    ''' Accounting variant of the RADIUS screen. It does not call procto_vis_inviscontrols, and it
    ''' hides a shorter list that ends at panelwebauth. Panels such as paneltacacs or panelsyslog
    ''' keep whatever visibility they had. Its combo defaults are set after the control-visibility
    ''' call instead of before it.
    ''' </summary>
    Private Sub procto_enable_radius_serveracc_controls()
        panelradius.Visible = True
        panelradius.Location = New Point(3, 3)
        panelradius.Dock = DockStyle.Fill

        tblwlans.Visible = False
        panelmonitormain.Visible = False
        panelcontroller.Visible = False
        panelsecurity.Visible = False
        panelqosprofiles.Visible = False
        panelwlannew.Visible = False
        panelinterfaceedit.Visible = False
        panelwireless.Visible = False
        panelcommands.Visible = False
        panellocaleap.Visible = False
        panellocalnetusers.Visible = False
        panelwebauth.Visible = False

        procto_visible_radiusacccontrols()
        cbostationidtype.SelectedIndex = 0
        cbomacdelimeter.SelectedIndex = 1
    End Sub
#End Region

#Region "WEBAUTH"

    ''' <summary>
    ''' One panel serves three screens, chosen by "weblogin", "certificate" or "fallback". Each
    ''' branch relabels the shared labels and buttons and sets every control the others change, so
    ''' any order of calls gives a consistent view. Any other value only shows the panel.
    ''' </summary>
    Private Sub procto_enable_webloginpage(ByVal strwebtext As String)
        procto_vis_inviscontrols()

        panelwebauth.Visible = True
        panelwebauth.Location = New Point(3, 3)
        panelwebauth.Dock = DockStyle.Fill

        If strwebtext = "weblogin" Then
            lblwebloginpage.Text = "Web Login Page"
            lblwebauthtype.Text = "Web Authentication Type"
            lblredirecturl.Text = "Redirect URL after Login"
            ' The type label goes back to size 10 here because the certificate branch enlarges it
            ' to 12.
            lblwebauthtype.Font = New Font("Times New Roman", 10, FontStyle.Regular)

            txtwebcertificatetext.Visible = False
            lblcontcertificate.Visible = False
            chksslcertificate.Visible = False
            ' The two shared buttons are relabelled in every branch. Here they read Preview and
            ' Apply; the other modes set Apply and Regenerate Certificate, or hide Apply.
            butwebauthpreview.Text = "Preview"
            butwebauthapply.Text = "Apply"
            butwebauthapply.Visible = True
            butwebauthapply.Size = New Size(86, 29)
            txtredirecturl.ReadOnly = False

            ' The type list is rebuilt on every call because the fallback branch fills the same
            ' combo with other items. Index 0 selects "Internal (Default)".
            cbowebauthtype.Items.Clear()
            cbowebauthtype.Items.Add("Internal (Default)")
            cbowebauthtype.Items.Add("Customized(downloaded)")
            cbowebauthtype.Items.Add("External (Redirect to external server)")
            cbowebauthtype.SelectedIndex = 0
            ' Shows the login-page controls and hides the fallback interval pair.
            procto_viswebauthcontrols()

        ElseIf strwebtext = "certificate" Then
            lblwebloginpage.Text = "Web Authentication Certificate"
            lblwebauthtype.Text = "Current Certificate"
            lblwebauthtype.Font = New Font("Times New Roman", 12, FontStyle.Regular)

            'procedure to show controls in certificate
            txtwebcertificatetext.Visible = True
            ' The certificate text fills a borderless 514x240 box at (18,85), and the checkbox and
            ' label are stacked under it with 10 px gaps. For example, the checkbox Top is 85 +
            ' 240 + 10 = 335.
            txtwebcertificatetext.BorderStyle = BorderStyle.None
            txtwebcertificatetext.Size = New Size(514, 240)
            txtwebcertificatetext.Location = New Point(18, 85)

            chksslcertificate.Visible = True
            chksslcertificate.Top = txtwebcertificatetext.Top + txtwebcertificatetext.Height + 10
            chksslcertificate.Left = txtwebcertificatetext.Left

            lblcontcertificate.Visible = True
            lblcontcertificate.Left = chksslcertificate.Left
            lblcontcertificate.Top = chksslcertificate.Top + chksslcertificate.Height + 10
            butwebauthpreview.Text = "Apply"
            butwebauthapply.Visible = True
            butwebauthapply.Text = "Regenerate Certificate"
            butwebauthapply.Size = New Size(133, 29)
            ' Hides every login-page and fallback control, including the type combo and the
            ' redirect box, so only the certificate view stays.
            procto_inviswebauthcontrols()
        ElseIf strwebtext = "fallback" Then
            ' The fallback screen reuses the redirect label and text box as a read-only Username
            ' field, cleared on entry. The interval pair is placed one row below it and aligned to
            ' the username box.
            lblwebloginpage.Text = "RADIUS > Fallback Parameters"
            lblwebauthtype.Text = "Fallback Mode"
            lblredirecturl.Text = "Username"
            lblredirecturl.Visible = True
            txtredirecturl.Visible = True
            lblwebauthtype.Font = New Font("Times New Roman", 10, FontStyle.Regular)
            txtredirecturl.Text = ""
            txtredirecturl.ReadOnly = True
            'fallback username and interval
            lblfallbackinterval.Visible = True
            lblfallbackinterval.Left = lblredirecturl.Left
            lblfallbackinterval.Top = lblredirecturl.Top + lblredirecturl.Height + 10

            txtfallbackinterval.Visible = True
            txtfallbackinterval.Top = lblfallbackinterval.Top
            txtfallbackinterval.Left = txtredirecturl.Left


            ' Mode choices replace the login types; index 0 selects "off".
            cbowebauthtype.Items.Clear()
            cbowebauthtype.Items.Add("off")
            cbowebauthtype.Items.Add("passive")
            cbowebauthtype.Items.Add("active")
            butwebauthpreview.Text = "Apply"
            cbowebauthtype.Visible = True
            cbowebauthtype.SelectedIndex = 0
            ' This branch hides the login-page and certificate controls one by one rather than
            ' calling procto_inviswebauthcontrols. That helper would also hide the mode combo and
            ' the username box this screen needs.
            butwebauthapply.Visible = False
            lblloginsuccpagetype.Visible = False
            lblciscologo.Visible = False
            rdowebauthshow.Visible = False
            rdowebauthhide.Visible = False
            lblwebauthheadline.Visible = False
            lblwebauthmessage.Visible = False
            lblwebauthmessage1.Visible = False
            lblwebauthwelcome.Visible = False
            chksslcertificate.Visible = False
            lblcontcertificate.Visible = False
            txtwebcertificatetext.Visible = False

        End If
    End Sub

    Private Sub procto_viswebauthcontrols()
        cbowebauthtype.Visible = True
        lblredirecturl.Visible = True
        txtredirecturl.Visible = True
        lblloginsuccpagetype.Visible = True
        lblciscologo.Visible = True
        rdowebauthshow.Visible = True
        rdowebauthhide.Visible = True
        lblwebauthheadline.Visible = True
        lblwebauthmessage.Visible = True
        lblwebauthmessage1.Visible = True
        lblwebauthwelcome.Visible = True

        lblfallbackinterval.Visible = False
        txtfallbackinterval.Visible = False
    End Sub

    ''' <summary>
    ''' Unlike procto_viswebauthcontrols, this also hides the combo and the redirect pair.
    ''' </summary>
    Private Sub procto_inviswebauthcontrols()
        cbowebauthtype.Visible = False
        lblredirecturl.Visible = False
        txtredirecturl.Visible = False
        lblloginsuccpagetype.Visible = False
        lblciscologo.Visible = False
        rdowebauthshow.Visible = False
        rdowebauthhide.Visible = False
        lblwebauthheadline.Visible = False
        lblwebauthmessage.Visible = False
        lblwebauthmessage1.Visible = False
        lblwebauthwelcome.Visible = False
        lblfallbackinterval.Visible = False
        txtfallbackinterval.Visible = False
    End Sub
#End Region

#Region "CONTROLLER"
    Private Sub display_controller_interface_details()
        Dim cmd As OleDbCommand
        Dim rdr As OleDbDataReader
        Dim intcount As Integer
        Dim strtext As String = ""

        dgcontrollerinterface.Rows.Clear()
        cmd = New OleDbCommand("select * from tbl_controller_interfacedetails where qid=" & gcurqid & " and userstatus=yes", con)
        rdr = cmd.ExecuteReader
        Do While rdr.Read
            ' The grid is cleared first, so each added row's index equals intcount, which starts
            ' at 0.
            dgcontrollerinterface.Rows.Add()
            dgcontrollerinterface.Rows(intcount).Cells(0).Value = rdr!int_name
            dgcontrollerinterface.Rows(intcount).Cells(1).Value = rdr!vlan_identifier
            strtext = rdr!ip_add
            If strtext = "NA" Then
                strtext = "0.0.0.0"
            End If
            dgcontrollerinterface.Rows(intcount).Cells(2).Value = strtext
            dgcontrollerinterface.Rows(intcount).Cells(3).Value = "Static"
            intcount = intcount + 1
        Loop
        rdr.Close()
    End Sub

    ''' <summary>
    ''' Shows the Interfaces grid 15 px below the section label, then hides the general controller
    ''' fields.
    ''' </summary>
    Private Sub procto_enable_controller_controls()
        procto_vis_inviscontrols()
        lbldisplay.Text = "Controller"

        panelcontroller.Visible = True
        panelcontroller.Location = New Point(3, 3)
        panelcontroller.Dock = DockStyle.Fill
        panelcontroller.AutoScroll = True

        lblcontrollergeneral.Text = "Interfaces"
        dgcontrollerinterface.Visible = True
        dgcontrollerinterface.Left = lblcontrollergeneral.Left
        dgcontrollerinterface.Top = lblcontrollergeneral.Top + lblcontrollergeneral.Height + 15

        'make all controls invisible otherwise when other coming from other pages becoming visible
        vis_inviscontroller_controls()

    End Sub
#End Region

#Region "QOS PROFILE"
    ''' <summary>
    ''' Lists QoS profiles for the current question. It also hides the edit-form controls so that
    ''' only the grid shows after returning from an edit.
    ''' </summary>
    Private Sub procto_visinvisible_qoscontrols()

        Dim cmdadvanced As OleDbCommand
        Dim rdradvanced As OleDbDataReader
        Dim i As Integer
        Dim strqosname, strqosdescription, strqosprotocol As String
        strqosname = ""
        strqosdescription = ""
        strqosprotocol = ""

        procto_vis_inviscontrols()
        lblqosprofileedit.Text = "QoS Profiles"

        'make all controls invisible
        butqosback.Visible = False
        butqosapply.Visible = False
        butqosreset.Visible = False
        lblqosprofname.Visible = False
        lblqosprofilename.Visible = False
        lblqosdescp.Visible = False
        txtqosprofdescription.Visible = False
        lblqosprotocol.Visible = False
        cboqosprotocol.Visible = False
        dgqosprofile.Visible = True

        panelqosprofiles.Visible = True
        panelqosprofiles.Location = New Point(3, 3)
        panelqosprofiles.AutoScroll = True
        panelqosprofiles.Dock = DockStyle.Fill

        dgqosprofile.Rows.Clear()
        cmdadvanced = New OleDbCommand("select * from tbl_qosprofile where qid=" & gcurqid & " and userstatus=yes", con)
        rdradvanced = cmdadvanced.ExecuteReader
        Do While rdradvanced.Read
            dgqosprofile.Rows.Add()
            ' Columns are read by position: 1 is the name, 2 the description and 3 the protocol.
            strqosname = rdradvanced.Item(1)
            strqosdescription = rdradvanced.Item(2)
            strqosprotocol = rdradvanced.Item(3)
            If strqosprotocol = "NA" Then
                strqosprotocol = "None"
            End If
            dgqosprofile.Rows(i).Cells(0).Value = strqosname
            dgqosprofile.Rows(i).Cells(1).Value = strqosdescription
            ' The protocol is not displayed; it is kept in the Tag of the description cell, with
            ' "NA" stored as "None".
            dgqosprofile.Rows(i).Cells(1).Tag = strqosprotocol
            i = i + 1
        Loop
        rdradvanced.Close()
        ' Resets the protocol combo to its first item; this throws if the combo is empty.
        cboqosprotocol.SelectedIndex = 0
    End Sub
#End Region


    ''' <summary>
    ''' Hides every general-settings field on the controller panel and the interface edit panel. The
    ''' Back button is reused as a visible New button and Apply is hidden. The interface grid is
    ''' sized to 100 px less than the panel's current width.
    ''' </summary>
    Private Sub vis_inviscontroller_controls()

        lblcontrollername.Visible = False
        txtcontrollernmae.Visible = False
        lblflowcontrolmode.Visible = False
        cboflowcontrolmode.Visible = False
        lblcontrollerbroadcast.Visible = False
        cbobroadcastforwarding.Visible = False
        lblmulticastmode.Visible = False
        cboapmulticastmode.Visible = False
        txtapmulticastmode.Visible = False
        lblapmulticastgroupadd.Visible = False
        lblapfallback.Visible = False
        cboapfallback.Visible = False
        lblfastssidchange.Visible = False
        cbofastssidchange.Visible = False
        lbldefmobilitydomname.Visible = False
        txtdefmobdomname.Visible = False
        lblrfgroupname.Visible = False
        txtrfgroupname.Visible = False
        lbluserideltimeout.Visible = False
        txtuseridletimeout.Visible = False
        lblarptimeout.Visible = False
        txtarptimeout.Visible = False
        lblwebradiusauthentication.Visible = False
        cbowebradiusauth.Visible = False
        lblopenv.Visible = False
        lblcommercial.Visible = False
        lblinttempalarm.Visible = False
        lblinttempalarm1.Visible = False
        lblwebauthproxyredmode.Visible = False
        cbowebauthproxyredmode.Visible = False
        lblwebauthproxyredport.Visible = False
        txtwebauthproxyredport.Visible = False
        ButcontrollerBack.Visible = True
        ButcontrollerBack.Text = "New"
        butcontrollerapply.Visible = False

        panelinterfaceedit.Visible = False
        dgcontrollerinterface.Width = panelcontroller.Width - 100

    End Sub

    ''' <summary>
    ''' Acts on the action picked in cbowlans: Create New, Disable Selected, Enable Selected or
    ''' Remove Selected. Any other text does nothing. The three row actions check for an empty grid,
    ''' find the selection and ask for confirmation first.
    ''' </summary>
    Private Sub butgo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butgo.Click
        Dim i As Integer
        Dim blnstatus As Boolean
        Dim cmd As OleDbCommand
        Dim idx As Integer
        Dim strprofname As String
        Dim strarray As String = ""
        Dim strssid As String = ""
        Dim blncor As Boolean = True

        ' Opens the blank new-WLAN form, fills the free IDs and sets strwlanmode to "n" so that
        ' the next Apply saves a new WLAN.
        If cbowlans.Text = "Create New" Then
            lbldisplay.Text = "WLANs"
            lblwlannew.Text = "WLAN > New"

            tblwlans.Visible = False
            panelmonitormain.Visible = False

            panelsecurity.Visible = False
            panelwlannew.Visible = True
            panelwlannew.Location = New Point(3, 3)
            panelwlannew.Dock = DockStyle.Fill
            tabwlan.Visible = False
            txtwlanprofname.Text = ""
            txtwlanssid.Text = ""
            procto_vis_wlannewcontrols()
            fillwlanidcombobox()
            cbowlantype.SelectedIndex = 0
            strwlanmode = "n"

        ElseIf cbowlans.Text = "Disable Selected" Then
            If dgwlans.Rows.Count = 0 Then
                MsgBox("No WLAN entry")
                Exit Sub
            End If
            ' The search keeps the first selected row. Exit For leaves i equal to idx, and the
            ' code below uses i to mean that row.
            idx = -1
            For i = 0 To dgwlans.Rows.Count - 1
                If dgwlans.Rows(i).Selected = True Then
                    idx = i
                    Exit For
                End If
            Next
            If idx = -1 Then
                MsgBox("No entry selected,please select a wlan from a table and try")
                Exit Sub
            End If

            If MsgBox("Are you sure want to disable selected wlan?", MsgBoxStyle.OkCancel, "Confirmation") = MsgBoxResult.Ok Then
                ' The status cell changes on screen before the gblnuserres check, so with
                ' gblnuserres True only the grid changes.
                dgwlans.Rows(i).Cells(4).Value = "Disabled"
                blnstatus = False


                If gblnuserres = False Then
                    ' blnstatus is written into the SQL text as True or False. The profile name
                    ' from cell 2 goes through a positional "?" parameter; OleDb ignores the
                    ' parameter name. Disable neither records an answer nor sets AnsCor.
                    cmd = New OleDbCommand("update tbl_wlans set wlanstatus=" & blnstatus & " where wlanprofname=? and qid=" & gcurqid, con)
                    cmd.Parameters.AddWithValue("?", CStr(dgwlans.Rows(i).Cells(2).Value))
                    cmd.ExecuteNonQuery()
                End If
            End If

        ElseIf cbowlans.Text = "Enable Selected" Then
            If dgwlans.Rows.Count = 0 Then
                MsgBox("No WLAN entry")
                Exit Sub
            End If
            idx = -1
            For i = 0 To dgwlans.Rows.Count - 1
                If dgwlans.Rows(i).Selected = True Then
                    idx = i
                    Exit For
                End If
            Next
            If idx = -1 Then
                MsgBox("No entry selected,please select a wlan from a table and try")
                Exit Sub
            End If

            If MsgBox("Are you sure want to enable selected wlan?", MsgBoxStyle.OkCancel, "Confirmation") = MsgBoxResult.Ok Then
                dgwlans.Rows(i).Cells(4).Value = "Enabled"

                strprofname = dgwlans.Rows(i).Cells(2).Value
                strssid = dgwlans.Rows(i).Cells(3).Value
                strprofname = Trim(strprofname)
                strssid = Trim(strssid)
                blnstatus = True
                ' Trimmed profile and SSID become a "#"-joined answer, e.g. profile "guest" and
                ' SSID "lab" give "guest#lab#True".
                strarray = strprofname & "#" & strssid & "#" & blnstatus

                If gblnuserres = False Then
                    update_userans(strarray)
                    ' Enable also sets AnsCor to blncor, which is always True here.
                    cmd = New OleDbCommand("update tbl_wlans set wlanstatus=" & blnstatus & ",AnsCor=" & blncor & " where wlanprofname=? and qid=" & gcurqid, con)
                    cmd.Parameters.AddWithValue("?", CStr(dgwlans.Rows(i).Cells(2).Value))
                    cmd.ExecuteNonQuery()
                End If
            End If
        ElseIf cbowlans.Text = "Remove Selected" Then
            If dgwlans.Rows.Count = 0 Then
                MsgBox("No WLAN entry")
                Exit Sub
            End If
            idx = -1
            For i = 0 To dgwlans.Rows.Count - 1
                If dgwlans.Rows(i).Selected = True Then
                    idx = i
                    Exit For
                End If
            Next
            If idx = -1 Then
                MsgBox("No entry selected,please select a wlan from a table and try")
                Exit Sub
            End If

            If MsgBox("Are you sure want to remove selected wlan?", MsgBoxStyle.OkCancel, "Confirmation") = MsgBoxResult.Ok Then
                ' Before the delete, the status cell is set to Enabled and the answer string ends
                ' in "remove", e.g. "guest#lab#remove".
                dgwlans.Rows(i).Cells(4).Value = "Enabled"
                blnstatus = True
                strprofname = dgwlans.Rows(i).Cells(2).Value
                strssid = dgwlans.Rows(i).Cells(3).Value
                strprofname = Trim(strprofname)
                strssid = Trim(strssid)
                strarray = strprofname & "#" & strssid & "#" & "remove"

                'procedure to update answers start
                If gblnuserres = False Then
                    update_userans(strarray)
                    'procedure to update answers end
                    cmd = New OleDbCommand("delete * from tbl_wlans where wlanprofname=? and qid=" & gcurqid, con)
                    ' The delete matches the trimmed name, while disable and enable match the raw
                    ' cell value. The grid row is removed only after the delete and only when
                    ' gblnuserres is False.
                    cmd.Parameters.AddWithValue("?", strprofname)
                    cmd.ExecuteNonQuery()
                    dgwlans.Rows.RemoveAt(i)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Offers the WLAN IDs above the current question's highest one, up to 16. An empty table gives
    ''' a NULL max, read as 0, so the list starts at 1. For example, a max of 3 gives 4 to 16, and 4
    ''' is selected. A max of 16 or more leaves the list empty with nothing selected.
    ''' </summary>
    Private Sub fillwlanidcombobox()
        Dim cmd As OleDbCommand
        Dim rdr As OleDbDataReader
        Dim value As Integer
        Dim i As Integer

        cmd = New OleDbCommand("select max(wlanid) from tbl_wlans where qid=" & gcurqid, con)
        rdr = cmd.ExecuteReader
        ' An aggregate query always returns one row, so HasRows is True even when there is no
        ' matching WLAN; only the DBNull check matters.
        If rdr.HasRows Then
            rdr.Read()
            value = IIf(IsDBNull(rdr.Item(0)), 0, rdr.Item(0))
        End If
        rdr.Close()


        If value = 0 Then
            value = 1
        Else
            value = value + 1
        End If
        cbowlanid.Items.Clear()
        For i = value To 16
            cbowlanid.Items.Add(i)
        Next
        If cbowlanid.Items.Count > 0 Then
            cbowlanid.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' In "n" mode, a failed validation exits before anything changes. Otherwise the new WLAN is
    ''' saved, the form turns into its edit view and strwlanmode becomes "e". In "e" mode the WLAN
    ''' details are updated instead. Both modes then hide the creation fields, show the settings
    ''' tabs and refill the interface and server combos.
    ''' </summary>
    Private Sub butwlansapply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butwlansapply.Click
        Dim blnreturn As Boolean
        If strwlanmode = "n" Then
            If gblnuserres = False Then
                blnreturn = validate_wlanprofile()
                If blnreturn = False Then
                    Exit Sub
                End If
                save_wlandetails()
            End If
            lblwlanprofname.Text = txtwlanprofname.Text
            lblwlantype1.Text = "WLAN"

            ' A blank SSID is shown as the profile name.
            Dim strssid As String = txtwlanssid.Text
            If strssid = "" Then
                strssid = txtwlanprofname.Text
            End If

            lblwlannew.Text = "WLANs  > Edit " & txtwlanprofname.Text

            lblssid.Text = strssid
            ' A newly saved WLAN starts with its status box unchecked.
            chkwlanstatus.Checked = False
            strwlanmode = "e"
        ElseIf strwlanmode = "e" Then
            If gblnuserres = False Then
                update_wlans_details()
            End If
        End If
        lblwlantype.Visible = False
        lblwlanprfname.Visible = False
        lblwlanssid.Visible = False
        lblwlanid.Visible = False
        cbowlantype.Visible = False
        txtwlanprofname.Visible = False
        txtwlanssid.Visible = False
        cbowlanid.Visible = False

        tabwlan.Visible = True
        ' The tabs are placed at (6,43) and sized to the whole new-WLAN panel.
        tabwlan.Location = New Point(6, 43)
        tabwlan.Width = panelwlannew.Width
        tabwlan.Height = panelwlannew.Height
        panelwlansadvanced.Dock = DockStyle.Fill
        fill_wlan_interface_group()
        fill_radiusserver_details()
    End Sub

    ''' <summary>
    ''' "Management" is always the first choice, followed by column 1 of each current interface
    ''' record, the same rows the controller grid lists.
    ''' </summary>
    Private Sub fill_wlan_interface_group()
        Dim cmd As OleDbCommand
        Dim rdr As OleDbDataReader
        cbointerfacegroup.Items.Clear()
        cbointerfacegroup.Items.Add("Management")
        cmd = New OleDbCommand("select * from tbl_controller_interfacedetails  where qid=" & gcurqid & " and userstatus=yes", con)
        rdr = cmd.ExecuteReader
        Do While rdr.Read
            cbointerfacegroup.Items.Add(rdr.Item(1))
        Loop
        rdr.Close()
    End Sub

    ''' <summary>
    ''' Each of the nine server combos gets "None" first. From each table, the first three rows'
    ''' column 2 go one each to the server 1, 2 and 3 combos, and any later rows are skipped. For
    ''' example, auth rows A, B and C give server 1 [None, A], server 2 [None, B] and server 3
    ''' [None, C]. These queries have no qid filter.
    ''' </summary>
    Private Sub fill_radiusserver_details()
        Dim cmd As OleDbCommand
        Dim rdr As OleDbDataReader
        Dim intcount As Integer
        Dim strtext As String
        cboradiusauthserv1.Items.Clear()
        cboradiusauthserv2.Items.Clear()
        cboradiusauthserv3.Items.Clear()

        cboradiusaccserv1.Items.Clear()
        cboradiusaccserv2.Items.Clear()
        cboradiusaccserv3.Items.Clear()

        cboldapserv1.Items.Clear()
        cboldapserv2.Items.Clear()
        cboldapserv3.Items.Clear()

        cboradiusauthserv1.Items.Add("None")
        cboradiusauthserv2.Items.Add("None")
        cboradiusauthserv3.Items.Add("None")

        cboradiusaccserv1.Items.Add("None")
        cboradiusaccserv2.Items.Add("None")
        cboradiusaccserv3.Items.Add("None")

        cboldapserv1.Items.Add("None")
        cboldapserv2.Items.Add("None")
        cboldapserv3.Items.Add("None")

        cmd = New OleDbCommand("select * from tbl_radiusauthentication", con)
        rdr = cmd.ExecuteReader
        Do While rdr.Read
            strtext = rdr.Item(2)
            If intcount = 0 Then
                cboradiusauthserv1.Items.Add(strtext)
            ElseIf intcount = 1 Then
                cboradiusauthserv2.Items.Add(strtext)
            ElseIf intcount = 2 Then
                cboradiusauthserv3.Items.Add(strtext)
            End If
            intcount = intcount + 1
        Loop
        rdr.Close()
        ' The counter is reset so the accounting rows start again at the first combo.
        intcount = 0

        cmd = New OleDbCommand("select * from tbl_radiusaccounting", con)
        rdr = cmd.ExecuteReader
        Do While rdr.Read
            strtext = rdr.Item(2)
            If intcount = 0 Then
                cboradiusaccserv1.Items.Add(strtext)
            ElseIf intcount = 1 Then
                cboradiusaccserv2.Items.Add(strtext)
            ElseIf intcount = 2 Then
                cboradiusaccserv3.Items.Add(strtext)
            End If
            intcount = intcount + 1
        Loop
        rdr.Close()
        ' Reset again before the LDAP rows, which follow the same one-row-per-combo rule.
        intcount = 0

        cmd = New OleDbCommand("select * from tbl_ldap", con)
        rdr = cmd.ExecuteReader
        Do While rdr.Read
            strtext = rdr.Item(2)
            If intcount = 0 Then
                cboldapserv1.Items.Add(strtext)
            ElseIf intcount = 1 Then
                cboldapserv2.Items.Add(strtext)
            ElseIf intcount = 2 Then
                cboldapserv3.Items.Add(strtext)
            End If
            intcount = intcount + 1
        Loop
        rdr.Close()
    End Sub

End Class
