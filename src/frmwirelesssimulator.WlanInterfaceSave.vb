' Saves WLAN profiles and controller interfaces from the form's input controls to an OLE DB
' database through the shared connection `con`, and switches the form's panels between list, new
' and edit views. Every row written or looked up is scoped to the current `gcurqid`. A WLAN insert
' writes `tbl_wlans` first and then the matching `tbl_layer3sec` row, both keyed by profile name
' and qid. A WLAN update validates the inputs, rewrites both tables, records a `#`-joined action
' code through `update_userans` and refreshes the display. The controller Apply handler saves a
' new interface and then immediately updates it with the edit-panel fields.
Imports System.Data.OleDb

Partial Public Class frmwirelesssimulator
    Inherits Form

    ''' <summary>
    ''' Builds a new `tbl_wlans` row from the form's controls and then inserts its layer-3 row. It
    ''' does no range checks of its own; the profile checks live in `validate_wlanprofile`, and the
    ''' PSK, client and timeout limits are applied only on the update path.
    ''' </summary>
    Private Sub save_wlandetails()
        Dim tmpcmd As OleDbCommand
        Dim tmpssid As String
        Dim tmpchkvlanfeature, tmpchkbroadcastssid, tmpchkmacfiltering, tmpchkwpapolicy, tmpchkwpa2policy As Boolean
        Dim tmpwpa2encryption As String = ""
        Dim tmpchkapcac As Boolean
        Dim tmpchkclientcac As Boolean

        ' A blank SSID falls back to the profile name, so profile "guest" with an empty SSID box
        ' is stored with SSID "guest".
        tmpssid = txtwlanssid.Text
        If tmpssid = "" Then
            tmpssid = txtwlanprofname.Text

        End If

        ' Each checkbox is copied into a local Boolean so the parameter array below holds plain
        ' values, not control references.
        If chkvlanfeature.Checked = True Then
            tmpchkvlanfeature = True
        Else
            tmpchkvlanfeature = False
        End If
        If chkbroadcastssid.Checked = True Then
            tmpchkbroadcastssid = True
        Else
            tmpchkbroadcastssid = False
        End If
        If chkmacfiltering.Checked = True Then
            tmpchkmacfiltering = True
        Else
            tmpchkmacfiltering = False
        End If
        If chkwpapolicy.Checked = True Then
            tmpchkwpapolicy = True
        Else
            tmpchkwpapolicy = False
        End If
        If chkwpa2policy.Checked = True Then
            tmpchkwpa2policy = True
        Else
            tmpchkwpa2policy = False
        End If
        ' Maps the two cipher boxes to one text value: AES only gives "AES", TKIP only gives
        ' "TKIP", both give "Both" and neither gives "NA". The WPA and WPA2 policy flags have no
        ' effect on this choice.
        If chkwpaaes.Checked = True And chkwpatkip.Checked = False Then
            tmpwpa2encryption = "AES"
        ElseIf chkwpaaes.Checked = False And chkwpatkip.Checked = True Then
            tmpwpa2encryption = "TKIP"
        ElseIf chkwpaaes.Checked = True And chkwpatkip.Checked = True Then
            tmpwpa2encryption = "Both"
        Else
            tmpwpa2encryption = "NA"
        End If
        If chkapcac.Checked = True Then
            tmpchkapcac = True
        Else
            tmpchkapcac = False
        End If
        If chkclientcac.Checked = True Then
            tmpchkclientcac = True
        Else
            tmpchkclientcac = False
        End If

        ' Writes "NA" back into the visible textbox itself, not into a local, so the form shows
        ' "NA" afterwards and that text is stored as `pskvalue`.
        If txtpskformat.Text = "" Then
            txtpskformat.Text = "NA"
        End If
        Dim tmpradiusauth, tmpradiusacc As Boolean
        If chkradiusaccserver.Checked = True Then
            tmpradiusacc = True
        Else
            tmpradiusacc = False
        End If
        If chkradiusauthserver.Checked = True Then
            tmpradiusauth = True
        Else
            tmpradiusauth = False
        End If
        Dim tmplocaleap As Boolean
        If chklocaleap.Checked = True Then
            tmplocaleap = True
        Else
            tmplocaleap = False
        End If
        ' An empty EAP profile choice is stored as "NA" rather than as an empty string.
        Dim tmpeapprofname As String = cboeapprofname.Text
        If tmpeapprofname = "" Then
            tmpeapprofname = "NA"
        End If

        ' OLE DB binds `?` placeholders by position, not by name, so the 39 columns here must line
        ' up one-for-one with the 39 values in the array below. Inserting or removing a column
        ' means editing both lists at the same index.
        tmpcmd = New OleDbCommand("insert into tbl_wlans(wlantype,wlanprofname,wlanSSID,wlanid,radiopolicy,interfacegroup,mcastvlanfeature,broadcastssid,layer2security,macfiltering,wpapolicy,wpa2policy,wpa2encryption,authkeymgmt,pskformat,pskvalue,qosvalue,WMMpolicy,apcac,clientcac,maxallowclient,layer3security,radiusauthserv1,radiusauthserv2,radiusauthserv3,radiusaccserv1,radiusaccserv2,radiusaccserv3,ldapserv1,ldapserv2,ldapserv3,radiusauth,radiusacc,qid,userstatus,Anscor,localeap,localeapprofname,sessiontimeout) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", con)
        ' `pskformat` takes the format combo and `pskvalue` takes the key textbox. `Val` turns
        ' non-numeric text into 0, so a blank max-clients or timeout box stores 0. `userstatus`
        ' and `Anscor` are always True on insert. The EAP profile name is stored with a leading
        ' space, so "NA" is saved as " NA".
        For Each tmpparam As Object In New Object() {cbowlantype.Text, txtwlanprofname.Text, tmpssid, cbowlanid.Text, cboradiopolicy.Text, cbointerfacegroup.Text, tmpchkvlanfeature, tmpchkbroadcastssid, cbolayer2security.Text, tmpchkmacfiltering, tmpchkwpapolicy, tmpchkwpa2policy, tmpwpa2encryption, cboauthkeymgmt.Text, cbopskformat.Text, txtpskformat.Text, cboqos.Text, cbowmmpolicy.Text, tmpchkapcac, tmpchkclientcac, Val(txtwlanmaxallowedclients.Text), cbolayer3sec.Text, cboradiusauthserv1.Text, cboradiusauthserv2.Text, cboradiusauthserv3.Text, cboradiusaccserv1.Text, cboradiusaccserv2.Text, cboradiusaccserv3.Text, cboldapserv1.Text, cboldapserv2.Text, cboldapserv3.Text, tmpradiusauth, tmpradiusacc, gcurqid, True, True, tmplocaleap, " " & tmpeapprofname, Val(txtwlanensessiontimeout.Text)}
            tmpcmd.Parameters.AddWithValue("?", tmpparam)
        Next
        tmpcmd.ExecuteNonQuery()
        ' Runs only after the `tbl_wlans` insert has succeeded; an exception from
        ' `ExecuteNonQuery` leaves no layer-3 row.
        proctoinsert_layer3sectable(txtwlanprofname.Text)

    End Sub

    ''' <summary>
    ''' Inserts the layer-3 security row for a profile, reading the web-policy and radio-button
    ''' state straight from the form. The profile name passed in becomes the link back to
    ''' `tbl_wlans`, together with `gcurqid`.
    ''' </summary>
    Private Sub proctoinsert_layer3sectable(ByVal strwlanprofname As String)
        Dim tmpquery As OleDbCommand
        Dim tmpchkwebpolicy, tmplayer3auth, tmplayer3passthrough, tmpchkoverride, tmpconditionalwebreq, tmpsplashwebreq As Boolean
        If chkwebpolicy.Checked = True Then
            tmpchkwebpolicy = True
        Else
            tmpchkwebpolicy = False
        End If
        If rdolayer3authentication.Checked = True Then
            tmplayer3auth = True
        Else
            tmplayer3auth = False
        End If
        If rdolayer3passthrough.Checked = True Then
            tmplayer3passthrough = True
        Else
            tmplayer3passthrough = False
        End If
        If rdoconditionalwebreq.Checked = True Then
            tmpconditionalwebreq = True
        Else
            tmpconditionalwebreq = False
        End If
        If rdosplashwebreq.Checked = True Then
            tmpsplashwebreq = True
        Else
            tmpsplashwebreq = False
        End If

        If chkoverrideglobalconfig.Checked = True Then
            tmpchkoverride = True
        Else
            tmpchkoverride = False
        End If

        ' The 12 placeholders match the 12 array values by position; `userstatus` and `AnsCor` are
        ' fixed to True just as in the WLAN insert.
        tmpquery = New OleDbCommand("insert into tbl_layer3sec(wlanprofname,layer3sec,webpolicy,layer3authentication,layer3passthrough,layer3condwebrequest,layer3splashwebrequest,preauthacl,overrideglobalconfig,qid,userstatus,AnsCor) values(?,?,?,?,?,?,?,?,?,?,?,?)", con)
        For Each tmpparam As Object In New Object() {strwlanprofname, cbolayer3sec.Text, tmpchkwebpolicy, tmplayer3auth, tmplayer3passthrough, tmpconditionalwebreq, tmpsplashwebreq, cbopreauthacl.Text, tmpchkoverride, gcurqid, True, True}
            tmpquery.Parameters.AddWithValue("?", tmpparam)
        Next
        tmpquery.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Edits the WLAN named in `lblwlanprofname` under the current qid. Every validation step shows
    ''' a message and leaves with `Exit Sub` before any database write, so a rejected edit changes
    ''' nothing. Wlan type, profile name, SSID and wlan id are not among the updated columns.
    ''' </summary>
    Private Sub update_wlans_details()
        Dim tmpcmd As OleDbCommand
        Dim tmpvlanfeature, tmpbroadcastssid, tmpmacfiltering, tmpwpapolicy, tmpwpa2policy As Boolean
        Dim tmpwpa2encryption As String = ""
        Dim tmpchkapcac As Boolean
        Dim tmpchkclientcac As Boolean
        Dim tmpchkwlanstatus As Boolean
        Dim tmpchkradiusauth As Boolean
        Dim tmpchkradiusacc As Boolean
        Dim tmplen As Integer
        Dim tmppskvalue As String
        Dim tmpactioncode As String = ""
        Dim tmpanscor As Boolean = True
        Dim tmplocalauth As Boolean
        Dim tmplocaleapprofname As String = ""
        ' The enable/disable state is saved only on update; the insert path has no `wlanstatus`
        ' value.
        If chkwlanstatus.Checked = True Then
            tmpchkwlanstatus = True
        Else
            tmpchkwlanstatus = False
        End If
        If chkvlanfeature.Checked = True Then
            tmpvlanfeature = True
        Else
            tmpvlanfeature = False
        End If
        If chkbroadcastssid.Checked = True Then
            tmpbroadcastssid = True
        Else
            tmpbroadcastssid = False
        End If
        If chkmacfiltering.Checked = True Then
            tmpmacfiltering = True
        Else
            tmpmacfiltering = False
        End If
        If chkwpapolicy.Checked = True Then
            tmpwpapolicy = True
        Else
            tmpwpapolicy = False
        End If
        If chkwpa2policy.Checked = True Then
            tmpwpa2policy = True
        Else
            tmpwpa2policy = False
        End If
        If chkwpaaes.Checked = True And chkwpatkip.Checked = False Then
            tmpwpa2encryption = "AES"
        ElseIf chkwpaaes.Checked = False And chkwpatkip.Checked = True Then
            tmpwpa2encryption = "TKIP"
        ElseIf chkwpaaes.Checked = True And chkwpatkip.Checked = True Then
            tmpwpa2encryption = "Both"
        Else
            tmpwpa2encryption = "NA"
        End If
        If chkapcac.Checked = True Then
            tmpchkapcac = True
        Else
            tmpchkapcac = False
        End If
        If chkclientcac.Checked = True Then
            tmpchkclientcac = True
        Else
            tmpchkclientcac = False
        End If

        If chkradiusauthserver.Checked = True Then
            tmpchkradiusauth = True
        Else
            tmpchkradiusauth = False
        End If
        If chkradiusaccserver.Checked = True Then
            tmpchkradiusacc = True
        Else
            tmpchkradiusacc = False
        End If
        ' A pre-shared key is required only when key management is "PSK"; any other mode stores
        ' "NA" as the key value.
        If cboauthkeymgmt.Text = "PSK" Then
            If txtpskformat.Text = "" Then
                MsgBox("Pre-Shared Key in ascii format should be in the range of 8 to 63 chars in length.")
                txtpskformat.Focus()
                Exit Sub
            End If
            tmplen = Len(txtpskformat.Text)
            ' `Len` counts characters. "secret" (6) is rejected, and both an 8-character key and a
            ' 63-character key pass.
            If tmplen > 63 Or tmplen < 8 Then
                MsgBox("Pre-Shared Key in ascii format should be in the range of 8 to 63 chars in length.")
                txtpskformat.Focus()
                Exit Sub
            End If
            tmppskvalue = txtpskformat.Text
        Else
            tmppskvalue = "NA"
        End If

        ' At least one of WPA or WPA2 policy must be ticked; this check runs after the PSK checks,
        ' so a bad key is reported first.
        If chkwpapolicy.Checked = False And chkwpa2policy.Checked = False Then
            MsgBox("Atleast one wpa policy must be selected")
            Exit Sub
        End If
        ' The pattern accepts only one or more digits, so an empty box, "-5" or "1.5" fail here
        ' before `Val` is applied.
        If System.Text.RegularExpressions.Regex.IsMatch(txtwlanmaxallowedclients.Text, "^[0-9]+$") = False Then
            MsgBox("Maximum allowed clients should be numeric")
            Exit Sub
        End If
        Dim tmpmaxallowedclients As Integer
        ' Only the upper bound of 200 is checked, so 0 is accepted.
        tmpmaxallowedclients = Val(txtwlanmaxallowedclients.Text)
        If tmpmaxallowedclients > 200 Then
            MsgBox("Maximum allowed clients should be upto 200 only")
            Exit Sub
        End If
        If chklocaleap.Checked = True Then
            tmplocalauth = True
        Else
            tmplocalauth = False
        End If
        ' The 300–86400 second range is enforced only while the timeout checkbox is ticked. With
        ' it unticked, any text is saved through `Val`, for example "abc" becomes 0. A value of 0
        ' gets its own message; 299 and 86401 fail, while 300 and 86400 pass.
        If chkwlanensessiontimeout.Checked = True Then
            If Val(txtwlanensessiontimeout.Text) = 0 Then
                MsgBox("Session Timeout(secs): 0: is an ivalid value. Valid range is between 300 - 86400")
                Exit Sub
            ElseIf Val(txtwlanensessiontimeout.Text) < 300 Then
                MsgBox("Session Timeout(secs): is an ivalid value. Valid range is between 300 - 86400")
                Exit Sub

            ElseIf Val(txtwlanensessiontimeout.Text) > 86400 Then
                MsgBox("Session Timeout(secs): is an ivalid value. Valid range is between 300 - 86400")
                Exit Sub
            Else

            End If

        Else


        End If
        ' Unlike the insert path, the EAP profile name is stored without a leading space.
        tmplocaleapprofname = cboeapprofname.Text
        If tmplocaleapprofname = "" Then
            tmplocaleapprofname = "NA"
        End If
        ' The last two placeholders form the WHERE clause, so the array must end with the profile
        ' label and then `gcurqid`. `Anscor` is reset to True on every successful update.
        tmpcmd = New OleDbCommand("update tbl_wlans set wlanstatus=?,radiopolicy=?,interfacegroup=?,mcastvlanfeature =?,broadcastssid=?,layer2security=?,macfiltering=?,wpapolicy=?,wpa2policy=?,wpa2encryption=?,authkeymgmt=?,pskformat=?,pskvalue=?,qosvalue=?,WMMpolicy=?,apcac=?,clientcac=?,maxallowclient=?,layer3security=?,radiusauthserv1=?,radiusauthserv2=?,radiusauthserv3=?,radiusaccserv1=?,radiusaccserv2=?,radiusaccserv3=?,ldapserv1=?,ldapserv2=?,ldapserv3=?,radiusauth=?,radiusacc=?,localeap=?,localeapprofname=?,Anscor=?,sessiontimeout=? where wlanprofname=? and qid=?", con)
        ' `Val(txtwlanmaxallowedclients.Text)` is safe to use here because the regex above has
        ' already limited the text to digits.
        For Each tmpparam As Object In New Object() {tmpchkwlanstatus, cboradiopolicy.Text, cbointerfacegroup.Text, tmpvlanfeature, tmpbroadcastssid, cbolayer2security.Text, tmpmacfiltering, tmpwpapolicy, tmpwpa2policy, tmpwpa2encryption, cboauthkeymgmt.Text, cbopskformat.Text, tmppskvalue, cboqos.Text, cbowmmpolicy.Text, tmpchkapcac, tmpchkclientcac, Val(txtwlanmaxallowedclients.Text), cbolayer3sec.Text, cboradiusauthserv1.Text, cboradiusauthserv2.Text, cboradiusauthserv3.Text, cboradiusaccserv1.Text, cboradiusaccserv2.Text, cboradiusaccserv3.Text, cboldapserv1.Text, cboldapserv2.Text, cboldapserv3.Text, tmpchkradiusauth, tmpchkradiusacc, tmplocalauth, tmplocaleapprofname, tmpanscor, Val(txtwlanensessiontimeout.Text), lblwlanprofname.Text, gcurqid}
            tmpcmd.Parameters.AddWithValue("?", tmpparam)
        Next
        tmpcmd.ExecuteNonQuery()
        proctoupdate_layer3sectable(lblwlanprofname.Text)
        proctoupdatelocaleaptbl()
        ' A Boolean joined with `&` becomes "True" or "False", so profile "corp" with SSID
        ' "corpnet" enabled gives "corp#corpnet#True".
        tmpactioncode = lblwlanprofname.Text & "#" & lblssid.Text & "#" & tmpchkwlanstatus
        update_userans(tmpactioncode)
        display_wlan_details()
    End Sub

    ''' <summary>
    ''' Rewrites the layer-3 row for a profile from the current form state. The WHERE order here is
    ''' Qid then profile name, unlike the WLAN update, and the last two array values follow that
    ''' order.
    ''' </summary>
    Private Sub proctoupdate_layer3sectable(ByVal strwlanprofname As String)
        Dim tmpquery As OleDbCommand
        Dim tmpchkwebpolicy, tmplayer3auth, tmplayer3passthrough, tmpchkoverride, tmpsplashwebreq, tmpconditionalwebreq As Boolean
        If chkwebpolicy.Checked = True Then
            tmpchkwebpolicy = True
        Else
            tmpchkwebpolicy = False
        End If
        If rdolayer3authentication.Checked = True Then
            tmplayer3auth = True
        Else
            tmplayer3auth = False
        End If
        If rdolayer3passthrough.Checked = True Then
            tmplayer3passthrough = True
        Else
            tmplayer3passthrough = False
        End If
        If rdoconditionalwebreq.Checked = True Then
            tmpconditionalwebreq = True
        Else
            tmpconditionalwebreq = False
        End If
        If rdosplashwebreq.Checked = True Then
            tmpsplashwebreq = True
        Else
            tmpsplashwebreq = False
        End If

        If chkoverrideglobalconfig.Checked = True Then
            tmpchkoverride = True
        Else
            tmpchkoverride = False
        End If
        tmpquery = New OleDbCommand("update tbl_layer3sec set layer3sec=?,webpolicy=?,layer3authentication=?,layer3passthrough=?,layer3condwebrequest=?,layer3splashwebrequest=?,preauthacl=?,overrideglobalconfig=? where Qid=? and wlanprofname=?", con)
        ' Positional binding: the eight SET values come first, then `gcurqid`, then the profile
        ' name, matching `Qid=? and wlanprofname=?`.
        For Each tmpparam As Object In New Object() {cbolayer3sec.Text, tmpchkwebpolicy, tmplayer3auth, tmplayer3passthrough, tmpconditionalwebreq, tmpsplashwebreq, cbopreauthacl.Text, tmpchkoverride, gcurqid, strwlanprofname}
            tmpquery.Parameters.AddWithValue("?", tmpparam)
        Next
        tmpquery.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Returns True only when every check passes. Each `Exit Function` returns the Boolean default,
    ''' False, so callers see False after a message has been shown. The checks stop at the first
    ''' failure.
    ''' </summary>
    Private Function validate_wlanprofile() As Boolean
        Dim tmpprofname As String = ""
        If txtwlanprofname.Text = "" Then
            MsgBox("Profile Name: Attribute is mandatory.Please specify it" & vbNewLine & "Make the necessory correction and try again")
            Exit Function
        End If
        If IsAlphaNum(txtwlanprofname.Text) = False Then
            MsgBox("profile name is alphanumeric")
            Exit Function
        End If
        If IsAlphaNum(txtwlanssid.Text) = False Then
            MsgBox("Shared secret is alphanumeric")
            Exit Function
        End If
        ' The name is trimmed only for the duplicate lookup; the alphanumeric test above ran on
        ' the untrimmed text.
        tmpprofname = txtwlanprofname.Text
        tmpprofname = Trim(tmpprofname)
        If Me.check_wlanprofname_exists(tmpprofname) = True Then
            MsgBox("WLAN Profile Name already in use")
            Exit Function
        End If
        If cbowlanid.Text = "" Then
            MsgBox("Please select wlan id")
            Exit Function
        End If
        ' Same 300–86400 rule as in `update_wlans_details`, again enforced only when the timeout
        ' checkbox is ticked.
        If chkwlanensessiontimeout.Checked = True Then
            If Val(txtwlanensessiontimeout.Text) = 0 Then
                MsgBox("Session Timeout(secs): 0: is an ivalid value. Valid range is between 300 - 86400")
                Exit Function
            ElseIf Val(txtwlanensessiontimeout.Text) < 300 Then
                MsgBox("Session Timeout(secs): is an ivalid value. Valid range is between 300 - 86400")
                Exit Function

            ElseIf Val(txtwlanensessiontimeout.Text) > 86400 Then
                MsgBox("Session Timeout(secs): is an ivalid value. Valid range is between 300 - 86400")
                Exit Function
            Else

            End If

        Else


        End If

        ' Reached only when no check has exited early.
        Return True
    End Function

    ''' <summary>
    ''' Reports whether a profile name already exists under the current `gcurqid`, so the same name
    ''' under a different qid counts as free.
    ''' </summary>
    Private Function check_wlanprofname_exists(ByVal strtmpprofname As String) As Boolean
        Dim tmpquery As OleDbCommand
        Dim tmpreader As OleDbDataReader
        Dim tmpretval As Boolean
        tmpquery = New OleDbCommand("select * from tbl_wlans where wlanprofname=? and Qid=?", con)
        tmpquery.Parameters.AddWithValue("?", strtmpprofname)
        tmpquery.Parameters.AddWithValue("?", gcurqid)
        tmpreader = tmpquery.ExecuteReader
        ' Only the presence of rows matters; no column is read.
        If tmpreader.HasRows = True Then
            tmpretval = True
        Else
            tmpretval = False
        End If
        ' The reader is closed before returning so it is not left open on the shared connection
        ' `con`.
        tmpreader.Close()
        Return tmpretval
    End Function

    ''' <summary>
    ''' Leaves the new-WLAN panel, shows the WLAN table filling the host area, and rebuilds the
    ''' device tree before reloading the WLAN details.
    ''' </summary>
    Private Sub butwlansback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butwlansback.Click
        panelwlannew.Visible = False
        lbldisplay.Text = "WLANs"
        tblwlans.Visible = True
        panelmonitormain.Visible = False
        panelsecurity.Visible = False
        ' Docking to Fill makes the table take the parent's client area; the location set next is
        ' the same (3, 3) corner used for the controller panel.
        tblwlans.Dock = DockStyle.Fill
        tblwlans.Location = New Point(3, 3)
        ' The tree is cleared first so `add_listtowlans_treeview` does not add its nodes on top of
        ' the previous ones.
        treDevices.Nodes.Clear()
        Me.add_listtowlans_treeview()
        display_wlan_details()

    End Sub

    ''' <summary>
    ''' The button's caption is its state. "New" turns the controller-general controls into a
    ''' new-interface form and sets the caption to "Back"; "Back" returns to the interface grid. Any
    ''' other caption does nothing.
    ''' </summary>
    Private Sub ButcontrollerBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButcontrollerBack.Click
        If ButcontrollerBack.Text = "New" Then
            lblcontrollergeneral.Text = "Interfaces -> New"
            ButcontrollerBack.Text = "Back"
            lblcontrollername.Visible = True
            lblcontrollername.Text = "Interface Name"
            txtcontrollernmae.Visible = True
            txtcontrollernmae.Text = ""
            lbldefmobilitydomname.Visible = True
            lbldefmobilitydomname.Text = "VLAN ID"
            txtdefmobdomname.Visible = True
            ' The mobility-domain label and textbox are reused as the VLAN ID field, moved onto
            ' the flow-control-mode row and preset to "0".
            txtdefmobdomname.Text = "0"
            lbldefmobilitydomname.Left = lblflowcontrolmode.Left
            lbldefmobilitydomname.Top = lblflowcontrolmode.Top
            txtdefmobdomname.Left = cboflowcontrolmode.Left
            txtdefmobdomname.Top = cboflowcontrolmode.Top
            butcontrollerapply.Visible = True
            dgcontrollerinterface.Visible = False
            panelinterfaceedit.Visible = False
        ElseIf ButcontrollerBack.Text = "Back" Then

            dgcontrollerinterface.Visible = True
            procto_enable_controller_controls()
            display_controller_interface_details()
        End If

    End Sub

    ''' <summary>
    ''' Applies a new or edited controller interface. The panels are switched before any validation,
    ''' so a failed check leaves the controller panel showing. Saving and updating both run only
    ''' while `gblnuserres` is False; when it is True the view still changes to the edit layout with
    ''' no database write.
    ''' </summary>
    Private Sub butcontrollerapply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butcontrollerapply.Click
        panelmonitormain.Visible = False
        panelsecurity.Visible = False
        tblwlans.Visible = False
        panelwireless.Visible = False
        panelcontroller.Visible = True
        panelcontroller.Location = New Point(3, 3)
        panelcontroller.Dock = DockStyle.Fill
        panelcontroller.AutoScroll = True
        ' "Interfaces -> New" is the header set by the New branch of `ButcontrollerBack_Click`;
        ' any other header skips straight to the edit layout.
        If lblcontrollergeneral.Text = "Interfaces -> New" Then
            If gblnuserres = False Then
                If txtcontrollernmae.Text = "" Then
                    MsgBox("Interface Name attribute is mandatory ,please specify it")
                    Exit Sub
                End If
                If check_controller_interface_exists(txtcontrollernmae.Text) = True Then
                    MsgBox("Interface with this name already exist")
                    Exit Sub
                End If
                ' `IsNumeric` accepts values such as "1.5" or "-2"; these pass here and are stored
                ' through `Val`.
                If IsNumeric(txtdefmobdomname.Text) = False Then
                    MsgBox("Vlan Id, Invalid value please specify a number")
                    Exit Sub
                End If
                ' After the save, the edit panel's labels already hold the new interface's name,
                ' MAC and VLAN.
                save_controller_interface_details()
            End If

        End If
        panelinterfaceedit.Visible = True
        panelinterfaceedit.Left = lblcontrollername.Left
        panelinterfaceedit.Top = lblcontrollername.Top
        panelinterfaceedit.Width = panelcontroller.Width
        panelinterfaceedit.Height = panelcontroller.Height
        panelcontroller.AutoScroll = True
        panelinterfaceedit.AutoScroll = True
        dgcontrollerinterface.Visible = False
        ' This header differs from the New header ("->" against ">"), and the check just below
        ' always finds it, so `update_controller_interfacedetails` runs right after a save
        ' whenever `gblnuserres` is False.
        lblcontrollergeneral.Text = "Interfaces > Edit"
        ButcontrollerBack.Visible = True
        ButcontrollerBack.Text = "Back"
        vis_inviscontroller_controls_interfaceedit()
        If lblcontrollergeneral.Text = "Interfaces > Edit" Then
            If gblnuserres = False Then
                update_controller_interfacedetails()
            End If
        End If

        ' The tree is cleared before `add_controllerlistto_treeview` refills it, so nodes are not
        ' duplicated.
        treDevices.Nodes.Clear()
        add_controllerlistto_treeview()
    End Sub

    ''' <summary>
    ''' Inserts a new controller interface with a generated MAC address and copies the saved values
    ''' into the edit panel, where `update_controller_interfacedetails` later reads the interface
    ''' name as its key.
    ''' </summary>
    Private Sub save_controller_interface_details()
        Dim tmpcmd As OleDbCommand
        Dim mac As String = ""
        ' The first four MAC octets are a fixed prefix; `CreateMacAddr` supplies the rest of the
        ' address.
        mac = "00:A0:c9:14:"
        mac = mac & CreateMacAddr()
        ' VLAN ID goes through `Val`, so "12" stores 12; `userstatus` and `Anscor` are set to True
        ' as in the WLAN inserts.
        tmpcmd = New OleDbCommand("insert into tbl_controller_interfacedetails(int_name,mac_add,vlan_identifier,qid,userstatus,Anscor) values(?,?,?,?,?,?)", con)
        For Each tmpparam As Object In New Object() {txtcontrollernmae.Text, mac, Val(txtdefmobdomname.Text), gcurqid, True, True}
            tmpcmd.Parameters.AddWithValue("?", tmpparam)
        Next
        tmpcmd.ExecuteNonQuery()
        ' `lblinteditiname` becomes the WHERE key for the follow-up update, so it must be set
        ' before that update runs.
        lblinteditiname.Text = txtcontrollernmae.Text
        lblinteditmacaddr.Text = mac
        txtinteditvlanid.Text = txtdefmobdomname.Text
    End Sub
    ''' <summary>
    ''' Same existence test as `check_wlanprofname_exists`, but for interface names in
    ''' `tbl_controller_interfacedetails`, scoped to `gcurqid`; the reader is closed on both
    ''' branches before returning.
    ''' </summary>
    Private Function check_controller_interface_exists(ByVal strtmpintname As String) As Boolean
        Dim tmpquery As OleDbCommand
        Dim tmpreader As OleDbDataReader
        tmpquery = New OleDbCommand("select * from tbl_controller_interfacedetails where int_name=? and qid=?", con)
        tmpquery.Parameters.AddWithValue("?", strtmpintname)
        tmpquery.Parameters.AddWithValue("?", gcurqid)
        tmpreader = tmpquery.ExecuteReader
        If tmpreader.HasRows = True Then
            tmpreader.Close()
            Return True
        Else
            tmpreader.Close()
            Return False
        End If

    End Function

    ''' <summary>
    ''' Hides every controller-general field so only the interface edit panel and the Apply button
    ''' stay visible. `ButcontrollerBack_Click` makes the name and VLAN fields visible again when it
    ''' rebuilds the New form.
    ''' </summary>
    Private Sub vis_inviscontroller_controls_interfaceedit()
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
        butcontrollerapply.Visible = True

    End Sub
    ''' <summary>
    ''' Validates the edit panel's address fields and writes them to the interface named in
    ''' `lblinteditiname` under the current qid. Any invalid address shows a message and exits
    ''' before the update, so no column is changed.
    ''' </summary>
    Private Sub update_controller_interfacedetails()
        Dim tmpcmd As OleDbCommand
        Dim tmpipadd, tmpsubnetmask, tmpdefgateway, tmpprimarydhcpserver, tmpsecdhcpserver, tmpaclname As String
        Dim tmpintname As String
        tmpipadd = txtinteditipadd.Text
        tmpsubnetmask = txtinteditnetmask.Text
        tmpdefgateway = txtinteditgateway.Text
        tmpprimarydhcpserver = txtprimarydhcpserver.Text
        tmpsecdhcpserver = txtsecdhcpserver.Text
        tmpaclname = cbointeditaclname.Text
        tmpintname = lblinteditiname.Text
        If tmpipadd = "" Then
            tmpipadd = "0.0.0.0"
        Else
            If CheckValidate(tmpipadd) = False Then
                MsgBox("Enter valid ip address")
                Exit Sub
            End If
        End If
        If tmpsubnetmask = "" Then
            tmpsubnetmask = "0.0.0.0"
        Else
            If CheckValidate(tmpsubnetmask) = False Then
                MsgBox("Enter valid netmask")
                Exit Sub
            End If
        End If
        ' An empty gateway or DHCP server is stored as "NA" instead of an address, unlike the IP
        ' and netmask defaults above.
        If tmpdefgateway = "" Then
            tmpdefgateway = "NA"
        Else
            If CheckValidate(tmpdefgateway) = False Then
                MsgBox("Enter valid gateway address")
                Exit Sub
            End If
        End If
        If tmpprimarydhcpserver = "" Then
            tmpprimarydhcpserver = "NA"
        Else
            If CheckValidate(tmpprimarydhcpserver) = False Then
                MsgBox("Enter valid primary DHCP server address")
                Exit Sub
            End If
        End If
        If tmpsecdhcpserver = "" Then
            tmpsecdhcpserver = "NA"
        Else
            If CheckValidate(tmpsecdhcpserver) = False Then
                MsgBox("Enter valid secondary DHCP server address")
                Exit Sub
            End If
        End If
        ' The port number goes through `Val`, so a blank or non-numeric port box stores 0. The
        ' last two values supply the WHERE keys in the order `int_name`, then `qid`.
        tmpcmd = New OleDbCommand("update tbl_controller_interfacedetails set port_num=?,ip_add=?,net_mask=?,gateway=?,primarydhcpserver=?,secdhcpserver=?,aclname=? where int_name=? and qid=?", con)
        For Each tmpparam As Object In New Object() {Val(txtinteditportnum.Text), tmpipadd, tmpsubnetmask, tmpdefgateway, tmpprimarydhcpserver, tmpsecdhcpserver, tmpaclname, tmpintname, gcurqid}
            tmpcmd.Parameters.AddWithValue("?", tmpparam)
        Next
        tmpcmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Swallows the Delete key so the combo's text cannot be erased from the keyboard.
    ''' </summary>
    Private Sub cbowlantype_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbowlantype.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Both branches set `Handled`, so every character, including backspace (`Chr(8)`), is
    ''' discarded. This leaves the list selection as the only way to change the wlan type.
    ''' </summary>
    Private Sub cbowlantype_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbowlantype.KeyPress

        If e.KeyChar = Chr(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If

    End Sub

End Class
