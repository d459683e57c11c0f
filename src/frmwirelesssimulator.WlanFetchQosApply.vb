' Loads a saved WLAN profile into the WLAN edit controls, shows one controller interface's
' settings, saves QoS profile edits and rebuilds the QoS grid, offers the next free RADIUS server
' index, and lists RADIUS authentication servers in a grid. Every query runs on the shared
' connection con and, except the server-index lookup, is narrowed to the current gcurqid. WLAN
' loading tries the row marked AnsCor=No first and falls back to the AnsCor=yes row for the same
' profile name. The many KeyDown/KeyPress handlers all swallow Delete and every typed character,
' so those combo boxes can only be changed by picking from their lists.
Imports System.Data.OleDb
Imports System.IO.StringReader
Imports System.Drawing.Color
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies one tbl_wlans row for strprofname into the WLAN controls, column by column: Boolean
    ''' columns drive check boxes, string columns set combo or text box Text, and a few string
    ''' values also switch controls on or off. Columns are read by name and converted implicitly to
    ''' the control's type, so each one read must hold a non-null value in the row.
    ''' </summary>
    Private Sub procto_fetch_wlandetails(ByVal strprofname As String)
        Dim objcmd As OleDbCommand
        Dim objdr As OleDbDataReader

        Dim blnmcastvlanfeature As Boolean
        Dim blnbroadcastssid As Boolean
        Dim blnwpapolicy As Boolean
        Dim blnwpa2policy As Boolean
        Dim blnmacfiltering As Boolean
        Dim strwpa2encrp As String = ""
        ' Both fill calls run before the query, so whatever they populate is in place before any
        ' column value is written into the form.
        fill_wlan_interface_group()
        fill_radiusserver_details()
        ' OleDb binds "?" placeholders by position, not by name, so the single parameter added
        ' next fills the wlanprofname slot; a Nothing profile name is sent as an empty string and
        ' matches no row that has a real name.
        objcmd = New OleDbCommand("select * from tbl_wlans where wlanprofname=? and qid=" & (gcurqid) & " and userstatus=yes and AnsCor=No", con)
        objcmd.Parameters.AddWithValue("@wlanprofname", If(strprofname, ""))
        objdr = objcmd.ExecuteReader
        ' Only the first matching row is read; any further rows with the same name, qid and flags
        ' are ignored.
        If objdr.HasRows = True Then
            objdr.Read()
            cboradiopolicy.Text = objdr("radiopolicy")
            blnmcastvlanfeature = objdr("mcastvlanfeature")
            If blnmcastvlanfeature = True Then
                chkvlanfeature.Checked = True

            Else
                chkvlanfeature.Checked = False
            End If
            blnbroadcastssid = objdr("broadcastssid")
            If blnbroadcastssid = True Then
                chkbroadcastssid.Checked = True
            Else
                chkbroadcastssid.Checked = False
            End If
            cbointerfacegroup.Text = objdr("interfacegroup")

            cbolayer2security.Text = objdr("layer2security")
            ' "None" hides the WPA security controls and "WPA+WPA2" shows them; any other stored
            ' value leaves their visibility as it was.
            If cbolayer2security.Text = "None" Then
                procto_invisible_wpalayer2seccontrols()
            ElseIf cbolayer2security.Text = "WPA+WPA2" Then
                procto_visible_wpalayer2seccontrols()
            End If

            blnmacfiltering = objdr("macfiltering")
            If blnmacfiltering = True Then
                chkmacfiltering.Checked = True
            Else
                chkmacfiltering.Checked = False
            End If
            blnwpapolicy = objdr("wpapolicy")
            If blnwpapolicy = True Then
                chkwpapolicy.Checked = True
            Else
                chkwpapolicy.Checked = False
            End If
            blnwpa2policy = objdr("wpa2policy")
            If blnwpa2policy = True Then
                chkwpa2policy.Checked = True
            Else
                chkwpa2policy.Checked = False
            End If
            strwpa2encrp = (objdr("wpa2encryption"))


            ' Maps the stored encryption string onto the two check boxes: "Both" ticks both, "NA"
            ' clears both. "AES" or "TKIP" ticks only its own box and leaves the other box as it
            ' already was, and any other string changes neither box.
            If (strwpa2encrp = "AES") Then
                chkwpaaes.Checked = True
            ElseIf (strwpa2encrp = "TKIP") Then
                chkwpatkip.Checked = True
            ElseIf (strwpa2encrp = "NA") Then
                chkwpaaes.Checked = False
                chkwpatkip.Checked = False
            ElseIf (strwpa2encrp = "Both") Then
                chkwpatkip.Checked = True
                chkwpaaes.Checked = True
            End If
            cboauthkeymgmt.Text = objdr("authkeymgmt")
            ' With "PSK" the key label, format combo and key text box are shown and filled from
            ' pskvalue and pskformat; any other method (the 802.1x case) hides them and blanks a
            ' leftover "NA" in the key box.
            If cboauthkeymgmt.Text = "PSK" Then
                lblpskformat.Visible = True
                cbopskformat.Visible = True
                txtpskformat.Visible = True
                txtpskformat.Text = objdr("pskvalue")
                cbopskformat.Text = objdr("pskformat")
            Else 'for 802.1x
                lblpskformat.Visible = False
                cbopskformat.Visible = False
                txtpskformat.Visible = False
                If txtpskformat.Text = "NA" Then
                    txtpskformat.Text = ""
                End If

            End If
            ' This second "NA" check covers the PSK branch, where pskvalue itself may be stored as
            ' "NA"; either way the key box never shows the literal "NA".
            If txtpskformat.Text = "NA" Then
                txtpskformat.Text = ""
            End If

            'for qos and mmpolicy
            cboqos.Text = objdr("qosvalue")
            cbowmmpolicy.Text = objdr("WMMpolicy")
            Dim bln_apcac As Boolean
            Dim bln_ccac As Boolean
            Dim bln_wlanstatus As Boolean

            ' apcac and clientcac are read from the row here but are not written to any control in
            ' this method.
            bln_apcac = objdr("apcac")
            bln_ccac = objdr("clientcac")
            bln_wlanstatus = objdr("wlanstatus")
            If (bln_wlanstatus = True) Then
                chkwlanstatus.Checked = True
            Else
                chkwlanstatus.Checked = False
            End If
            txtwlanmaxallowedclients.Text = objdr("maxallowclient")
            Dim bln_localeap As Boolean
            Dim str_localeapprofname As String
            bln_localeap = objdr("localeap")
            If (bln_localeap = True) Then
                chklocaleap.Checked = True
            Else
                chklocaleap.Checked = False
            End If
            ' The local EAP profile list is reloaded before localeapprofname is applied below, so
            ' the combo's items belong to the current qid when its Text is set.
            If chklocaleap.Checked = True Then
                fetchlocaleapprofdetails()
            End If

            str_localeapprofname = objdr("localeapprofname")
            txtwlanensessiontimeout.Text = objdr("sessiontimeout")
            ' "NA" stands for no local EAP profile; in that case cboeapprofname keeps whatever
            ' text it already had.
            If (str_localeapprofname <> "NA") Then
                cboeapprofname.Text = str_localeapprofname
                'fill the text for the eap profile name
            End If

        ElseIf objdr.HasRows = False Then
            ' When no AnsCor=No row exists for this profile, the AnsCor=yes row is loaded instead,
            ' so the form shows that row's settings. The empty reader is closed before that call
            ' opens its own on the same connection.
            objdr.Close()
            procto_fetch_wlandetails_anscor(strprofname)
        End If
        ' In the fallback path the reader was already closed before the AnsCor=yes load, and a
        ' second Close on a closed OleDbDataReader has no effect.
        objdr.Close()

    End Sub
    ''' <summary>
    ''' Rebuilds the EAP profile combo from every tbl_localeap row with userstatus=yes for the
    ''' current qid, in the order the reader returns them; with no rows the list is left empty. The
    ''' list is not filtered by WLAN, so every local EAP profile of this qid is offered.
    ''' </summary>
    Private Sub fetchlocaleapprofdetails()
        Dim objcmd As OleDbCommand
        Dim objdr As OleDbDataReader
        cboeapprofname.Items.Clear()
        objcmd = New OleDbCommand("select * from tbl_localeap where Qid=" & gcurqid & " and userstatus=yes", con)
        objdr = objcmd.ExecuteReader
        Do While objdr.Read = True
            cboeapprofname.Items.Add(objdr("eapprofname"))
        Loop
        objdr.Close()
    End Sub
    ''' <summary>
    ''' Same column-to-control mapping as procto_fetch_wlandetails, but for the AnsCor=yes row, and
    ''' without calling the two fill routines first. When no row matches, nothing is written and the
    ''' controls keep their previous values. Unlike the AnsCor=No path, localeapprofname is read but
    ''' cboeapprofname.Text is not set from it.
    ''' </summary>
    Private Sub procto_fetch_wlandetails_anscor(ByVal strprofname As String)
        Dim objcmd As OleDbCommand
        Dim objdr As OleDbDataReader

        Dim blnmcastvlanfeature As Boolean
        Dim blnbroadcastssid As Boolean
        Dim blnwpapolicy As Boolean
        Dim blnwpa2policy As Boolean
        Dim blnmacfiltering As Boolean
        Dim strwpa2encrp As String = ""
        ' As in the AnsCor=No query, only the profile name goes through a positional parameter,
        ' while qid is concatenated into the SQL text.
        objcmd = New OleDbCommand("select * from tbl_wlans where wlanprofname=? and qid=" & (gcurqid) & " and userstatus=yes and AnsCor=yes", con)
        objcmd.Parameters.AddWithValue("@wlanprofname", If(strprofname, ""))
        objdr = objcmd.ExecuteReader
        If objdr.HasRows = True Then
            objdr.Read()
            cboradiopolicy.Text = objdr("radiopolicy")
            blnmcastvlanfeature = objdr("mcastvlanfeature")
            If blnmcastvlanfeature = True Then
                chkvlanfeature.Checked = True

            Else
                chkvlanfeature.Checked = False
            End If
            blnbroadcastssid = objdr("broadcastssid")
            If blnbroadcastssid = True Then
                chkbroadcastssid.Checked = True
            Else
                chkbroadcastssid.Checked = False
            End If
            cbointerfacegroup.Text = objdr("interfacegroup")

            cbolayer2security.Text = objdr("layer2security")
            ' Same visibility switch as in the AnsCor=No load: only "None" and "WPA+WPA2" change
            ' the WPA controls.
            If cbolayer2security.Text = "None" Then
                procto_invisible_wpalayer2seccontrols()
            ElseIf cbolayer2security.Text = "WPA+WPA2" Then
                procto_visible_wpalayer2seccontrols()
            End If

            blnmacfiltering = objdr("macfiltering")
            If blnmacfiltering = True Then
                chkmacfiltering.Checked = True
            Else
                chkmacfiltering.Checked = False
            End If
            blnwpapolicy = objdr("wpapolicy")
            If blnwpapolicy = True Then
                chkwpapolicy.Checked = True
            Else
                chkwpapolicy.Checked = False
            End If
            blnwpa2policy = objdr("wpa2policy")
            If blnwpa2policy = True Then
                chkwpa2policy.Checked = True
            Else
                chkwpa2policy.Checked = False
            End If
            strwpa2encrp = (objdr("wpa2encryption"))


            ' Same encryption mapping as above, so "AES" or "TKIP" leaves the opposite box
            ' untouched.
            If (strwpa2encrp = "AES") Then
                chkwpaaes.Checked = True
            ElseIf (strwpa2encrp = "TKIP") Then
                chkwpatkip.Checked = True
            ElseIf (strwpa2encrp = "NA") Then
                chkwpaaes.Checked = False
                chkwpatkip.Checked = False
            ElseIf (strwpa2encrp = "Both") Then
                chkwpatkip.Checked = True
                chkwpaaes.Checked = True
            End If
            cboauthkeymgmt.Text = objdr("authkeymgmt")
            ' Same PSK rule as above: only "PSK" shows the key controls and loads pskvalue and
            ' pskformat.
            If cboauthkeymgmt.Text = "PSK" Then
                lblpskformat.Visible = True
                cbopskformat.Visible = True
                txtpskformat.Visible = True
                txtpskformat.Text = objdr("pskvalue")
                cbopskformat.Text = objdr("pskformat")
            Else 'for 802.1x
                lblpskformat.Visible = False
                cbopskformat.Visible = False
                txtpskformat.Visible = False
                If txtpskformat.Text = "NA" Then
                    txtpskformat.Text = ""
                End If

            End If
            If txtpskformat.Text = "NA" Then
                txtpskformat.Text = ""
            End If

            'for qos and mmpolicy
            cboqos.Text = objdr("qosvalue")
            cbowmmpolicy.Text = objdr("WMMpolicy")
            Dim bln_apcac As Boolean
            Dim bln_ccac As Boolean
            Dim bln_wlanstatus As Boolean

            bln_apcac = objdr("apcac")
            bln_ccac = objdr("clientcac")
            bln_wlanstatus = objdr("wlanstatus")
            If (bln_wlanstatus = True) Then
                chkwlanstatus.Checked = True
            Else
                chkwlanstatus.Checked = False
            End If
            txtwlanmaxallowedclients.Text = objdr("maxallowclient")
            Dim bln_localeap As Boolean
            Dim str_localeapprofname As String
            bln_localeap = objdr("localeap")
            If (bln_localeap = True) Then
                chklocaleap.Checked = True
            Else
                chklocaleap.Checked = False
            End If
            ' The EAP profile list is refreshed only when local EAP is enabled; otherwise the
            ' combo keeps its earlier items.
            If chklocaleap.Checked = True Then
                fetchlocaleapprofdetails()
            End If


            str_localeapprofname = objdr("localeapprofname")
            txtwlanensessiontimeout.Text = objdr("sessiontimeout")

        End If
        objdr.Close()

    End Sub

    ''' <summary>
    ''' Marking Delete as handled stops it from removing text in the combo's edit box.
    ''' </summary>
    Private Sub cboradiopolicy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboradiopolicy.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Both branches set Handled, so Backspace and every other typed character are discarded;
    ''' together with the KeyDown handler this leaves list selection as the only way to change the
    ''' value.
    ''' </summary>
    Private Sub cboradiopolicy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboradiopolicy.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same lock as cboradiopolicy: the Delete key is swallowed.
    ''' </summary>
    Private Sub cbowebradiusauth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbowebradiusauth.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Every keystroke is swallowed, Backspace included, because both branches set Handled.
    ''' </summary>
    Private Sub cbowebradiusauth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbowebradiusauth.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked so the QoS value can only come from the list.
    ''' </summary>
    Private Sub cboqos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboqos.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded, so cboqos keeps a listed value or the one loaded from
    ''' the WLAN row.
    ''' </summary>
    Private Sub cboqos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboqos.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked for the WMM policy combo.
    ''' </summary>
    Private Sub cbowmmpolicy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbowmmpolicy.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Both branches discard the key, so no character reaches the WMM policy combo.
    ''' </summary>
    Private Sub cbowmmpolicy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbowmmpolicy.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked for the interface group combo.
    ''' </summary>
    Private Sub cbointerfacegroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbointerfacegroup.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Every key press is discarded for the interface group combo.
    ''' </summary>
    Private Sub cbointerfacegroup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbointerfacegroup.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the interface ACL combo.
    ''' </summary>
    Private Sub cbointeditaclname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbointeditaclname.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the interface ACL combo.
    ''' </summary>
    Private Sub cbointeditaclname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbointeditaclname.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the flow control mode combo.
    ''' </summary>
    Private Sub cboflowcontrolmode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboflowcontrolmode.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the flow control mode combo.
    ''' </summary>
    Private Sub cboflowcontrolmode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboflowcontrolmode.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the broadcast forwarding combo.
    ''' </summary>
    Private Sub cbobroadcastforwarding_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbobroadcastforwarding.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the broadcast forwarding combo.
    ''' </summary>
    Private Sub cbobroadcastforwarding_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbobroadcastforwarding.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the AP fallback combo.
    ''' </summary>
    Private Sub cboapfallback_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboapfallback.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the AP fallback combo.
    ''' </summary>
    Private Sub cboapfallback_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboapfallback.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the fast SSID change combo.
    ''' </summary>
    Private Sub cbofastssidchange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbofastssidchange.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the fast SSID change combo.
    ''' </summary>
    Private Sub cbofastssidchange_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbofastssidchange.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the QoS protocol combo, whose value butqosapply_Click saves as
    ''' qos_prottype.
    ''' </summary>
    Private Sub cboqosprotocol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboqosprotocol.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded, so the saved protocol is always a listed item or the
    ''' text already present.
    ''' </summary>
    Private Sub cboqosprotocol_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboqosprotocol.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the AP multicast mode combo.
    ''' </summary>
    Private Sub cboapmulticastmode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboapmulticastmode.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the AP multicast mode combo.
    ''' </summary>
    Private Sub cboapmulticastmode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboapmulticastmode.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the command file type combo.
    ''' </summary>
    Private Sub cbocommandfiletype_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbocommandfiletype.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the command file type combo.
    ''' </summary>
    Private Sub cbocommandfiletype_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbocommandfiletype.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the command transfer mode combo.
    ''' </summary>
    Private Sub cbocommandtransfermode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbocommandtransfermode.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the command transfer mode combo.
    ''' </summary>
    Private Sub cbocommandtransfermode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbocommandtransfermode.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the web auth proxy redirect mode combo.
    ''' </summary>
    Private Sub cbowebauthproxyredmode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbowebauthproxyredmode.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the web auth proxy redirect mode combo.
    ''' </summary>
    Private Sub cbowebauthproxyredmode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbowebauthproxyredmode.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the WLAN ID combo.
    ''' </summary>
    Private Sub cbowlanid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbowlanid.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the WLAN ID combo.
    ''' </summary>
    Private Sub cbowlanid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbowlanid.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Delete is blocked on the WLAN list combo.
    ''' </summary>
    Private Sub cbowlans_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbowlans.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All typed characters are discarded on the WLAN list combo.
    ''' </summary>
    Private Sub cbowlans_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbowlans.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub dgwlans_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgwlans.CellClick

    End Sub
    ''' <summary>
    ''' Makes the type, profile name, SSID and WLAN ID label/input pairs visible for entering a new
    ''' WLAN; nothing is hidden here, so callers must hide other panels themselves.
    ''' </summary>
    Private Sub procto_vis_wlannewcontrols()
        lblwlantype.Visible = True
        cbowlantype.Visible = True
        lblwlanprfname.Visible = True
        txtwlanprofname.Visible = True
        lblwlanssid.Visible = True
        txtwlanssid.Visible = True
        lblwlanid.Visible = True
        cbowlanid.Visible = True

    End Sub
    ''' <summary>
    ''' Fills the interface edit controls from the active tbl_controller_interfacedetails row whose
    ''' int_name matches and whose qid is the current one. With no matching row, every control keeps
    ''' its previous value.
    ''' </summary>
    Private Sub fetch_controller_interface_details_fordisplay(ByVal strintname As String)
        Dim objcmd As OleDbCommand
        Dim objdr As OleDbDataReader

        objcmd = New OleDbCommand("select * from tbl_controller_interfacedetails where int_name=? and qid=" & gcurqid & " and userstatus=yes", con)
        objcmd.Parameters.AddWithValue("@int_name", If(strintname, ""))
        objdr = objcmd.ExecuteReader
        If objdr.HasRows = True Then
            objdr.Read()
            ' The name label is set from the argument, not from a column, so it shows exactly the
            ' name that was searched for.
            lblinteditiname.Text = strintname
            lblinteditmacaddr.Text = objdr("mac_add")
            txtinteditportnum.Text = objdr("port_num")
            txtinteditvlanid.Text = objdr("vlan_identifier")
            txtinteditipadd.Text = objdr("ip_add")
            If txtinteditipadd.Text = "NA" Then
                txtinteditipadd.Text = "0.0.0.0"
            End If

            txtinteditnetmask.Text = objdr("net_mask")
            If txtinteditnetmask.Text = "NA" Then
                txtinteditnetmask.Text = ""
            End If

            txtinteditgateway.Text = objdr("gateway")
            If txtinteditgateway.Text = "NA" Then
                txtinteditgateway.Text = ""
            End If
            txtprimarydhcpserver.Text = objdr("primarydhcpserver")
            If txtprimarydhcpserver.Text = "NA" Then
                txtprimarydhcpserver.Text = ""
            End If
            txtsecdhcpserver.Text = objdr("secdhcpserver")
            If txtsecdhcpserver.Text = "NA" Then
                txtsecdhcpserver.Text = ""
            End If
            cbointeditaclname.Text = objdr("aclname")


        End If
        objdr.Close()
    End Sub
    ''' <summary>
    ''' Lays out the QoS edit controls over the grid's top-left corner: labels stay in the grid's
    ''' Left column, inputs share one column 25 pixels right of the name label, and each row sits 10
    ''' pixels below the previous one. Example: grid Left 20 and name label width 80 put the input
    ''' column at 20 + 80 + 25 = 125.
    ''' </summary>
    Private Sub procto_alignqoslabelcontrols()
        lblqosprofname.Left = dgqosprofile.Left
        lblqosprofname.Top = dgqosprofile.Top
        lblqosprofilename.Top = lblqosprofname.Top
        lblqosprofilename.Left = lblqosprofname.Left + lblqosprofname.Width + 25
        lblqosdescp.Left = lblqosprofname.Left
        lblqosdescp.Top = lblqosprofilename.Top + lblqosprofilename.Height + 10
        txtqosprofdescription.Top = lblqosdescp.Top
        txtqosprofdescription.Left = lblqosprofilename.Left
        lblqosprotocol.Left = lblqosdescp.Left
        lblqosprotocol.Top = lblqosdescp.Top + lblqosdescp.Height + 10
        cboqosprotocol.Left = lblqosprofilename.Left
        cboqosprotocol.Top = lblqosprotocol.Top
    End Sub
    ''' <summary>
    ''' Leaves QoS edit mode, saves the description and protocol for the profile named in
    ''' lblqosprofilename unless gblnuserres is set, then rebuilds dgqosprofile from every active
    ''' profile of the current qid. An empty description is stored as "NA".
    ''' </summary>
    Private Sub butqosapply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butqosapply.Click
        Dim strqosdescp As String = txtqosprofdescription.Text
        Dim strprot As String = cboqosprotocol.Text
        Dim objcmd As OleDbCommand
        Dim objdr As OleDbDataReader
        Dim strqosprofilename As String
        Dim bln_reply As Boolean
        strqosprofilename = lblqosprofilename.Text
        ' The profile name is trimmed so stray spaces in the label do not stop the WHERE clause
        ' from matching.
        strqosprofilename = Trim(strqosprofilename)
        bln_reply = True
        If strqosdescp = "" Then
            strqosdescp = "NA"
        End If
        lblqosprofileedit.Text = "QoS Profiles"
        lblqosprofname.Visible = False
        lblqosprofilename.Visible = False
        lblqosdescp.Visible = False
        txtqosprofdescription.Visible = False
        lblqosprotocol.Visible = False
        cboqosprotocol.Visible = False
        dgqosprofile.Visible = True
        butqosapply.Visible = False
        butqosback.Visible = False
        butqosreset.Visible = False
        ' When gblnuserres is True the update is skipped, but the edit controls are still hidden
        ' and the grid is still reloaded.
        If gblnuserres = False Then
            ' bln_reply is always True here, so the concatenation puts the word True into the SQL
            ' and the row is saved with AnsCor set; the three parameters are added in the same
            ' order as the three "?" marks.
            objcmd = New OleDbCommand("update tbl_qosprofile set qos_description=?,qos_prottype=?,AnsCor=" & bln_reply & " where qos_profname=? and qid=" & gcurqid, con)
            objcmd.Parameters.AddWithValue("@qos_description", strqosdescp)
            objcmd.Parameters.AddWithValue("@qos_prottype", strprot)
            objcmd.Parameters.AddWithValue("@qos_profname", strqosprofilename)
            objcmd.ExecuteNonQuery()
        End If
        ' The grid is emptied first so the counter i, starting at 0, always points at the row just
        ' added.
        dgqosprofile.Rows.Clear()
        objcmd = New OleDbCommand("select * from tbl_qosprofile where qid=" & gcurqid & " and userstatus=yes", con)
        objdr = objcmd.ExecuteReader
        Dim i As Integer
        Do While objdr.Read
            dgqosprofile.Rows.Add()
            ' Columns are read by ordinal, so positions 1, 2 and 3 must stay the profile name,
            ' description and protocol in tbl_qosprofile's column order.
            strqosprofilename = objdr(1)
            strqosdescp = objdr(2)
            strprot = objdr(3)
            dgqosprofile.Rows(i).Cells(0).Value = strqosprofilename
            dgqosprofile.Rows(i).Cells(1).Value = strqosdescp
            ' The protocol has no visible cell; it is kept in the description cell's Tag for later
            ' use by the grid.
            dgqosprofile.Rows(i).Cells(1).Tag = strprot
            i = i + 1
        Loop
        objdr.Close()

    End Sub
    ''' <summary>
    ''' Returns from QoS edit mode to the grid with the same control switches as Apply, but writes
    ''' nothing and leaves the grid contents as they were.
    ''' </summary>
    Private Sub butqosback_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butqosback.Click
        lblqosprofileedit.Text = "QoS Profiles"
        lblqosprofname.Visible = False
        lblqosprofilename.Visible = False
        lblqosdescp.Visible = False
        txtqosprofdescription.Visible = False
        lblqosprotocol.Visible = False
        cboqosprotocol.Visible = False
        dgqosprofile.Visible = True
        butqosapply.Visible = False
        butqosback.Visible = False
        butqosreset.Visible = False

    End Sub

    Private Sub mnuremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Deletes every row with this interface name in the current qid, whatever its userstatus; a
    ''' Nothing name is sent as an empty string.
    ''' </summary>
    Private Sub proctodelete_interfacefrom_table(ByVal strintname As String)
        Dim objcmd As OleDbCommand
        objcmd = New OleDbCommand("delete from tbl_controller_interfacedetails where int_name=? and qid=" & gcurqid, con)
        objcmd.Parameters.AddWithValue("@int_name", If(strintname, ""))
        objcmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Resets the RADIUS server form. The server index is selected only when its list has items,
    ''' while the other three combos are set to their first entry unconditionally, so they must
    ''' already hold items. The integer 2 is converted to the text "2" for the timeout box.
    ''' </summary>
    Private Sub set_radiuscombodefvalues()
        If cboserverindex.Items.Count > 0 Then
            cboserverindex.SelectedIndex = 0
        End If

        cbosharedsecretformat.SelectedIndex = 0
        cboserverstatus.SelectedIndex = 0
        cboserverrfcsupport.SelectedIndex = 0
        txtservertimeout.Text = 2


    End Sub
    ''' <summary>
    ''' Offers the server indexes that follow the highest one stored, up to 16, and selects the
    ''' first. Example: a stored maximum of 3 gives items 4 through 16 with 4 selected; an empty
    ''' table (NULL max) gives 1 through 16. A maximum of 16 or more gives an empty list and no
    ''' selection.
    ''' </summary>
    Private Sub fillradiusserverindex_combo()
        Dim objcmd As OleDbCommand
        Dim objdr As OleDbDataReader
        Dim intmax As Integer
        Dim strtable As String = ""
        intmax = 0
        If straaaservertype = "auth" Then
            strtable = "tbl_radiusauthentication"
        ElseIf straaaservertype = "acc" Then
            strtable = "tbl_radiusaccounting"
        ElseIf straaaservertype = "ldap" Then
            strtable = "tbl_ldap"
        End If
        ' The maximum is taken over the whole table, not just the current qid. straaaservertype must
        ' be "auth", "acc" or "ldap" to name a table.
        objcmd = New OleDbCommand("select max(serv_index) from " & strtable, con)
        objdr = objcmd.ExecuteReader
        If objdr.HasRows = True Then
            objdr.Read()
            ' MAX over an empty table returns one row holding NULL, so DBNull is mapped to 0 and
            ' then treated like an empty table.
            intmax = IIf(IsDBNull(objdr(0)), 0, objdr(0))
        End If
        objdr.Close()
        If intmax = 0 Then
            intmax = 1
        Else
            intmax = intmax + 1
        End If
        cboserverindex.Items.Clear()
        For i As Integer = intmax To 16
            cboserverindex.Items.Add(i)
        Next
        If cboserverindex.Items.Count > 0 Then
            cboserverindex.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds dgradiusserver with one row per active tbl_radiusauthentication entry of the
    ''' current qid: cells 0 and 1 hold the network-user and management flags, 2 the index, 3 the
    ''' address, 5 "Enabled" or "Disabled" from the ipsec flag, while cell 4 is always "1812" and
    ''' cell 6 always "Enabled".
    ''' </summary>
    Private Sub display_radiusserver_detailsingrid()
        Dim objcmd As OleDbCommand
        Dim objdr As OleDbDataReader
        Dim blnmngt As Boolean
        Dim strstatus As String = ""
        Dim intservindex As Integer
        Dim strsa As String
        Dim blnipsec As Boolean
        Dim blnnetworkuser As Boolean
        objcmd = New OleDbCommand("select * from tbl_radiusauthentication where qid=" & gcurqid & " and userstatus=yes", con)
        objdr = objcmd.ExecuteReader
        ' The grid is cleared after the reader is opened but before the first row is added, so i,
        ' starting at 0, tracks the index of the row just added.
        dgradiusserver.Rows.Clear()
        Dim i As Integer
        Do While objdr.Read = True
            dgradiusserver.Rows.Add()
            intservindex = objdr("serv_index")
            blnipsec = objdr("ipsec")
            blnnetworkuser = objdr("networkuser")
            blnmngt = objdr("management")
            strsa = objdr("server_address")

            If (blnnetworkuser = True) Then
                dgradiusserver.Rows(i).Cells(0).Value = True

            Else
                dgradiusserver.Rows(i).Cells(0).Value = False
            End If
            If blnmngt = True Then
                dgradiusserver.Rows(i).Cells(1).Value = True

            Else
                dgradiusserver.Rows(i).Cells(1).Value = False

            End If
            dgradiusserver.Rows(i).Cells(2).Value = intservindex

            dgradiusserver.Rows(i).Cells(3).Value = strsa
            dgradiusserver.Rows(i).Cells(4).Value = "1812"
            If (blnipsec = True) Then

                strstatus = "Enabled"
                dgradiusserver.Rows(i).Cells(5).Value = strstatus
            Else
                strstatus = "Disabled"
                dgradiusserver.Rows(i).Cells(5).Value = strstatus
            End If
            dgradiusserver.Rows(i).Cells(6).Value = "Enabled"
            i = i + 1
        Loop
        objdr.Close()


    End Sub


End Class
