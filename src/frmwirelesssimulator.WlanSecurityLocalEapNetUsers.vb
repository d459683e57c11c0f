' Manages the WLAN-security, Local EAP profile and Local Net User screens of the simulator form,
' keeping each in an OleDb table reached through the shared connection con. Every read and write
' is scoped to the current question id gcurqid, and reads keep only rows whose userstatus is yes.
' The New/Back buttons switch each screen between its list grid and its entry controls, and they
' record the mode in the heading label's text ("... > New" or "... > Edit"). The Apply handlers
' read that text to choose between the insert and update procedures, and the Back branch reloads
' the grid from the table so that saved rows appear. Many combo boxes swallow Delete and Backspace
' so that their text cannot be erased from the keyboard.
Imports System.Data.OleDb
Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts a fixed default WLAN row for question intqid, marked active (userstatus True) with
    ''' Anscor False. It expects con to be open already, and it adds a new row on every call without
    ''' checking for an existing one.
    ''' </summary>
    Private Sub insertinto_wlantable_removewlan(ByVal intqid As Integer)
        Dim cmd As OleDbCommand
        Dim strwlanprofname As String = "MyWLAN"
        Dim strwlanssid As String = "CCNA"
        Dim intwlanid As Integer = 1
        Dim boolwlanstatus As Boolean = False
        Dim strwlanradiopolicy As String = "All"
        Dim strinterfacegroup As String = "Management"
        Dim boolmcastvlanfeature As Boolean = False
        Dim boolbroadcastssid As Boolean = True
        Dim strlayer2security As String = "WPA+WPA2"
        Dim boolmacfiltering As Boolean = False
        Dim boolwpapolicy As Boolean = False
        Dim boolwpa2policy As Boolean = True
        Dim strwpa2encryption As String = "AES"
        Dim strauthkeymgmt As String = "802.1x"
        Dim strpskformat As String = "ASCII"
        ' "NA" is the placeholder this form stores for an unset text value;
        ' cboauthkeymgmt_SelectedIndexChanged clears it from the PSK box before showing that box.
        Dim strpskvalue As String = "NA"
        Dim strqosvalue As String = "Silver (best effort)"
        Dim strwmmpolicy As String = "Allowed"
        Dim boolapcac As Boolean = False
        Dim boolclientcac As Boolean = False
        Dim intmaxclient As Integer = 0
        Dim strwlantype As String = "WLAN"

        ' Values are matched to the 25 listed columns by position, so any column added or moved
        ' must be changed in both lists. VB's & turns each Boolean into the text True or False,
        ' which is why the Booleans go in unquoted while the string values are wrapped in single
        ' quotes.
        cmd = New OleDbCommand("insert into tbl_wlans(wlantype,wlanprofname,wlanSSID,wlanid,wlanstatus,radiopolicy,interfacegroup,mcastvlanfeature,broadcastssid,layer2security,macfiltering,wpapolicy,wpa2policy,wpa2encryption,authkeymgmt,pskformat,pskvalue,qosvalue,WMMpolicy,apcac,clientcac,maxallowclient,qid,userstatus,Anscor) values('" & strwlantype & "','" & strwlanprofname & "','" & strwlanssid & "'," & intwlanid & "," & boolwlanstatus & ",'" & strwlanradiopolicy & "','" & strinterfacegroup & "'," & boolmcastvlanfeature & "," & boolbroadcastssid & ",'" & strlayer2security & "'," & boolmacfiltering & "," & boolwpapolicy & "," & boolwpa2policy & ",'" & strwpa2encryption & "','" & strauthkeymgmt & "','" & strpskformat & "','" & strpskvalue & "','" & strqosvalue & "','" & strwmmpolicy & "'," & boolapcac & "," & boolclientcac & "," & intmaxclient & "," & intqid & "," & True & "," & False & ")", con)
        cmd.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Builds and inserts exactly the same default row as insertinto_wlantable_removewlan for the
    ''' given intqid; only the method name differs.
    ''' </summary>
    Private Sub insertinto_wlantable_enabledisable(ByVal intqid As Integer)
        Dim cmd As OleDbCommand

        Dim strwlanprofname As String = "MyWLAN"
        Dim strwlanssid As String = "CCNA"
        Dim intwlanid As Integer = 1
        Dim boolwlanstatus As Boolean = False
        Dim strwlanradiopolicy As String = "All"
        Dim strinterfacegroup As String = "Management"
        Dim boolmcastvlanfeature As Boolean = False
        Dim boolbroadcastssid As Boolean = True
        Dim strlayer2security As String = "WPA+WPA2"
        Dim boolmacfiltering As Boolean = False
        Dim boolwpapolicy As Boolean = False
        Dim boolwpa2policy As Boolean = True
        Dim strwpa2encryption As String = "AES"
        Dim strauthkeymgmt As String = "802.1x"
        Dim strpskformat As String = "ASCII"
        Dim strpskvalue As String = "NA"
        Dim strqosvalue As String = "Silver (best effort)"
        Dim strwmmpolicy As String = "Allowed"
        Dim boolapcac As Boolean = False
        Dim boolclientcac As Boolean = False
        Dim intmaxclient As Integer = 0
        Dim strwlantype As String = "WLAN"

        cmd = New OleDbCommand("insert into tbl_wlans(wlantype,wlanprofname,wlanSSID,wlanid,wlanstatus,radiopolicy,interfacegroup,mcastvlanfeature,broadcastssid,layer2security,macfiltering,wpapolicy,wpa2policy,wpa2encryption,authkeymgmt,pskformat,pskvalue,qosvalue,WMMpolicy,apcac,clientcac,maxallowclient,qid,userstatus,Anscor) values('" & strwlantype & "','" & strwlanprofname & "','" & strwlanssid & "'," & intwlanid & "," & boolwlanstatus & ",'" & strwlanradiopolicy & "','" & strinterfacegroup & "'," & boolmcastvlanfeature & "," & boolbroadcastssid & ",'" & strlayer2security & "'," & boolmacfiltering & "," & boolwpapolicy & "," & boolwpa2policy & ",'" & strwpa2encryption & "','" & strauthkeymgmt & "','" & strpskformat & "','" & strpskvalue & "','" & strqosvalue & "','" & strwmmpolicy & "'," & boolapcac & "," & boolclientcac & "," & intmaxclient & "," & intqid & "," & True & "," & False & ")", con)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Marking the Delete key handled stops the combo's text from being erased with Delete. Typing
    ''' other characters is still allowed.
    ''' </summary>
    Private Sub cbolayer2security_KeyDown(sender As Object, e As KeyEventArgs) Handles cbolayer2security.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Chr(8) is Backspace. Together with the KeyDown handler above, this blocks both erase keys,
    ''' and the same pair of handlers is repeated for the other security combo boxes below.
    ''' </summary>
    Private Sub cbolayer2security_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbolayer2security.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' An empty Text is ignored, and so is any value other than "None" or "WPA+WPA2". In those
    ''' cases the WPA controls keep whatever visibility they had before.
    ''' </summary>
    Private Sub cbolayer2security_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbolayer2security.SelectedIndexChanged
        If cbolayer2security.Text <> "" Then
            If cbolayer2security.Text = "None" Then
                procto_invisible_wpalayer2seccontrols()

            ElseIf cbolayer2security.Text = "WPA+WPA2" Then
                procto_visible_wpalayer2seccontrols()

            End If
        End If

    End Sub

    Private Sub cboauthkeymgmt_KeyDown(sender As Object, e As KeyEventArgs) Handles cboauthkeymgmt.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboauthkeymgmt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboauthkeymgmt.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cbolayer3sec_KeyDown(sender As Object, e As KeyEventArgs) Handles cbolayer3sec.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cbolayer3sec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbolayer3sec.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboradiusaccserv1_KeyDown(sender As Object, e As KeyEventArgs) Handles cboradiusaccserv1.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboradiusaccserv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboradiusaccserv1.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboradiusaccserv2_KeyDown(sender As Object, e As KeyEventArgs) Handles cboradiusaccserv2.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboradiusaccserv2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboradiusaccserv2.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboradiusaccserv3_KeyDown(sender As Object, e As KeyEventArgs) Handles cboradiusaccserv3.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboradiusaccserv3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboradiusaccserv3.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboradiusauthserv1_KeyDown(sender As Object, e As KeyEventArgs) Handles cboradiusauthserv1.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboradiusauthserv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboradiusauthserv1.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboradiusauthserv2_KeyDown(sender As Object, e As KeyEventArgs) Handles cboradiusauthserv2.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboradiusauthserv2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboradiusauthserv2.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboradiusauthserv3_KeyDown(sender As Object, e As KeyEventArgs) Handles cboradiusauthserv3.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboradiusauthserv3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboradiusauthserv3.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboldapserv1_KeyDown(sender As Object, e As KeyEventArgs) Handles cboldapserv1.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboldapserv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboldapserv1.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboldapserv2_KeyDown(sender As Object, e As KeyEventArgs) Handles cboldapserv2.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboldapserv2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboldapserv2.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboldapserv3_KeyDown(sender As Object, e As KeyEventArgs) Handles cboldapserv3.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboldapserv3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboldapserv3.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Choosing PSK shows the format combo, its label and the key box, and masks the key with '*'.
    ''' Any other choice only hides them and leaves their contents as they are.
    ''' </summary>
    Private Sub cboauthkeymgmt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboauthkeymgmt.SelectedIndexChanged
        If cboauthkeymgmt.Text = "PSK" Then
            cbopskformat.Visible = True
            lblpskformat.Visible = True
            txtpskformat.Visible = True
            txtpskformat.PasswordChar = "*"c
            ' Clears the stored "NA" placeholder so that the user starts from an empty masked box
            ' instead of a hidden placeholder value.
            If txtpskformat.Text = "NA" Then
                txtpskformat.Text = ""
            End If
        Else
            cbopskformat.Visible = False
            lblpskformat.Visible = False
            txtpskformat.Visible = False
        End If
    End Sub


    Private Sub cbopskformat_KeyDown(sender As Object, e As KeyEventArgs) Handles cbopskformat.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cbopskformat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbopskformat.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    Private Sub cboeapcertissuer_KeyDown(sender As Object, e As KeyEventArgs) Handles cboeapcertissuer.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboeapcertissuer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboeapcertissuer.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' The button caption holds the state. A click on "New" moves to name entry, and a click on
    ''' "Back" returns to the list. Any other caption does nothing.
    ''' </summary>
    Private Sub butlocaleapnew_Click(sender As Object, e As EventArgs) Handles butlocaleapnew.Click
        If butlocaleapnew.Text = "New" Then
            butlocaleapnew.Text = "Back"
            dglocaleap.Visible = False
            ' In New mode paneleap1 stays hidden, so only the profile name is collected. The
            ' protocol flags are set later, through Edit.
            paneleap1.Visible = False
            lbleapprofname.Visible = True
            lbleapprofname.Left = lbllocaleap.Left
            ' Places the name prompt 10 pixels below the heading. For example, a heading at Top 20
            ' with Height 15 puts the prompt at Top 45, and the text box then sits 10 pixels to
            ' the right of the prompt.
            lbleapprofname.Top = lbllocaleap.Top + lbllocaleap.Height + 10
            txteapprofname.Visible = True
            txteapprofname.Top = lbleapprofname.Top
            txteapprofname.Left = lbleapprofname.Left + lbleapprofname.Width + 10
            ' The Apply handler compares against this exact text to decide on an insert, so the
            ' two strings must stay identical.
            lbllocaleap.Text = "Local EAP Profiles > New"
            ' Setting SelectedIndex to 0 requires cboeapcertissuer to hold at least one item; on
            ' an empty list it throws ArgumentOutOfRangeException.
            cboeapcertissuer.SelectedIndex = 0
        ElseIf butlocaleapnew.Text = "Back" Then
            butlocaleapnew.Text = "New"
            dglocaleap.Visible = True
            paneleap1.Visible = False
            lbleapprofname.Visible = False
            txteapprofname.Visible = False
            lbllocaleap.Text = "Local EAP Profiles"
            ' Reloading the grid from the table makes any profile inserted while in New mode
            ' appear in the list.
            fetch_localeapprofiles()
        End If
    End Sub

    ''' <summary>
    ''' Checks the name only in New mode, where it must be non-empty and pass IsAlphaNum. Edit mode
    ''' saves without checking anything, and any other heading text does nothing. The screen stays
    ''' in New mode after the insert.
    ''' </summary>
    Private Sub butlocaleapapply_Click(sender As Object, e As EventArgs) Handles butlocaleapapply.Click
        If lbllocaleap.Text = "Local EAP Profiles > New" Then
            If txteapprofname.Text = "" Then
                MsgBox("Enter the EAP profile name")
                txteapprofname.Focus()
                Exit Sub
            End If
            If IsAlphaNum(txteapprofname.Text) = False Then
                MsgBox("profile name is alphanumeric")
                Exit Sub
            End If
            proctoinsertlocaleaptbl()
        ElseIf lbllocaleap.Text = "Local EAP Profiles > Edit" Then
            proctoupdatelocaleaptbl()
        End If

    End Sub

    ''' <summary>
    ''' Stores only the name, the question id and two flags set to True. The protocol and
    ''' certificate columns are not written here, and there is no check for a profile that already
    ''' has the same name.
    ''' </summary>
    Private Sub proctoinsertlocaleaptbl()
        Dim cmd As OleDbCommand
        ' OleDb binds '?' placeholders by position, not by parameter name, so the single
        ' AddWithValue below fills the one '?'.
        cmd = New OleDbCommand("insert into tbl_localeap(eapprofname,qid,userstatus,Anscor) values(?," & gcurqid & "," & True & "," & True & ")", con)
        cmd.Parameters.AddWithValue("@eapprofname", txteapprofname.Text)
        cmd.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Copies the nine check boxes and the certificate issuer onto the profile row whose name is
    ''' shown in lbllocaleapprofilename1. That label is filled by fetch_localeapdetails, so an Edit
    ''' must first have been opened from the grid. If no row matches the name and question,
    ''' ExecuteNonQuery changes nothing and no message is shown.
    ''' </summary>
    Private Sub proctoupdatelocaleaptbl()
        Dim cmd As OleDbCommand
        Dim boolleap As Boolean
        Dim booleapfast As Boolean
        Dim boolleaptls As Boolean
        Dim boolpeap As Boolean
        Dim boollocaleapcet As Boolean
        Dim boolclientcet As Boolean
        Dim boolcacert As Boolean
        Dim bollcnidentity As Boolean
        Dim boolcredvalidity As Boolean
        ' Each If/Else pair just copies the box's Checked value into a Boolean, which is then
        ' written into the SQL as True or False.
        If chkleap.Checked = True Then
            boolleap = True
        Else
            boolleap = False
        End If
        If chkeapfast.Checked = True Then
            booleapfast = True
        Else
            booleapfast = False
        End If
        If chkeaptls.Checked = True Then
            boolleaptls = True
        Else
            boolleaptls = False
        End If
        If chkpeap.Checked = True Then
            boolpeap = True
        Else
            boolpeap = False
        End If
        If chkeaplocalcert.Checked = True Then
            boollocaleapcet = True
        Else
            boollocaleapcet = False
        End If
        If chkeapclientcert.Checked = True Then
            boolclientcet = True
        Else
            boolclientcet = False
        End If
        If chkeapcacert.Checked = True Then
            boolcacert = True
        Else
            boolcacert = False
        End If
        If chkeapcnident.Checked = True Then
            bollcnidentity = True
        Else
            bollcnidentity = False
        End If
        If chkeapcertdate.Checked = True Then
            boolcredvalidity = True
        Else
            boolcredvalidity = False
        End If

        ' This SQL has two '?' placeholders, eapcertissue first and eapprofname second. The
        ' AddWithValue calls must stay in that order because OleDb matches them by position.
        cmd = New OleDbCommand("update tbl_localeap set leap=" & boolleap & ",eapfast=" & booleapfast & ",eaptls=" & boolleaptls & ",peap=" & boolpeap & ",localeapcet=" & boollocaleapcet & ",eapclientcert=" & boolclientcet & ",eapcertissue=?,eapcacert=" & boolcacert & ",eapcnidentity=" & bollcnidentity & ",eapdatevalidity=" & boolcredvalidity & " where eapprofname=? and Qid=" & gcurqid, con)
        cmd.Parameters.AddWithValue("@eapcertissue", cboeapcertissuer.Text)
        cmd.Parameters.AddWithValue("@eapprofname", lbllocaleapprofilename1.Text)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Only a click in column 0, the profile-name column, opens Edit mode. The row is taken from
    ''' CurrentRow, not from e.RowIndex.
    ''' </summary>
    Private Sub dglocaleap_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dglocaleap.CellContentClick
        Dim i As Integer = 0
        Dim wlanprofname As String
        ' With no rows there is no current cell to read, so an empty grid is ignored.
        If dglocaleap.Rows.Count > 0 Then
            If dglocaleap.CurrentCell.ColumnIndex = 0 Then
                i = dglocaleap.CurrentRow.Index
                wlanprofname = dglocaleap.Rows(i).Cells(0).Value
                ' VB string comparison treats Nothing as equal to "", so a row whose name cell is
                ' Nothing is also skipped here.
                If wlanprofname <> "" Then
                    lbllocaleap.Text = "Local EAP Profiles > Edit"
                    butlocaleapnew.Text = "Back"
                    dglocaleap.Visible = False
                    paneleap1.Visible = True
                    ' Unlike New mode, Edit shows paneleap1, placed at a fixed point, so the
                    ' protocol and certificate settings can be changed.
                    paneleap1.Location = New Point(27, 52)

                    lbleapprofname.Visible = False
                    txteapprofname.Visible = False
                    ' The issuer is reset first so that it shows the first list item if
                    ' fetch_localeapdetails finds no row.
                    cboeapcertissuer.SelectedIndex = 0
                    fetch_localeapdetails(wlanprofname)
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Loads one active profile of the current question into the edit panel. Only the first
    ''' matching row is read. If none matches, the check boxes and lbllocaleapprofilename1 keep
    ''' their previous values, so a later Apply would update the previously shown profile.
    ''' </summary>
    Private Sub fetch_localeapdetails(strpname As String)
        Dim cmd As OleDbCommand
        Dim drd As OleDbDataReader
        Dim bleap As Boolean
        Dim beapfast As Boolean
        Dim beaptls As Boolean
        Dim bpeap As Boolean
        Dim blocaleapcert As Boolean
        Dim bclientcert As Boolean
        Dim bcacert As Boolean
        Dim bcnident As Boolean
        Dim bcredvalid As Boolean
        Dim strcertissuer As String

        cmd = New OleDbCommand("select * from tbl_localeap where eapprofname=? and qid=" & gcurqid & " and userstatus=yes ", con)
        cmd.Parameters.AddWithValue("@eapprofname", strpname)

        drd = cmd.ExecuteReader()
        If drd.HasRows Then
            drd.Read()
            lbllocaleapprofilename1.Text = ""
            lbllocaleapprofilename1.Text = strpname
            ' Each of these columns must be non-null: assigning DBNull to a Boolean or String
            ' variable throws here, before the reader is closed.
            bleap = drd("leap")
            beapfast = drd("eapfast")
            beaptls = drd("eaptls")
            bpeap = drd("peap")
            blocaleapcert = drd("localeapcet")
            bclientcert = drd("eapclientcert")
            bcacert = drd("eapcacert")
            bcnident = drd("eapcnidentity")
            bcredvalid = drd("eapdatevalidity")
            strcertissuer = drd("eapcertissue")
            ' The stored placeholder "NA" is shown as a fixed default issuer name, so the combo
            ' never displays "NA".
            If strcertissuer = "NA" Then
                strcertissuer = "Cisco"
            End If
            cboeapcertissuer.Text = strcertissuer
            If bleap = True Then
                chkleap.Checked = True
            Else
                chkleap.Checked = False
            End If
            If beapfast = True Then
                chkeapfast.Checked = True
            Else
                chkeapfast.Checked = False
            End If
            If beaptls = True Then
                chkeaptls.Checked = True
            Else
                chkeaptls.Checked = False
            End If
            If bpeap = True Then
                chkpeap.Checked = True
            Else
                chkpeap.Checked = False
            End If
            If blocaleapcert = True Then
                chkeaplocalcert.Checked = True
            Else
                chkeaplocalcert.Checked = False
            End If
            If bclientcert = True Then
                chkeapclientcert.Checked = True
            Else
                chkeapclientcert.Checked = False
            End If
            If bcacert = True Then
                chkeapcacert.Checked = True
            Else
                chkeapcacert.Checked = False
            End If
            If bcnident = True Then
                chkeapcnident.Checked = True
            Else
                chkeapcnident.Checked = False
            End If
            If bcredvalid = True Then
                chkeapcertdate.Checked = True
            Else
                chkeapcertdate.Checked = False
            End If

        End If
        ' The reader has to be closed before con can run another command, such as the update
        ' issued later by Apply.
        drd.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the profile grid from the table. Each record adds one row, and its name and four
    ''' protocol flags go into columns 0 to 4.
    ''' </summary>
    Private Sub fetch_localeapprofiles()
        Dim cmd As OleDbCommand
        Dim drd As OleDbDataReader
        Dim bleap As Boolean
        Dim beapfast As Boolean
        Dim beaptls As Boolean
        Dim bpeap As Boolean
        Dim strprofname As String
        ' i starts at 0 by default and tracks the index of the row just added. Three records, for
        ' example, fill rows 0, 1 and 2, which works because the grid was cleared first.
        Dim i As Integer


        cmd = New OleDbCommand("select * from tbl_localeap where qid=" & gcurqid & " and userstatus=yes ", con)

        drd = cmd.ExecuteReader()

        dglocaleap.Rows.Clear()

        While drd.Read
            dglocaleap.Rows.Add()
            strprofname = drd("eapprofname")
            bleap = drd("leap")
            beapfast = drd("eapfast")
            beaptls = drd("eaptls")
            bpeap = drd("peap")

            dglocaleap.Rows(i).Cells(0).Value = strprofname
            dglocaleap.Rows(i).Cells(1).Value = bleap
            dglocaleap.Rows(i).Cells(2).Value = beapfast
            dglocaleap.Rows(i).Cells(3).Value = beaptls
            dglocaleap.Rows(i).Cells(4).Value = bpeap
            i = i + 1

        End While


        drd.Close()


    End Sub

    ''' <summary>
    ''' Rebuilds the Local Net Users grid in the same way, showing the user name, WLAN profile,
    ''' guest flag and description. The password column is never read into the grid.
    ''' </summary>
    Private Sub fetch_localnetusersdetails()
        Dim cmd As OleDbCommand
        Dim drd As OleDbDataReader
        Dim strusername As String
        Dim strnetwanprofile As String
        Dim strloctguestuser As String
        Dim strdescription As String
        Dim bolltguestuser As Boolean
        Dim i As Integer
        dglocalnetusers.Rows.Clear()

        cmd = New OleDbCommand("select * from tbl_localnetusers where qid=" & gcurqid & " and userstatus=yes", con)
        drd = cmd.ExecuteReader
        Do While drd.Read
            dglocalnetusers.Rows.Add()

            strusername = drd("localnetusername")
            strnetwanprofile = drd("localnetwanprofile")
            bolltguestuser = drd("localnetguestuser")
            strdescription = drd("localnetdescription")
            ' The save procedures store "NA" for an empty description, and the grid shows it as
            ' "-".
            If strdescription = "NA" Then
                strdescription = "-"
            End If
            ' The Boolean guest flag is shown as the text Yes or No rather than as a check box
            ' value.
            If bolltguestuser = True Then
                strloctguestuser = "Yes"
            Else
                strloctguestuser = "No"

            End If

            dglocalnetusers.Rows(i).Cells(0).Value = strusername
            dglocalnetusers.Rows(i).Cells(1).Value = strnetwanprofile
            dglocalnetusers.Rows(i).Cells(2).Value = strloctguestuser
            dglocalnetusers.Rows(i).Cells(3).Value = (strdescription)
            i = i + 1
        Loop
        drd.Close()

    End Sub

    Private Sub cboeapprofname_KeyDown(sender As Object, e As KeyEventArgs) Handles cboeapprofname.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Both branches mark the key handled, so every typed character is discarded and the value can
    ''' change only by choosing from the list.
    ''' </summary>
    Private Sub cboeapprofname_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboeapprofname.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checking the box enables the profile combo and calls fetchlocaleapprofdetails. Unchecking
    ''' only disables the combo and keeps its current text.
    ''' </summary>
    Private Sub chklocaleap_CheckStateChanged(sender As Object, e As EventArgs) Handles chklocaleap.CheckStateChanged
        If chklocaleap.Checked = True Then
            cboeapprofname.Enabled = True
            fetchlocaleapprofdetails()
        Else
            cboeapprofname.Enabled = False
        End If
    End Sub

    Private Sub cbonetwanprofile_KeyDown(sender As Object, e As KeyEventArgs) Handles cbonetwanprofile.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' As with cboeapprofname, every key press is swallowed, so only a list selection changes the
    ''' WLAN profile.
    ''' </summary>
    Private Sub cbonetwanprofile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbonetwanprofile.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the EAP New/Back toggle. New clears every entry field, unchecks guest
    ''' and reloads the WLAN choices, and Back returns to the grid and reloads it.
    ''' </summary>
    Private Sub butlocnetusernew_Click(sender As Object, e As EventArgs) Handles butlocnetusernew.Click
        If butlocnetusernew.Text = "New" Then
            butlocnetusernew.Text = "Back"
            dglocalnetusers.Visible = False
            panellocalnetusers1.Visible = True
            panellocalnetusers1.Location = New Point(20, 62)
            ' New mode makes the user name editable again and restores its normal border and
            ' background, because the update procedure uses this name as its key.
            txtnetusername.ReadOnly = False
            txtnetusername.BorderStyle = BorderStyle.Fixed3D
            txtnetusername.BackColor = Color.FromKnownColor(KnownColor.Window)
            txtnetusername.Text = ""
            txtnetpassword.Text = ""
            txtnetconfirmpassword.Text = ""
            chknetguestuser.Checked = False
            txtnetdescription.Text = ""
            lbllocalnetusers.Text = "Local Net Users > New"
            fillwlanprofiles()

        ElseIf butlocnetusernew.Text = "Back" Then
            butlocnetusernew.Text = "New"
            dglocalnetusers.Visible = True
            panellocalnetusers1.Visible = False
            lbllocalnetusers.Text = "Local Net Users"
            fetch_localnetusersdetails()

        End If
    End Sub
    ''' <summary>
    ''' Fills the WLAN profile combo with the active WLAN profile names of the current question and
    ''' selects the first one if there are any.
    ''' </summary>
    Private Sub fillwlanprofiles()
        Dim cmd As OleDbCommand
        Dim drd As OleDbDataReader
        cbonetwanprofile.Items.Clear()

        cmd = New OleDbCommand("select * from tbl_wlans  where qid=" & gcurqid & " and userstatus=yes", con)
        drd = cmd.ExecuteReader
        While drd.Read
            cbonetwanprofile.Items.Add(drd("wlanprofname"))
        End While
        drd.Close()
        ' When the list is empty nothing is selected, and an empty combo Text is saved as "NA" by
        ' the insert and update procedures.
        If cbonetwanprofile.Items.Count > 0 Then
            cbonetwanprofile.SelectedIndex = 0

        End If
    End Sub

    Private Sub butlocnetuserapply_Click(sender As Object, e As EventArgs) Handles butlocnetuserapply.Click

        ' The empty-name check runs only for a new user. In Edit mode the name goes straight to
        ' the IsAlphaNum check.
        If lbllocalnetusers.Text = "Local Net Users > New" Then
            If txtnetusername.Text = "" Then
                MsgBox("Please enter user name")
                txtnetusername.Focus()
                Exit Sub
            End If
        End If
        If IsAlphaNum(txtnetusername.Text) = False Then
            MsgBox("User name is alphanumeric")
            Exit Sub
        End If
        If txtnetpassword.Text = "" Then
            MsgBox("Enter password")
            txtnetpassword.Focus()
            Exit Sub
        End If
        If IsAlphaNum(txtnetpassword.Text) = False Then
            MsgBox("Password is alphanumeric")
            txtnetpassword.Focus()
            Exit Sub
        End If
        ' UCase makes this comparison case-insensitive: "Abc1" and "ABC1" pass. The password is
        ' then saved exactly as typed in txtnetpassword.
        If UCase(txtnetpassword.Text) <> UCase(txtnetconfirmpassword.Text) Then
            MsgBox("Password and confirm password should match")
            Exit Sub
        End If

        ' Saves according to the mode in the heading text. Any other heading text passes the
        ' checks above but saves nothing.
        If lbllocalnetusers.Text = "Local Net Users > New" Then
            proctoinsertlocalnetuserdetails()
        ElseIf lbllocalnetusers.Text = "Local Net Users > Edit" Then
            proctoupdatelocalnetuserdetails()
        End If
    End Sub
    ''' <summary>
    ''' Inserts a new active user for the current question, with no check for an existing user of
    ''' the same name.
    ''' </summary>
    Private Sub proctoinsertlocalnetuserdetails()
        Dim cmd As OleDbCommand
        Dim boolguestuser As Boolean
        Dim strnetwanprofile As String = ""
        Dim strnetdescription As String = ""

        If chknetguestuser.Checked = True Then
            boolguestuser = True
        Else
            boolguestuser = False

        End If
        ' An empty WLAN profile or description is stored as "NA", so these text columns never
        ' receive "" from this form.
        If cbonetwanprofile.Text = "" Then
            strnetwanprofile = "NA"
        Else
            strnetwanprofile = cbonetwanprofile.Text

        End If

        If txtnetdescription.Text = "" Then
            strnetdescription = "NA"
        Else
            strnetdescription = txtnetdescription.Text
        End If


        ' The four '?' placeholders are user name, password, WLAN profile and description, in that
        ' order. The AddWithValue calls below must follow the same order because OleDb binds by
        ' position. The guest flag is written into the SQL as True or False.
        cmd = New OleDbCommand("insert into tbl_localnetusers(localnetusername,localnetpassword,localnetguestuser,localnetwanprofile,localnetdescription,qid,userstatus,Anscor) values(?,?," & boolguestuser & ",?,?," & gcurqid & "," & True & "," & True & ")", con)
        cmd.Parameters.AddWithValue("@localnetusername", txtnetusername.Text)
        cmd.Parameters.AddWithValue("@localnetpassword", txtnetpassword.Text)
        cmd.Parameters.AddWithValue("@localnetwanprofile", strnetwanprofile)
        cmd.Parameters.AddWithValue("@localnetdescription", strnetdescription)
        cmd.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Rewrites the password, guest flag, WLAN profile and description of the user whose name and
    ''' question id match. The user name itself is the key and is never changed. If no row matches,
    ''' nothing is updated and no message is shown.
    ''' </summary>
    Private Sub proctoupdatelocalnetuserdetails()
        Dim cmd As OleDbCommand
        Dim boolguestuser As Boolean
        Dim strnetwanprofile As String = ""
        Dim strnetdescription As String = ""

        If chknetguestuser.Checked = True Then
            boolguestuser = True
        Else
            boolguestuser = False

        End If
        If cbonetwanprofile.Text = "" Then
            strnetwanprofile = "NA"
        Else
            strnetwanprofile = cbonetwanprofile.Text

        End If

        If txtnetdescription.Text = "" Then
            strnetdescription = "NA"
        Else
            strnetdescription = txtnetdescription.Text
        End If


        ' The placeholders run password, WLAN profile, description, then user name for the WHERE
        ' clause, and the parameters below are added in exactly that positional order.
        cmd = New OleDbCommand("update tbl_localnetusers set localnetpassword=?,localnetguestuser=" & boolguestuser & ",localnetwanprofile=?,localnetdescription=? where localnetusername=? and Qid=" & gcurqid, con)
        cmd.Parameters.AddWithValue("@localnetpassword", txtnetpassword.Text)
        cmd.Parameters.AddWithValue("@localnetwanprofile", strnetwanprofile)
        cmd.Parameters.AddWithValue("@localnetdescription", strnetdescription)
        cmd.Parameters.AddWithValue("@localnetusername", txtnetusername.Text)
        cmd.ExecuteNonQuery()

    End Sub


End Class
