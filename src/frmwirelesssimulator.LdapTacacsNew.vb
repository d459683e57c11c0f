' Drives the edit and list screens for local net users, RADIUS accounting servers, LDAP servers
' and TACACS+ servers inside the simulator form. Grid click handlers switch panels, labels and
' buttons into an edit layout, then read one row by key through the shared OleDb connection con
' and copy its columns into the form's controls. The LDAP screen reuses the RADIUS authentication
' panel's controls, relabelling and repositioning them, so proctovisinvis_ldapnew must run before
' procto_fetch_ldapdetails fills them. For TACACS+, the form field straaaservertype picks one of
' three tables, and buttacacsnew switches its caption between "New" and "Apply" to run a two-step
' flow whose insert-or-update branch is chosen from the header text in lbltacacsdes.
Imports System.Data.OleDb

Imports System.Drawing.Drawing2D
Partial Public Class frmwirelesssimulator

    ''' <summary>
    ''' Opens a local net user for editing, but only for a click in column 0, which holds the
    ''' username used as the lookup key; clicks in any other column do nothing.
    ''' </summary>
    Private Sub dglocalnetusers_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dglocalnetusers.CellContentClick
        Dim strusername As String
        Dim introwind As Integer = 0
        If dglocalnetusers.Rows.Count > 0 Then
            If dglocalnetusers.CurrentCell.ColumnIndex = 0 Then
                introwind = dglocalnetusers.CurrentRow.Index
                ' A blank cell gives Nothing, and VB string comparison treats Nothing as equal to
                ' "", so a click on an empty row stops at the check below.
                strusername = dglocalnetusers.Rows(introwind).Cells(0).Value

                If (strusername <> "") Then
                    lbllocalnetusers.Text = "Local Net Users > Edit"
                    butlocnetusernew.Text = "Back"
                    dglocalnetusers.Visible = False
                    panellocalnetusers1.Visible = True
                    panellocalnetusers1.Location = New Point(20, 62)

                    ' The username is the key that fetch_localnetuserdetails_foredit searches on,
                    ' so it is locked while editing; no border and a Snow background make it read
                    ' like a label.
                    txtnetusername.ReadOnly = True
                    txtnetusername.BorderStyle = BorderStyle.None
                    txtnetusername.BackColor = Color.Snow
                    ' The fetch below never sets the EAP certificate issuer, so every edit starts
                    ' with the first issuer selected.
                    cboeapcertissuer.SelectedIndex = 0
                    ' If no active row matches, the fields keep whatever values they already held.
                    fetch_localnetuserdetails_foredit(strusername)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the active row (userstatus=yes) for one username within the current gcurqid; if
    ''' several rows match, only the first is read. The connection con must already be open, and the
    ''' reader is closed before returning.
    ''' </summary>
    Private Sub fetch_localnetuserdetails_foredit(ByVal strusername As String)
        ' gcurqid is joined into the command text, while the username goes in as the single
        ' positional ? parameter; OleDb binds ? parameters by order, not by name.
        Dim cmdstudet As OleDbCommand = New OleDbCommand("select * from tbl_localnetusers where qid=" & gcurqid & " and localnetusername=? and userstatus=yes", con)
        cmdstudet.Parameters.AddWithValue("?", strusername)
        Dim drstdet As OleDbDataReader = cmdstudet.ExecuteReader
        If drstdet.HasRows Then
            drstdet.Read()
            Dim strpassword As String
            txtnetusername.Text = strusername


            ' The stored password goes into both the password and confirm boxes, so the two start
            ' out equal.
            strpassword = drstdet("localnetpassword")
            txtnetpassword.Text = strpassword
            txtnetconfirmpassword.Text = strpassword

            Dim boolguest As Boolean
            boolguest = drstdet("localnetguestuser")
            If boolguest = True Then
                chknetguestuser.Checked = True
            Else
                chknetguestuser.Checked = False
            End If
            Dim strwanprofile As String
            strwanprofile = drstdet("localnetwanprofile")
            ' A stored "NA" is not shown, and the combo keeps its current text rather than being
            ' cleared, unlike the description below, which is blanked for "NA".
            If (strwanprofile <> "NA") Then
                cbonetwanprofile.Text = strwanprofile
            End If

            Dim strdes As String
            strdes = drstdet("localnetdescription")
            ' "NA" is shown as an empty description box.
            If (strdes = "NA") Then
                txtnetdescription.Text = ""
            Else
                txtnetdescription.Text = strdes
            End If

        End If
        drstdet.Close()
    End Sub

    ''' <summary>
    ''' Swallowing Delete stops the user from erasing the combo's text.
    ''' </summary>
    Private Sub cbopreauthacl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbopreauthacl.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Both branches mark the key handled, so every typed character, Backspace included, is
    ''' discarded. Together with the KeyDown handler, the text can change only by picking a list
    ''' item.
    ''' </summary>
    Private Sub cbopreauthacl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cbopreauthacl.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.Chr(Keys.Back) Then

            e.Handled = True
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same Delete blocking as for cbopreauthacl, applied to the web auth type combo.
    ''' </summary>
    Private Sub Cbowebauthtype_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbowebauthtype.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Every character is discarded here too, so the web auth type can only be chosen from the
    ''' list.
    ''' </summary>
    Private Sub Cbowebauthtype_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cbowebauthtype.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.Chr(Keys.Back) Then

            e.Handled = True
        Else
            e.Handled = True
        End If

    End Sub


    ''' <summary>
    ''' Opens a RADIUS accounting server for editing when column 1, which holds the server index, is
    ''' clicked. The index must be above 0: a blank cell converts to 0 and is ignored.
    ''' </summary>
    Private Sub dgradiusacc_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgradiusacc.CellClick

        Dim rowindex As Integer = 0
        Dim servind As Integer = 0
        If dgradiusacc.Rows.Count > 0 Then

            If dgradiusacc.CurrentCell.ColumnIndex = 1 Then
                rowindex = dgradiusacc.CurrentRow.Index
                servind = dgradiusacc.Rows(rowindex).Cells(1).Value
                If servind > 0 Then
                    ' The fixed index is shown in lblserverind, and cboserverindex is hidden
                    ' further down, so an edit cannot change which server it targets.
                    lblserverind.Text = servind
                    txtserveripadd.ReadOnly = True
                    txtserveripadd.BackColor = Color.White
                    lblradiusdescription.Text = "RADIUS Accounting Servers" & " > " & "Edit"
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
                    ' The edit panel sits 5 px under the header label and takes panelradius's full
                    ' size; AutoScroll on both panels lets the taller form scroll.
                    panelradiusauthentication.Top = lblradiusdescription.Top + lblradiusdescription.Height + 5
                    panelradiusauthentication.Left = lblradiusdescription.Left
                    panelradiusauthentication.Width = panelradius.Width
                    panelradiusauthentication.Height = panelradius.Height
                    panelradiusauthentication.AutoScroll = True
                    cboserverindex.Visible = False
                    lblserverind.Visible = True
                    ' The layout call runs before the fetch, so the stored values are the last
                    ' ones written to the controls.
                    proctovisinvis_radiusaccnew()
                    procto_fetch_radiusserveraccdetails(servind)

                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Reads one tbl_radiusaccounting row by serv_index into the shared RADIUS controls; if no row
    ''' matches, the controls are left unchanged. The reader is closed on both paths.
    ''' </summary>
    Private Sub procto_fetch_radiusserveraccdetails(ByVal intservind As Integer)


        Dim cmdradius As OleDbCommand = New OleDbCommand("select * from tbl_radiusaccounting where serv_index=" & intservind, con)
        Dim drradius As OleDbDataReader = cmdradius.ExecuteReader
        If drradius.HasRows Then
            drradius.Read()

            txtserveripadd.Text = drradius("server_address")

            cbosharedsecretformat.Text = drradius("sharedsecretformat")
            txtsharedsecret.Text = drradius("sharedscrettext")
            txtconfirmsharedsecret.Text = drradius("sharedscrettext")
            ' Both secret boxes are masked here, whereas the LDAP path clears PasswordChar because
            ' the same boxes then hold a DN and an attribute.
            txtsharedsecret.PasswordChar = "*"
            txtconfirmsharedsecret.PasswordChar = "*"
            txtportnum.Text = drradius("portnum")
            ' The Boolean status becomes the combo text "Enabled" or "Disabled"; exactly one of
            ' the two is always set.
            Dim boolserverstatus As Boolean = drradius("serverstatus")
            If boolserverstatus = True Then
                cboserverstatus.Text = "Enabled"
            Else
                cboserverstatus.Text = "Disabled"
            End If
            txtservertimeout.Text = drradius("servertimeout")

            Dim boolnetworkuser As Boolean = drradius("networkuser")
            Dim boolipsec As Boolean = drradius("ipsec")

            If boolnetworkuser = True Then
                chknetworkuser.Checked = True
            Else
                chknetworkuser.Checked = False

            End If

            If boolipsec = True Then
                chkipsec.Checked = True
            Else
                chkipsec.Checked = False
            End If

        End If
        drradius.Close()
    End Sub


    ''' <summary>
    ''' Switches the main area to the LDAP list. Every other top-level panel is hidden, and
    ''' panelradius is docked to fill the space.
    ''' </summary>
    Private Sub procto_enable_ldap_controls()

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

        ' These combos are hidden on the LDAP screens but still get their default selections, 0
        ' and 1.
        cbostationidtype.SelectedIndex = 0
        cbomacdelimeter.SelectedIndex = 1
        procto_visible_ldapcontrols()
    End Sub

    ''' <summary>
    ''' Puts the RADIUS panel into LDAP list mode: the edit panel and RADIUS grids are hidden,
    ''' dgldap is shown 20 px under the header, and only the New button is offered.
    ''' </summary>
    Private Sub procto_visible_ldapcontrols()
        panelradiusauthentication.Visible = False
        lblradiusdescription.Text = "LDAP Servers"
        lblstationidtype.Visible = False
        cbostationidtype.Visible = False
        lblaeskeywrap.Visible = False
        chkaeskeywrap.Visible = False
        lblaeskeywrap1.Visible = False
        lblmacdelimeter.Visible = False
        cbomacdelimeter.Visible = False
        dgradiusserver.Visible = False
        dgradiusacc.Visible = False
        butradiusapply.Visible = False
        dgldap.Visible = True
        dgldap.Left = lblradiusdescription.Left
        dgldap.Top = lblradiusdescription.Top + lblradiusdescription.Height + 20
        dgldap.Size = New Size(371, 132)

        lblstationidtype1.Visible = False
        butradiusback.Visible = False
        butradiusnew.Visible = True

        ' The grid is rebuilt each time this list view is entered, so it reflects tbl_ldap as it
        ' is now.
        display_radiusserver_detailsingridforldap()

    End Sub

    ''' <summary>
    ''' Rebuilds dgldap from every tbl_ldap row in reader order: index in cell 0, address in cell 1,
    ''' a fixed port text in cell 3 and status text in cell 4. intcount starts at the Integer
    ''' default of 0 and follows the row just added; for example, the third record read fills grid
    ''' row 2.
    ''' </summary>
    Private Sub display_radiusserver_detailsingridforldap()
        Dim cmdradius As OleDbCommand = New OleDbCommand("select * from tbl_ldap ", con)
        Dim drradius As OleDbDataReader = cmdradius.ExecuteReader
        Dim intcount As Integer
        dgldap.Rows.Clear()
        Do While drradius.Read
            dgldap.Rows.Add()
            Dim intservind As Integer = drradius("serv_index")

            Dim strserveripadd As String = drradius("server_address")
            Dim strsimplebind As String = drradius("simple_bind")
            Dim boolserverstatus As Boolean = drradius("serverstatus")
            dgldap.Rows(intcount).Cells(0).Value = intservind
            dgldap.Rows(intcount).Cells(1).Value = strserveripadd

            ' The port column always shows "389", whatever portnum is stored; the edit form shows
            ' the stored port instead.
            dgldap.Rows(intcount).Cells(3).Value = "389"


            ' A Boolean has only these two values, so one branch always writes the status cell.
            If boolserverstatus = True Then
                dgldap.Rows(intcount).Cells(4).Value = "Enabled"
            ElseIf boolserverstatus = False Then
                dgldap.Rows(intcount).Cells(4).Value = "Disabled"
            End If

            intcount = intcount + 1
        Loop

        drradius.Close()
    End Sub



    ''' <summary>
    ''' Opens an LDAP server for editing when column 0, which holds the server index, is clicked.
    ''' The header is set to "LDAP Servers &gt; Edit" before proctovisinvis_ldapnew runs, because
    ''' that method reads the header text to decide whether to show the fixed index label or the
    ''' index combo, and whether the address is read-only.
    ''' </summary>
    Private Sub dgldap_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgldap.CellClick

        Dim rowindex, servind As Integer

        rowindex = 0
        servind = 0
        If dgldap.Rows.Count > 0 Then

            If dgldap.CurrentCell.ColumnIndex = 0 Then
                rowindex = dgldap.CurrentRow.Index
                servind = dgldap.Rows(rowindex).Cells(0).Value
                ' A blank cell converts to 0, so the check skips empty rows.
                If servind > 0 Then
                    lblserverind.Text = dgldap.Rows(rowindex).Cells(0).Value
                    txtserveripadd.ReadOnly = True
                    txtserveripadd.BackColor = Color.White
                    lblradiusdescription.Text = "LDAP Servers" & " > " & "Edit"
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
                    ' This call relabels the shared controls, resets the Simple Bind combo and
                    ' ends with procto_clearradiusservercontrols. Running the fetch after it makes
                    ' the stored values the ones left showing.
                    proctovisinvis_ldapnew()

                    procto_fetch_ldapdetails(servind)

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Turns the RADIUS authentication form into the LDAP form for both New and Edit, with the
    ''' header text telling them apart. RADIUS-only fields are hidden, the shared secret format
    ''' combo becomes Simple Bind, the secret boxes become User Base DN and User Attribute, and the
    ''' user object type row is shown. Finally the rows are stacked again.
    ''' </summary>
    Private Sub proctovisinvis_ldapnew()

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

        ' An edit shows the fixed index and keeps the stored address, as dgldap_CellClick set them.
        lblserverind.Visible = (lblradiusdescription.Text = "LDAP Servers > Edit")
        cboserverindex.Visible = Not (lblradiusdescription.Text = "LDAP Servers > Edit")
        txtserveripadd.ReadOnly = (lblradiusdescription.Text = "LDAP Servers > Edit")
        ' Index choices and defaults are filled first; the RADIUS-only rows are then hidden after
        ' them.
        fillradiusserverindex_combo()
        set_radiuscombodefvalues()
        lblsupportedrfc.Visible = False
        cboserverrfcsupport.Visible = False
        lblradiusmanagement.Visible = False
        chkmanagement.Visible = False
        lblkeywrap1.Visible = False
        lblkeywrap2.Visible = False
        chkkeywrap1.Visible = False
        lblipsec.Visible = False
        chkipsec.Visible = False
        lblnetworkuser.Visible = False
        chknetworkuser.Visible = False

        lblsharedsecretformat.Text = "Simple Bind"
        cbosharedsecretformat.Text = ""
        ' The item list is replaced, so only Anonymous and Authenticated can be chosen.
        ' SelectedIndex 0 makes Anonymous the default until a fetch sets the stored text.
        cbosharedsecretformat.Items.Clear()
        cbosharedsecretformat.Items.Add("Anonymous")
        cbosharedsecretformat.Items.Add("Authenticated")
        cbosharedsecretformat.Size = New Size(136, 23)
        cbosharedsecretformat.SelectedIndex = 0
        lblsharedsecret.Text = "User Base DN"
        lblconfirmsharedsecret.Text = "User Attribute"
        lblradiusserverstatus.Text = "Enable Server Status"
        lbluserobjecttype.Visible = True
        txtuserobjecttype.Visible = True
        txtsharedsecret.PasswordChar = ""
        txtconfirmsharedsecret.PasswordChar = ""
        ' Positions are recomputed after the relabelling, because hidden RADIUS rows would
        ' otherwise leave gaps.
        set_ldapcontrolslocation()

        procto_clearradiusservercontrols()

    End Sub

    ''' <summary>
    ''' Stacks the LDAP rows under the server address row. Each label is placed 22 px below the
    ''' previous label (20 px for the first), and each input 15 px below the previous input. For
    ''' example, with lblserveripadd at Top 10 and Height 15, lblportnum lands at 10+15+20 = 45.
    ''' Because each row is chained to the one above, moving the address row moves every row.
    ''' </summary>
    Private Sub set_ldapcontrolslocation()
        'Port Num
        lblportnum.Left = lblserveripadd.Left
        lblportnum.Top = lblserveripadd.Top + lblserveripadd.Height + 20
        txtportnum.Left = txtserveripadd.Left
        txtportnum.Top = txtserveripadd.Top + txtserveripadd.Height + 15

        'Shared Secret Formart
        lblsharedsecretformat.Left = lblportnum.Left
        lblsharedsecretformat.Top = lblportnum.Top + lblportnum.Height + 22
        cbosharedsecretformat.Left = txtportnum.Left
        cbosharedsecretformat.Top = txtportnum.Top + txtportnum.Height + 15

        'Shared Secret
        lblsharedsecret.Left = lblsharedsecretformat.Left
        lblsharedsecret.Top = lblsharedsecretformat.Top + lblsharedsecretformat.Height + 22
        txtsharedsecret.Left = cbosharedsecretformat.Left
        txtsharedsecret.Top = cbosharedsecretformat.Top + cbosharedsecretformat.Height + 15


        'Confirm Shared Secret
        lblconfirmsharedsecret.Left = lblsharedsecret.Left
        lblconfirmsharedsecret.Top = lblsharedsecret.Top + lblsharedsecret.Height + 22
        txtconfirmsharedsecret.Left = txtsharedsecret.Left
        txtconfirmsharedsecret.Top = txtsharedsecret.Top + txtsharedsecret.Height + 15

        'User Object Type
        lbluserobjecttype.Left = lblconfirmsharedsecret.Left
        lbluserobjecttype.Top = lblconfirmsharedsecret.Top + lblconfirmsharedsecret.Height + 22
        txtuserobjecttype.Left = txtconfirmsharedsecret.Left
        txtuserobjecttype.Top = txtconfirmsharedsecret.Top + txtconfirmsharedsecret.Height + 15

        'Server Timeout
        lblservertimeout.Left = lbluserobjecttype.Left
        lblservertimeout.Top = lbluserobjecttype.Top + lbluserobjecttype.Height + 22
        txtservertimeout.Left = txtuserobjecttype.Left
        txtservertimeout.Top = txtuserobjecttype.Top + txtuserobjecttype.Height + 15
        ' The "seconds" label sits 5 px lower than the timeout box, directly against its right
        ' edge.
        lblservertimeoutseconds.Top = txtservertimeout.Top + 5
        lblservertimeoutseconds.Left = txtservertimeout.Left + txtservertimeout.Width

        'Server Status
        lblradiusserverstatus.Left = lblservertimeout.Left
        lblradiusserverstatus.Top = lblservertimeout.Top + lblservertimeout.Height + 22
        cboserverstatus.Left = txtservertimeout.Left
        cboserverstatus.Top = txtservertimeout.Top + txtservertimeout.Height + 15

    End Sub

    ''' <summary>
    ''' Reads one tbl_ldap row by serv_index into the relabelled controls: simple_bind goes to the
    ''' Simple Bind combo, user_basedn and user_attribute to the two former secret boxes. If no row
    ''' matches, nothing changes. The reader is closed on both paths.
    ''' </summary>
    Private Sub procto_fetch_ldapdetails(ByVal intservind As Integer)


        Dim cmdradius As OleDbCommand = New OleDbCommand("select * from tbl_ldap where serv_index=" & intservind, con)
        Dim drradius As OleDbDataReader = cmdradius.ExecuteReader
        If drradius.HasRows Then
            drradius.Read()

            txtserveripadd.Text = drradius("server_address")
            cbosharedsecretformat.Text = drradius("simple_bind")
            txtsharedsecret.Text = drradius("user_basedn")
            txtconfirmsharedsecret.Text = drradius("user_attribute")
            txtuserobjecttype.Text = drradius("user_object_type")
            txtsharedsecret.PasswordChar = ""
            txtconfirmsharedsecret.PasswordChar = ""
            ' The stored port is shown here, unlike the grid, which always shows 389.
            txtportnum.Text = drradius("portnum")

            Dim boolserverstatus As Boolean = drradius("serverstatus")
            If boolserverstatus = True Then
                cboserverstatus.Text = "Enabled"
            Else
                cboserverstatus.Text = "Disabled"
            End If
            txtservertimeout.Text = drradius("servertimeout")

        End If
        drradius.Close()
    End Sub
    ''' <summary>
    ''' Switches the main area to the TACACS+ list for the current straaaservertype. The new-server
    ''' panel is hidden, the grid is refilled, and the header names the server type.
    ''' </summary>
    Private Sub proctoenable_tacacscontrols()
        procto_vis_inviscontrols()
        paneltacacs.Visible = True
        paneltacacs.Location = New Point(3, 3)
        paneltacacs.Dock = DockStyle.Fill
        paneltacacsnew.Visible = False
        dgtacacs.Visible = True
        dgtacacs.Size = New Size(451, 130)

        cbotacacsserverstatus.SelectedIndex = 0

        cbotacacsserverstatus.SelectedIndex = 0
        cbotacacssecretformat.SelectedIndex = 0

        buttacacsback.Visible = False
        buttacacsnew.Visible = True
        buttacacsnew.Text = "New"
        ' The grid is refilled before the header is set.
        proctodisplay_tacacs_detailsongrid()
        ' straaaservertype selects which of the three TACACS+ tables and titles is in use. Any other
        ' value leaves the header unchanged.
        If straaaservertype = "tauth" Then
            lbltacacsdes.Text = "TACACS+ Authentication Servers"
        ElseIf straaaservertype = "tacc" Then
            lbltacacsdes.Text = "TACACS+ Accounting Servers"
        ElseIf straaaservertype = "tauthor" Then
            lbltacacsdes.Text = "TACACS+ Authorization Servers"
        End If

    End Sub

    Private Sub cbotacacsservindex_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbotacacsservindex.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cbotacacsservindex_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cbotacacsservindex.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub cbotacacsserverstatus_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbotacacsserverstatus.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cbotacacsserverstatus_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cbotacacsserverstatus.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.Chr(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs a two-step flow on one button. On "New", it refuses a fourth entry, offers the free
    ''' indexes and shows the form with default values. On "Apply", it validates, writes through
    ''' insertupdatetacacsdetails and returns to the refreshed grid. Any other caption does nothing.
    ''' </summary>
    Private Sub buttacacsnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttacacsnew.Click


        If buttacacsnew.Text = "New" Then

            Dim intentries As Integer = check_numofentries()
            ' The limit of 3 matches the index range 1 to 3 that proctofill_tacacsservind offers.
            If intentries >= 3 Then
                MsgBox("Cant create more than 3 entries")
                Exit Sub
            End If

            proctofill_tacacsservind()
            buttacacsnew.Text = "Apply"
            buttacacsback.Visible = True
            dgtacacs.Visible = False
            paneltacacsnew.Visible = True

            paneltacacsnew.AutoScroll = True

            paneltacacsnew.Size = New Size(392, 248)

            paneltacacsnew.Location = New Point(35, 52)
            cbotacacsserverstatus.SelectedIndex = 0
            cbotacacsservindex.SelectedIndex = 0
            cbotacacssecretformat.SelectedIndex = 0
            ' Integer values are converted to the text "5" and "49"; these are the defaults for
            ' timeout and port on a new server.
            txttacacsservertimeout.Text = 5
            txttacacsportnum.Text = 49
            txttacacsportnum.ReadOnly = False
            txttacacsserveradd.Text = ""
            txttacacsserveradd.ReadOnly = False
            txttacacssharedsecret.Text = ""
            txttacacsconfirmsharedsecret.Text = ""
            cbotacacsservindex.Visible = True
            lbltacacsserverind.Visible = False
            ' The " > New" suffix is what insertupdatetacacsdetails later reads to choose an
            ' insert.
            If straaaservertype = "tauth" Then
                lbltacacsdes.Text = "TACACS+ Authentication Servers" & " > " & "New"
            ElseIf straaaservertype = "tacc" Then
                lbltacacsdes.Text = "TACACS+ Accounting Servers" & " > " & "New"
            ElseIf straaaservertype = "tauthor" Then
                lbltacacsdes.Text = "TACACS+ Authorization Servers" & " > " & "New"
            End If
        ElseIf buttacacsnew.Text = "Apply" Then
            ' When validation fails, the form stays open with the Apply caption, so the user can
            ' correct the entry and press again.
            If validate_tacacsdetails() = False Then
                Exit Sub
            End If
            ' The write happens before the list is shown again, so the refreshed grid includes the
            ' change.
            insertupdatetacacsdetails()
            buttacacsnew.Text = "New"
            buttacacsback.Visible = False
            dgtacacs.Visible = True
            dgtacacs.Location = New Point(35, 54)
            dgtacacs.Size = New Size(451, 130)
            paneltacacsnew.Visible = False
            proctodisplay_tacacs_detailsongrid()
        End If

    End Sub

    ''' <summary>
    ''' Chooses insert or update only from the exact header text. For example, "TACACS+ Accounting
    ''' Servers &gt; Edit" leads to an update. Any other text writes nothing, although the caller
    ''' still returns to the list.
    ''' </summary>
    Private Sub insertupdatetacacsdetails()
        Dim strdes As String
        strdes = lbltacacsdes.Text
        If strdes = "TACACS+ Authentication Servers" & " > " & "New" Or strdes = "TACACS+ Accounting Servers" & " > " & "New" Or strdes = "TACACS+ Authorization Servers" & " > " & "New" Then
            savetacacsserverdetails()
        ElseIf strdes = "TACACS+ Authentication Servers" & " > " & "Edit" Or strdes = "TACACS+ Accounting Servers" & " > " & "Edit" Or strdes = "TACACS+ Authorization Servers" & " > " & "Edit" Then
            updatetacacsserverdetails()
        End If
    End Sub

    ''' <summary>
    ''' Inserts the new server into the table for the current straaaservertype. The text values are
    ''' passed as strings, and the provider converts them to the column types.
    ''' </summary>
    Private Sub savetacacsserverdetails()
        Dim strtablename As String
        strtablename = ""
        ' If straaaservertype is none of the three codes, the table name stays empty and the command
        ' text cannot run.
        If straaaservertype = "tauth" Then
            strtablename = "tbl_tacacsauthentication"
        ElseIf straaaservertype = "tacc" Then
            strtablename = "tbl_tacacsaccounting"
        ElseIf straaaservertype = "tauthor" Then
            strtablename = "tbl_tacacsauthorization"
        End If
        Dim cmdtacacs As OleDbCommand

        Dim boolserverstatus As Boolean
        If cbotacacsserverstatus.Text = "Enabled" Then
            boolserverstatus = True
        Else
            boolserverstatus = False
        End If
        ' The seven ? parameters bind by position, so the order of the AddWithValue calls must
        ' follow the column list exactly.
        cmdtacacs = New OleDbCommand("insert into " & strtablename & "(serv_index,server_address,sharedsecretformat,sharedsecrettext,portnum,serverstatus,servertimeout) values(?,?,?,?,?,?,?)", con)
        cmdtacacs.Parameters.AddWithValue("?", cbotacacsservindex.Text)
        cmdtacacs.Parameters.AddWithValue("?", txttacacsserveradd.Text)
        cmdtacacs.Parameters.AddWithValue("?", cbotacacssecretformat.Text)
        cmdtacacs.Parameters.AddWithValue("?", txttacacssharedsecret.Text)
        cmdtacacs.Parameters.AddWithValue("?", txttacacsportnum.Text)
        cmdtacacs.Parameters.AddWithValue("?", boolserverstatus)
        cmdtacacs.Parameters.AddWithValue("?", txttacacsservertimeout.Text)
        cmdtacacs.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' An edit writes only the shared secret, status and timeout; the address, secret format and
    ''' port stay as stored.
    ''' </summary>
    Private Sub updatetacacsserverdetails()
        Dim strtablename As String
        strtablename = ""
        If straaaservertype = "tauth" Then
            strtablename = "tbl_tacacsauthentication"
        ElseIf straaaservertype = "tacc" Then
            strtablename = "tbl_tacacsaccounting"
        ElseIf straaaservertype = "tauthor" Then
            strtablename = "tbl_tacacsauthorization"
        End If
        Dim cmdtacacs As OleDbCommand

        Dim boolserverstatus As Boolean
        If cbotacacsserverstatus.Text = "Enabled" Then
            boolserverstatus = True
        Else
            boolserverstatus = False
        End If
        ' The three SET values come first and the key last, matching the order of the ? markers.
        cmdtacacs = New OleDbCommand("update " & strtablename & " set sharedsecrettext=?,serverstatus=?,servertimeout=? where serv_index=?", con)
        cmdtacacs.Parameters.AddWithValue("?", txttacacssharedsecret.Text)
        cmdtacacs.Parameters.AddWithValue("?", boolserverstatus)
        cmdtacacs.Parameters.AddWithValue("?", txttacacsservertimeout.Text)
        ' Only the server being edited: dgtacacs_CellClick put its index into lbltacacsserverind.
        cmdtacacs.Parameters.AddWithValue("?", CInt(lbltacacsserverind.Text))
        cmdtacacs.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Counts the rows by reading through the whole table for the current server type. An empty
    ''' table gives 0, because intcount starts at the Integer default.
    ''' </summary>
    Private Function check_numofentries() As Integer

        Dim strtablename As String
        Dim cmdtacacs As OleDbCommand
        Dim drtacacs As OleDbDataReader
        Dim intcount As Integer
        strtablename = ""
        If straaaservertype = "tauth" Then
            strtablename = "tbl_tacacsauthentication"
        ElseIf straaaservertype = "tacc" Then
            strtablename = "tbl_tacacsaccounting"
        ElseIf straaaservertype = "tauthor" Then
            strtablename = "tbl_tacacsauthorization"
        End If
        cmdtacacs = New OleDbCommand("select * from " & strtablename & "", con)
        drtacacs = cmdtacacs.ExecuteReader
        Do While drtacacs.Read
            intcount = intcount + 1

        Loop
        drtacacs.Close()
        Return intcount

    End Function

    ''' <summary>
    ''' Fills the index combo with only those indexes from 1 to 3 that the current table does not
    ''' yet use, and selects the first. For example, with 1 and 3 taken, only 2 is offered. With all
    ''' three taken, the combo stays empty and nothing is selected.
    ''' </summary>
    Private Sub proctofill_tacacsservind()
        Dim strtablename As String
        Dim j As Integer
        strtablename = ""
        If straaaservertype = "tauth" Then
            strtablename = "tbl_tacacsauthentication"
        ElseIf straaaservertype = "tacc" Then
            strtablename = "tbl_tacacsaccounting"
        ElseIf straaaservertype = "tauthor" Then
            strtablename = "tbl_tacacsauthorization"
        End If
        cbotacacsservindex.Items.Clear()
        j = 1
        Do While j <= 3

            If check_servindexist_intacacstable(strtablename, j) = False Then
                cbotacacsservindex.Items.Add(j)
            End If
            j = j + 1
        Loop
        If cbotacacsservindex.Items.Count > 0 Then
            cbotacacsservindex.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Reports whether any row in the named table has the given serv_index, judging by HasRows
    ''' alone; proctofill_tacacsservind calls it once for each of the three indexes.
    ''' </summary>
    Private Function check_servindexist_intacacstable(ByVal strtblname As String, ByVal j As Integer) As Boolean
        Dim boolexists As Boolean
        Dim cmdcheck As OleDbCommand

        cmdcheck = New OleDbCommand("select * from " & strtblname & " where serv_index=" & j, con)

        Dim drtaa As OleDbDataReader = cmdcheck.ExecuteReader
        If drtaa.HasRows Then
            boolexists = True
        Else
            boolexists = False
        End If
        drtaa.Close()
        Return boolexists

    End Function
End Class
