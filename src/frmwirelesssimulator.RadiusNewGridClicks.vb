' Switches the RADIUS panel between server-list views and entry forms for authentication and
' accounting servers, and loads a chosen authentication server into the form. It also opens edit
' views from the WLAN, controller-interface and QoS grids, blocks typing in several dropdowns, and
' resets stored answers for the current question. The New button dispatches on straaaservertype to
' a per-kind routine. That routine hides the grids, shows panelradiusauthentication, fills the
' lists, places the controls and clears the fields. The text of lblradiusdescription also serves
' as the mode flag: those routines read it to choose between New and Edit, so it must be set
' before they run. Every query runs on the shared connection con, which must already be open, and
' most filter by gcurqid.
Imports System.Data.OleDb
Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns to the authentication server list. It shows the station-id, AES key-wrap and
    ''' MAC-delimiter controls with the server grid, then refills that grid. Only visibility is set
    ''' here, so the delimiter pair keeps whatever position the accounting view gave it.
    ''' </summary>
    Private Sub proctovisible_radiusauthback()
        lblstationidtype.Visible = True
        cbostationidtype.Visible = True

        lblaeskeywrap.Visible = True
        chkaeskeywrap.Visible = True
        lblaeskeywrap1.Visible = True

        lblmacdelimeter.Visible = True
        cbomacdelimeter.Visible = True

        dgradiusserver.Visible = True
        lblstationidtype1.Visible = True
        butradiusback.Visible = False
        butradiusnew.Visible = True
        butradiusapply.Visible = True

        display_radiusserver_detailsingrid()

    End Sub

    ''' <summary>
    ''' Accounting server list view. The station-id and AES key-wrap controls are hidden, and the
    ''' MAC-delimiter pair is moved into the slot the station-id pair occupied.
    ''' </summary>
    Private Sub proctovisiblecontrolsfor_radiusaccounting()
        lblstationidtype.Visible = False
        cbostationidtype.Visible = False

        lblaeskeywrap.Visible = False
        chkaeskeywrap.Visible = False
        lblaeskeywrap1.Visible = False

        lblmacdelimeter.Visible = True
        cbomacdelimeter.Visible = True
        ' A hidden control keeps its Left and Top, so the station-id controls still mark the slot
        ' that the delimiter label and combo move into.
        lblmacdelimeter.Left = lblstationidtype.Left
        lblmacdelimeter.Top = lblstationidtype.Top

        cbomacdelimeter.Left = cbostationidtype.Left
        cbomacdelimeter.Top = cbostationidtype.Top

        dgradiusserver.Visible = False
        dgldap.Visible = False
        dgradiusacc.Visible = True
        dgradiusacc.Left = lblmacdelimeter.Left
        ' The grid sits 20 pixels below the delimiter label. For example, a label at Top 40 with
        ' Height 15 puts the grid at 40 + 15 + 20 = 75.
        dgradiusacc.Top = (lblmacdelimeter.Top + lblmacdelimeter.Height) + 20
        dgradiusacc.Size = New System.Drawing.Size(540, 96)
        lblstationidtype1.Visible = False
        butradiusback.Visible = False
        butradiusnew.Visible = True
        butradiusapply.Visible = True

        display_radiusaccserver_detailsingrid()

    End Sub

    Private Sub butradiusnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butradiusnew.Click
        ' straaaservertype picks the server kind. Any value other than "auth", "acc" or "ldap" leaves
        ' the screen unchanged.
        If straaaservertype = "auth" Then
            lblradiusdescription.Text = "RADIUS Authentication Servers > New"
            proctovisinvis_radiusauthnew()
        ElseIf straaaservertype = "acc" Then
            lblradiusdescription.Text = "RADIUS Accounting Servers > New"
            proctovisinvis_radiusaccnew()
        ElseIf straaaservertype = "ldap" Then
            lblradiusdescription.Text = "LDAP Servers > New"
            proctovisinvis_ldapnew()
        End If
    End Sub

    ''' <summary>
    ''' Builds the accounting-server entry form on panelradiusauthentication. The authentication
    ''' form shares this panel, so the authentication-only fields (RFC support, management, key
    ''' wrap, user object type) are hidden here.
    ''' </summary>
    Private Sub proctovisinvis_radiusaccnew()
        lblstationidtype.Visible = False
        cbostationidtype.Visible = False

        lblaeskeywrap.Visible = False
        chkaeskeywrap.Visible = False
        lblaeskeywrap1.Visible = False

        lblmacdelimeter.Visible = False
        cbomacdelimeter.Visible = False

        dgradiusserver.Visible = False
        dgradiusacc.Visible = False
        dgldap.Visible = False
        lblstationidtype1.Visible = False
        butradiusnew.Visible = False
        butradiusapply.Visible = True
        butradiusback.Visible = True

        panelradiusauthentication.Visible = True
        panelradius.AutoScroll = True
        ' The panel starts 5 pixels below the heading label and takes the full size of
        ' panelradius; both panels scroll when the fields overflow.
        panelradiusauthentication.Top = lblradiusdescription.Top + lblradiusdescription.Height + 5
        panelradiusauthentication.Left = lblradiusdescription.Left
        panelradiusauthentication.Width = panelradius.Width
        panelradiusauthentication.Height = panelradius.Height
        panelradiusauthentication.AutoScroll = True

        ' The heading text is the mode. Edit shows the fixed index label, New shows the index
        ' dropdown, and any other text leaves both controls as they were.
        If lblradiusdescription.Text = "RADIUS Accounting Servers > Edit" Then
            lblserverind.Visible = True
            cboserverindex.Visible = False
        ElseIf lblradiusdescription.Text = "RADIUS Accounting Servers > New" Then
            lblserverind.Visible = False
            cboserverindex.Visible = True
        End If
        ' The address stays editable in both modes here, unlike the authentication form, where
        ' Edit makes it read-only.
        txtserveripadd.ReadOnly = False
        ' The lists are filled before layout and clearing. procto_clearradiusservercontrols sets
        ' SelectedIndex 0 on the format and status combos, and that assignment throws if a combo
        ' has no items at that point.
        fillradiusserverindex_combo()
        set_radiuscombodefvalues()

        lblsupportedrfc.Visible = False
        cboserverrfcsupport.Visible = False

        lblradiusmanagement.Visible = False
        chkmanagement.Visible = False

        lblkeywrap1.Visible = False
        lblkeywrap2.Visible = False
        chkkeywrap1.Visible = False

        lbluserobjecttype.Visible = False
        txtuserobjecttype.Visible = False

        lblnetworkuser.Visible = True
        chknetworkuser.Visible = True

        lblsharedsecretformat.Text = "Shared Secret Format"
        cbosharedsecretformat.Text = ""
        ' The list is cleared before ASCII and Hex are added, so opening the form again does not
        ' duplicate them. SelectedIndex 0 selects ASCII.
        cbosharedsecretformat.Items.Clear()
        cbosharedsecretformat.Items.Add("ASCII")
        cbosharedsecretformat.Items.Add("Hex")
        cbosharedsecretformat.Size = New System.Drawing.Size(136, 23)
        cbosharedsecretformat.SelectedIndex = 0
        lblsharedsecret.Text = "Shared Secret"
        lblconfirmsharedsecret.Text = "Confirm Shared Secret"
        lblradiusserverstatus.Text = "Server Status"
        txtsharedsecret.PasswordChar = "*"c
        txtconfirmsharedsecret.PasswordChar = "*"c

        ' Layout runs before clearing, and clearing resets the secret format and status to their
        ' first entries.
        set_radiusacccontrollocation()
        procto_clearradiusservercontrols()


    End Sub
    ''' <summary>
    ''' Places the accounting fields. The first four rows use fixed coordinates; each later row is
    ''' chained below the row above, each label 20 pixels under the previous label's bottom and each
    ''' input 15 pixels under the previous input's bottom. If txtconfirmsharedsecret has Height 23,
    ''' txtportnum lands at 128 + 23 + 15 = 166, and every row below shifts with it, so changing one
    ''' height moves the rest.
    ''' </summary>
    Private Sub set_radiusacccontrollocation()
        lblserveripadd.Location = New Point(12, 41)
        txtserveripadd.Location = New Point(158, 41)
        lblsharedsecretformat.Location = New Point(12, 74)
        cbosharedsecretformat.Location = New Point(160, 71)
        lblsharedsecret.Location = New Point(12, 103)
        txtsharedsecret.Location = New Point(160, 100)
        lblconfirmsharedsecret.Location = New Point(12, 128)
        txtconfirmsharedsecret.Location = New Point(160, 128)

        lblportnum.Left = lblconfirmsharedsecret.Left
        txtportnum.Left = txtconfirmsharedsecret.Left
        lblportnum.Top = lblconfirmsharedsecret.Top + lblconfirmsharedsecret.Height + 20
        txtportnum.Top = txtconfirmsharedsecret.Top + txtconfirmsharedsecret.Height + 15
        lblradiusserverstatus.Left = lblportnum.Left
        cboserverstatus.Left = txtportnum.Left
        lblradiusserverstatus.Top = lblportnum.Top + lblportnum.Height + 20
        cboserverstatus.Top = txtportnum.Top + txtportnum.Height + 15
        lblservertimeout.Left = lblradiusserverstatus.Left
        lblservertimeout.Top = lblradiusserverstatus.Top + lblradiusserverstatus.Height + 20
        txtservertimeout.Left = cboserverstatus.Left
        txtservertimeout.Top = cboserverstatus.Top + cboserverstatus.Height + 15
        ' The seconds caption sits 5 pixels lower than the timeout box's top and starts exactly at
        ' its right edge.
        lblservertimeoutseconds.Top = txtservertimeout.Top + 5
        lblservertimeoutseconds.Left = txtservertimeout.Left + txtservertimeout.Width
        lblnetworkuser.Left = lblservertimeout.Left
        lblnetworkuser.Top = lblservertimeout.Top + lblservertimeout.Height + 20
        chknetworkuser.Left = txtservertimeout.Left
        chknetworkuser.Top = txtservertimeout.Top + txtservertimeout.Height + 15
        lblipsec.Left = lblnetworkuser.Left
        lblipsec.Top = lblnetworkuser.Top + lblnetworkuser.Height + 20
        chkipsec.Top = chknetworkuser.Top + chknetworkuser.Height + 15
        chkipsec.Left = chknetworkuser.Left
    End Sub

    ''' <summary>
    ''' Builds the authentication form for both New and Edit; dgradiusserver_CellClick sets the
    ''' heading to Edit before calling it. Unlike the accounting form, it shows RFC support,
    ''' management, key wrap, IPsec and network user.
    ''' </summary>
    Private Sub proctovisinvis_radiusauthnew()
        lblstationidtype.Visible = False
        cbostationidtype.Visible = False

        lblaeskeywrap.Visible = False
        chkaeskeywrap.Visible = False
        lblaeskeywrap1.Visible = False

        lblmacdelimeter.Visible = False
        cbomacdelimeter.Visible = False

        dgradiusserver.Visible = False
        dgradiusacc.Visible = False
        dgldap.Visible = False
        lblstationidtype1.Visible = False
        butradiusnew.Visible = False
        butradiusapply.Visible = True
        butradiusback.Visible = True

        panelradiusauthentication.Visible = True
        panelradius.AutoScroll = True
        panelradiusauthentication.Top = lblradiusdescription.Top + lblradiusdescription.Height + 5
        panelradiusauthentication.Left = lblradiusdescription.Left
        panelradiusauthentication.Width = panelradius.Width
        panelradiusauthentication.Height = panelradius.Height
        panelradiusauthentication.AutoScroll = True

        ' Same mode test as the accounting form, keyed on the authentication heading texts.
        If lblradiusdescription.Text = "RADIUS Authentication Servers > Edit" Then
            lblserverind.Visible = True
            cboserverindex.Visible = False
        ElseIf lblradiusdescription.Text = "RADIUS Authentication Servers > New" Then
            lblserverind.Visible = False
            cboserverindex.Visible = True
        End If

        ' An edit keeps the stored address: update_radiusserver_authenticationdetails does not
        ' write it.
        txtserveripadd.ReadOnly = (lblradiusdescription.Text = "RADIUS Authentication Servers > Edit")
        lbluserobjecttype.Visible = False
        txtuserobjecttype.Visible = False
        lblsupportedrfc.Visible = True
        cboserverrfcsupport.Visible = True
        lblradiusmanagement.Visible = True
        chkmanagement.Visible = True
        lblkeywrap1.Visible = True
        lblkeywrap2.Visible = True
        chkkeywrap1.Visible = True
        lblipsec.Visible = True
        chkipsec.Visible = True
        lblnetworkuser.Visible = True
        chknetworkuser.Visible = True
        lblsharedsecretformat.Text = "Shared Secret Format"
        cbosharedsecretformat.Text = ""
        cbosharedsecretformat.Items.Clear()
        cbosharedsecretformat.Items.Add("ASCII")
        cbosharedsecretformat.Items.Add("Hex")
        cbosharedsecretformat.Size = New System.Drawing.Size(136, 23)
        cbosharedsecretformat.SelectedIndex = 0
        lblsharedsecret.Text = "Shared Secret"
        lblconfirmsharedsecret.Text = "Confirm Shared Secret"
        lblradiusserverstatus.Text = "Server Status"
        txtsharedsecret.PasswordChar = "*"c
        txtconfirmsharedsecret.PasswordChar = "*"c
        ' The fields are cleared last, so in Edit mode the stored record has to be loaded after
        ' this routine returns, as dgradiusserver_CellClick does.
        fillradiusserverindex_combo()
        set_radiuscombodefvalues()
        set_radiusauthcontrollocation()
        procto_clearradiusservercontrols()

    End Sub
    ''' <summary>
    ''' Every control gets absolute coordinates; nothing is chained. The key-wrap checkbox and its
    ''' two labels take the row at 160, which pushes the port row down to 205.
    ''' </summary>
    Private Sub set_radiusauthcontrollocation()
        lblserveripadd.Location = New Point(12, 41)
        txtserveripadd.Location = New Point(158, 41)
        lblsharedsecretformat.Location = New Point(12, 74)
        cbosharedsecretformat.Location = New Point(160, 71)
        lblsharedsecret.Location = New Point(12, 103)
        txtsharedsecret.Location = New Point(160, 100)
        lblconfirmsharedsecret.Location = New Point(12, 128)
        txtconfirmsharedsecret.Location = New Point(160, 128)
        lblkeywrap1.Location = New Point(12, 160)
        chkkeywrap1.Location = New Point(160, 165)
        lblkeywrap2.Location = New Point(181, 160)
        lblportnum.Location = New Point(12, 212)
        txtportnum.Location = New Point(160, 205)
        lblradiusserverstatus.Location = New Point(12, 241)
        cboserverstatus.Location = New Point(160, 233)
        lblsupportedrfc.Location = New Point(12, 272)
        cboserverrfcsupport.Location = New Point(160, 264)
        lblservertimeout.Location = New Point(12, 300)
        txtservertimeout.Location = New Point(160, 293)
        lblservertimeoutseconds.Location = New Point(243, 300)
        lblnetworkuser.Location = New Point(12, 322)
        chknetworkuser.Location = New Point(160, 321)
        lblradiusmanagement.Location = New Point(12, 347)
        chkmanagement.Location = New Point(160, 346)
        lblipsec.Location = New Point(12, 375)
        chkipsec.Location = New Point(160, 371)

    End Sub

    ''' <summary>
    ''' Sets the New defaults: empty address and secrets, the first format and status entries,
    ''' network user and management checked, IPsec unchecked. Each SelectedIndex = 0 throws
    ''' ArgumentOutOfRangeException on an empty combo.
    ''' </summary>
    Private Sub procto_clearradiusservercontrols()
        txtserveripadd.Text = ""
        cbosharedsecretformat.SelectedIndex = 0
        txtsharedsecret.Text = ""
        txtconfirmsharedsecret.Text = ""
        cboserverstatus.SelectedIndex = 0
        chknetworkuser.Checked = True
        chkmanagement.Checked = True
        chkipsec.Checked = False

    End Sub

    ''' <summary>
    ''' Opens the edit form only when the click lands in column 2 and that cell holds a positive
    ''' server index.
    ''' </summary>
    Private Sub dgradiusserver_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgradiusserver.CellClick
        Dim index As Integer = 0
        Dim servindex As Integer = 0
        If dgradiusserver.Rows.Count > 0 Then
            If dgradiusserver.CurrentCell.ColumnIndex = 2 Then
                index = dgradiusserver.CurrentRow.Index
                ' CInt throws on an empty or non-numeric cell, so a click there raises an error
                ' instead of opening the form.
                servindex = CInt(dgradiusserver.Rows(index).Cells(2).Value)
                If servindex > 0 Then
                    'if index is not null
                    lblserverind.Text = CStr(servindex)
                    ' A read-only TextBox normally turns grey; the white background keeps the
                    ' locked address looking like the other fields.
                    txtserveripadd.ReadOnly = True
                    txtserveripadd.BackColor = Color.White
                    ' The heading must read Edit before proctovisinvis_radiusauthnew runs; that
                    ' routine then shows lblserverind, hides the index dropdown and makes the
                    ' address read-only.
                    lblradiusdescription.Text = "RADIUS Authentication Servers > Edit"

                    ' proctovisinvis_radiusauthnew sets most of these visibility and panel values
                    ' again, so a layout change has to be made there too or it will be
                    ' overwritten.
                    lblstationidtype.Visible = False
                    cbostationidtype.Visible = False

                    lblaeskeywrap.Visible = False
                    chkaeskeywrap.Visible = False
                    lblaeskeywrap1.Visible = False

                    lblmacdelimeter.Visible = False
                    cbomacdelimeter.Visible = False

                    dgradiusserver.Visible = False
                    lblstationidtype1.Visible = False
                    butradiusnew.Visible = False
                    butradiusapply.Visible = True
                    butradiusback.Visible = True

                    panelradiusauthentication.Visible = True
                    panelradius.AutoScroll = True
                    panelradiusauthentication.Top = lblradiusdescription.Top + lblradiusdescription.Height + 5
                    panelradiusauthentication.Left = lblradiusdescription.Left
                    panelradiusauthentication.Width = panelradius.Width
                    panelradiusauthentication.Height = panelradius.Height
                    panelradiusauthentication.AutoScroll = True
                    cboserverindex.Visible = False
                    lblserverind.Visible = True

                    proctovisinvis_radiusauthnew()

                    ' Runs after the form routine has cleared the fields, so the loaded values
                    ' replace the defaults.
                    procto_fetch_radiusserverdetails(servindex)


                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads the tbl_radiusauthentication row for this index and gcurqid with userstatus true, and
    ''' copies it into the form. Only the first matching row is used; when there is none, the fields
    ''' keep the cleared defaults.
    ''' </summary>
    Private Sub procto_fetch_radiusserverdetails(ByVal intservind As Integer)
        Dim cmd As New OleDbCommand("select * from tbl_radiusauthentication where serv_index=" & intservind & " and qid=" & gcurqid & " and userstatus=yes", con)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            dr.Read()
            txtserveripadd.Text = dr.Item("server_address")
            cbosharedsecretformat.Text = dr.Item("sharedsecretformat")
            ' Both secret boxes get the stored value, so the confirmation matches when the record
            ' loads.
            txtsharedsecret.Text = dr.Item("sharedscrettext")
            txtconfirmsharedsecret.Text = dr.Item("sharedscrettext")
            ' Each Yes/No column is read into a Boolean, and a null column fails that conversion.
            ' True and False map to checkbox states, or to "Enabled" and "Disabled" for the status
            ' and RFC combos.
            Dim boolkeywrap As Boolean = dr.Item("keywrap")
            If boolkeywrap = True Then
                chkkeywrap1.Checked = True
            Else
                chkkeywrap1.Checked = False
            End If


            txtportnum.Text = dr.Item("portnum")
            Dim boolserverstatus As Boolean = dr.Item("serverstatus")
            If boolserverstatus = True Then
                cboserverstatus.Text = "Enabled"
            Else
                cboserverstatus.Text = "Disabled"
            End If

            Dim boolrfc As Boolean = dr.Item("supportrfc")
            If boolrfc = True Then
                cboserverrfcsupport.Text = "Enabled"
            Else
                cboserverrfcsupport.Text = "Disabled"
            End If

            txtservertimeout.Text = dr.Item("servertimeout")

            Dim boolnetwork As Boolean = dr.Item("networkuser")
            Dim boolmanagement As Boolean = dr.Item("management")
            Dim boolipsec As Boolean = dr.Item("ipsec")
            If boolnetwork = True Then
                chknetworkuser.Checked = True
            Else
                chknetworkuser.Checked = False
            End If

            If boolmanagement = True Then
                chkmanagement.Checked = True
            Else
                chkmanagement.Checked = False
            End If

            If boolipsec = True Then
                chkipsec.Checked = True
            Else
                chkipsec.Checked = False
            End If

        End If
        ' The reader is closed in both the found and not-found cases.
        dr.Close()

    End Sub
    ''' <summary>
    ''' Opens the WLAN edit view when column 0 is clicked and holds a positive profile id. The name,
    ''' SSID and type come from columns 2, 3 and 4 of that row.
    ''' </summary>
    Private Sub dgwlans_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgwlans.CellContentClick
        Dim strprofiletype As String
        Dim strprofilename As String
        Dim strssid As String
        Dim index As Integer = 0
        Dim profid As Integer = 0
        If dgwlans.Rows.Count > 0 Then
            If dgwlans.CurrentCell.ColumnIndex = 0 Then
                index = dgwlans.CurrentRow.Index
                profid = CInt(dgwlans.Rows(index).Cells(0).Value)
                If profid > 0 Then
                    strprofilename = CStr(dgwlans.Rows(index).Cells(2).Value)
                    strssid = CStr(dgwlans.Rows(index).Cells(3).Value)
                    strprofiletype = CStr(dgwlans.Rows(index).Cells(4).Value)
                    ' strwlanmode is set to "e" before the shared new-WLAN panel is shown.
                    strwlanmode = "e"
                    lblwlanprofname.Text = strprofilename
                    lblwlantype1.Text = "WLAN"
                    lblwlannew.Text = "WLANs  > Edit " & strprofilename
                    lblssid.Text = strssid
                    ' In edit mode the type, name, SSID and id inputs are hidden; the name and
                    ' SSID appear in labels instead.
                    lblwlantype.Visible = False
                    lblwlanprfname.Visible = False
                    lblwlanssid.Visible = False
                    lblwlanid.Visible = False
                    cbowlantype.Visible = False
                    txtwlanprofname.Visible = False
                    txtwlanssid.Visible = False
                    cbowlanid.Visible = False

                    tblwlans.Visible = False
                    panelwlannew.Visible = True
                    panelwlannew.Location = New Point(3, 3)
                    panelwlannew.Dock = DockStyle.Fill
                    ' The PSK controls are hidden and the PSK text is emptied before
                    ' procto_wlandetails loads the profile, so a previous profile's key is not
                    ' left showing.
                    cbopskformat.Visible = False
                    lblpskformat.Visible = False
                    txtpskformat.Visible = False
                    txtpskformat.Text = ""

                    tabwlan.Visible = True
                    tabwlan.Location = New Point(6, 43)
                    tabwlan.Width = panelwlannew.Width
                    tabwlan.Height = panelwlannew.Height
                    panelwlansadvanced.Dock = DockStyle.Fill
                    ' The profile is looked up by name, not by the id in column 0.
                    procto_fetch_wlandetails(strprofilename)
                    panelwlannew.AutoScroll = True
                    panelwlansadvanced.AutoScroll = True

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the interface edit panel when column 0 is clicked and holds a non-empty port name.
    ''' CStr throws if that cell is null.
    ''' </summary>
    Private Sub dgcontrollerinterface_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcontrollerinterface.CellContentClick
        Dim portname As String
        Dim index As Integer = 0
        If dgcontrollerinterface.Rows.Count > 0 Then
            If dgcontrollerinterface.CurrentCell.ColumnIndex = 0 Then
                index = dgcontrollerinterface.CurrentRow.Index
                portname = CStr(dgcontrollerinterface.Rows(index).Cells(0).Value)
                If portname <> "" Then
                    lblcontrollergeneral.Text = "Interfaces > Edit"
                    ButcontrollerBack.Visible = True

                    ButcontrollerBack.Text = "Back"
                    panelcontroller.Visible = True
                    panelcontroller.Location = New Point(3, 3)
                    panelcontroller.Dock = DockStyle.Fill
                    panelcontroller.AutoScroll = True
                    vis_inviscontroller_controls_interfaceedit()
                    dgcontrollerinterface.Visible = False
                    panelinterfaceedit.Visible = True

                    ' The edit panel is placed at lblcontrollername's position and given the full
                    ' size of panelcontroller.
                    panelinterfaceedit.Left = lblcontrollername.Left
                    panelinterfaceedit.Top = lblcontrollername.Top
                    panelinterfaceedit.Width = panelcontroller.Width
                    panelinterfaceedit.Height = panelcontroller.Height
                    panelinterfaceedit.AutoScroll = True
                    fetch_controller_interface_details_fordisplay(portname)

                End If
            End If

        Else
            'if number of rows =0
        End If
    End Sub

    ''' <summary>
    ''' Shows the WPA and WPA2 policy, encryption and key-management controls; the PSK format
    ''' controls are left as they are.
    ''' </summary>
    Private Sub procto_visible_wpalayer2seccontrols()
        lblwpaparameters.Visible = True
        lblwpapolicy.Visible = True
        lblwpa2policy.Visible = True
        lblwpa2encryption.Visible = True
        lblauthkeymgmt.Visible = True
        chkwpapolicy.Visible = True
        chkwpa2policy.Visible = True
        chkwpaaes.Visible = True
        chkwpatkip.Visible = True
        cboauthkeymgmt.Visible = True
    End Sub
    ''' <summary>
    ''' Hides everything the show routine shows, plus the three PSK format controls.
    ''' </summary>
    Private Sub procto_invisible_wpalayer2seccontrols()
        lblwpaparameters.Visible = False
        lblpskformat.Visible = False
        lblwpapolicy.Visible = False
        lblwpa2policy.Visible = False
        lblwpa2encryption.Visible = False
        lblauthkeymgmt.Visible = False
        chkwpapolicy.Visible = False
        chkwpa2policy.Visible = False
        chkwpaaes.Visible = False
        chkwpatkip.Visible = False
        cboauthkeymgmt.Visible = False
        cbopskformat.Visible = False
        txtpskformat.Visible = False
    End Sub


    ''' <summary>
    ''' Delete is swallowed in KeyDown and every typed character in KeyPress, so the text changes
    ''' only by picking from the list.
    ''' </summary>
    Private Sub cbomacdelimeter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbomacdelimeter.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Both branches set Handled, so every character, backspace included, is discarded;
    ''' cboserverindex, cboserverrfcsupport and cboserverstatus follow the same pattern.
    ''' </summary>
    Private Sub cbomacdelimeter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbomacdelimeter.KeyPress
        If e.KeyChar = ChrW(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub cboserverindex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboserverindex.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub

    Private Sub cboserverindex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboserverindex.KeyPress
        If e.KeyChar = ChrW(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub cboserverrfcsupport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboserverrfcsupport.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub

    Private Sub cboserverrfcsupport_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboserverrfcsupport.KeyPress
        If e.KeyChar = ChrW(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub cboserverstatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboserverstatus.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub


    Private Sub cboserverstatus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboserverstatus.KeyPress
        If e.KeyChar = ChrW(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub cbosharedsecretformat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosharedsecretformat.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only backspace (character 8) is discarded here; other typed characters still reach the
    ''' combo, unlike the fully locked combos above. cbostationidtype behaves the same way.
    ''' </summary>
    Private Sub cbosharedsecretformat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbosharedsecretformat.KeyPress
        If e.KeyChar = ChrW(8) Then
            e.Handled = True
        End If
    End Sub

    Private Sub cbostationidtype_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbostationidtype.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cbostationidtype_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbostationidtype.KeyPress
        If e.KeyChar = ChrW(8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Any click in column 0 opens the QoS edit fields for the current row. There is no value
    ''' check, unlike the other grids.
    ''' </summary>
    Private Sub dgqosprofile_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgqosprofile.CellContentClick
        Dim index As Integer
        If dgqosprofile.Rows.Count > 0 Then
            If dgqosprofile.CurrentCell.ColumnIndex = 0 Then
                dgqosprofile.Visible = False
                butqosapply.Visible = True
                butqosback.Visible = True
                butqosreset.Visible = True
                lblqosprofileedit.Text = "Edit QoS Profile"
                lblqosprofname.Visible = True
                lblqosprofilename.Visible = True
                lblqosdescp.Visible = True
                txtqosprofdescription.Visible = True
                lblqosprotocol.Visible = True
                cboqosprotocol.Visible = True
                procto_alignqoslabelcontrols()
                index = dgqosprofile.CurrentRow.Index
                lblqosprofilename.Text = CStr(dgqosprofile.Rows(index).Cells(0).Value)
                txtqosprofdescription.Text = CStr(dgqosprofile.Rows(index).Cells(1).Value)
                ' The protocol is read from the Tag of the column 1 cell, not from a visible
                ' column.
                cboqosprotocol.Text = CStr(dgqosprofile.Rows(index).Cells(1).Tag)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Walks the current qid's question/answer rows. For each row whose userans is "UA", it clears
    ''' the table named in tblname: it deletes that qid's rows from the WLAN, interface and RADIUS
    ''' tables, and rewrites every QoS profile instead of deleting.
    ''' </summary>
    Private Sub procto_delete_wireless_details()
        Dim cmd As New OleDbCommand("select * from tbl_wirelesscontroller_qusans where qid=" & gcurqid, con)
        Dim dr As OleDbDataReader
        ' The open reader dr keeps its rows even though cmd is replaced inside the loop; the
        ' deletes and the nested readers all run on con while dr is open.
        dr = cmd.ExecuteReader
        Dim tblname As String
        Dim fldtype As String
        Dim userans As String
        Dim intpriority As Integer
        'fetch all field with userans column as "UA"
        'check the table name
        'delete recrds from the respective table
        While dr.Read
            tblname = dr.Item("tblname")
            fldtype = dr.Item("fieldtype")
            userans = dr.Item("userans")
            intpriority = dr.Item("qid")
            If userans = "UA" Then
                If tblname = "tbl_wlans" Then
                    ' "delete * from" is Access SQL syntax, which the Jet/ACE provider accepts.
                    cmd = New OleDbCommand("delete * from tbl_wlans where qid=" & gcurqid, con)
                    cmd.ExecuteNonQuery()
                ElseIf tblname = "tbl_qosprofile" Then
                    update_qosproftable()
                ElseIf tblname = "tbl_controller_interfacedetails" Then
                    cmd = New OleDbCommand("delete * from tbl_controller_interfacedetails where qid=" & gcurqid, con)
                    cmd.ExecuteNonQuery()
                ElseIf tblname = "tbl_radiusauthentication" Then
                    cmd = New OleDbCommand("delete * from tbl_radiusauthentication where qid=" & gcurqid, con)
                    cmd.ExecuteNonQuery()

                End If
                ' This runs once per "UA" row, not once in total. With three such rows,
                ' update_wlantable walks the table three times and repeats its inserts.
                update_wlantable()
            End If
        End While
        dr.Close()

    End Sub
    ''' <summary>
    ''' Resets every row of tbl_qosprofile, with no qid filter. It sets a fixed description for
    ''' bronze, gold, platinum and silver, protocol type "NA" and AnsCor False.
    ''' </summary>
    Private Sub update_qosproftable()
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        'fetch qos prof name
        'set qos descp eliminate profnames
        Dim strprofname As String
        Dim strdescps As String = ""
        Dim strqosprotstype As String = "NA"
        Dim bolansco As Boolean = False
        cmd = New OleDbCommand("select * from tbl_qosprofile", con)
        dr = cmd.ExecuteReader
        'reset the values

        While dr.Read

            ' The profile name is taken from the second column by position.
            strprofname = dr.Item(1)
            ' strdescps is not reset for each row, so an unknown name inherits the previous row's
            ' description. For example, if the rows are gold then foo, foo gets "For Video
            ' Applications"; if the first row is unknown, it gets "".
            If strprofname = "bronze" Then
                strdescps = "For Background"
            ElseIf strprofname = "gold" Then
                strdescps = "For Video Applications"
            ElseIf strprofname = "platinum" Then
                strdescps = "For Voice Applications"
            ElseIf strprofname = "silver" Then
                strdescps = "For Best Effort"
            End If
            ' OleDb binds ? placeholders by position and ignores the parameter names, so the
            ' AddWithValue calls must stay in the same order as the placeholders.
            cmd = New OleDbCommand("update tbl_qosprofile set qos_description=?,qos_prottype=?,AnsCor=? where qos_profname=?", con)
            cmd.Parameters.AddWithValue("@qos_description", strdescps)
            cmd.Parameters.AddWithValue("@qos_prottype", strqosprotstype)
            cmd.Parameters.AddWithValue("@AnsCor", bolansco)
            cmd.Parameters.AddWithValue("@qos_profname", strprofname)
            cmd.ExecuteNonQuery()
        End While
        dr.Close()

    End Sub
    ''' <summary>
    ''' Re-reads the current qid's rows and calls an insert routine chosen by table name and field
    ''' type. Rows that match no branch are skipped.
    ''' </summary>
    Private Sub update_wlantable()
        Dim cmd As New OleDbCommand("select * from tbl_wirelesscontroller_qusans where qid=" & gcurqid, con)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        Dim tblname As String
        Dim fldtype As String
        Dim intpriority As Integer
        While dr.Read
            tblname = dr.Item("tblname")
            fldtype = dr.Item("fieldtype")
            ' The value passed on comes from the first column by position, whereas
            ' procto_delete_wireless_details reads its value from the qid column.
            intpriority = dr.Item(0)
            If tblname = "tbl_wlans" And fldtype = "remove" Then
                insertinto_wlantable_removewlan(intpriority)
            ElseIf tblname = "tbl_wlans" And fldtype = "enabledisable" Then
                insertinto_wlantable_enabledisable(intpriority)
            ElseIf tblname = "tbl_controller_interfacedetails" Then
                insertinto_wlantable_removewlan(intpriority)
            End If
        End While
        dr.Close()
    End Sub
End Class
