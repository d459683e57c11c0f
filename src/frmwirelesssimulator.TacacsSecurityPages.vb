' Lists, edits and checks TACACS+ server records, and builds several security and wireless
' configuration pages on the same form. The TACACS+ routines share straaaservertype ("tauth",
' "tacc" or "tauthor"), which picks the table to read and the heading text. A click on a grid
' index opens the edit panel and loads that row through procto_fetch_tacacsserverdetails. Back
' returns to the grid and reloads it. validate_tacacsdetails checks the edit fields in a fixed
' order. The other builders each call procto_vis_inviscontrols first, then relabel a shared panel,
' so several pages reuse the same controls with different captions.
Imports System.Data.OleDb
Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs its checks top to bottom and stops at the first one that fails, showing that check's
    ''' message and returning False; the result is set to True first, so input that passes every
    ''' check returns True.
    ''' </summary>
    Private Function validate_tacacsdetails() As Boolean
        validate_tacacsdetails = True
        ' Empty text gets its own message here, so only non-empty text reaches CheckValidate.
        If txttacacsserveradd.Text = "" Then
            MsgBox("Please enter server ip address")
            validate_tacacsdetails = False
            Exit Function
        End If
        If CheckValidate(txttacacsserveradd.Text) = False Then
            MsgBox("Please enter valid ip address")
            validate_tacacsdetails = False
            Exit Function
        End If
        If txttacacssharedsecret.Text = "" Then
            MsgBox("Shared secret attribute is mandatory,please specify it")
            validate_tacacsdetails = False
            Exit Function
        End If
        If txttacacsconfirmsharedsecret.Text = "" Then
            MsgBox("Confirm Shared secret attribute is mandatory,please specify it")
            validate_tacacsdetails = False
            Exit Function
        End If
        ' Only the first secret box goes through IsAlphaNum; the confirm box is covered by the
        ' match check that follows.
        If IsAlphaNum(txttacacssharedsecret.Text) = False Then
            MsgBox("Shared secret is alphanumeric")
            validate_tacacsdetails = False
            Exit Function
        End If

        'Shared Secret and Confirm Shared Secret should match
        Dim strsharedsecret As String = txttacacssharedsecret.Text
        Dim strconfirmsharedsecret As String = txttacacsconfirmsharedsecret.Text
        ' UCase on both sides makes the match ignore case: "Key12" and "KEY12" pass, while "Key12"
        ' and "Key13" fail.
        If UCase(strsharedsecret) <> UCase(strconfirmsharedsecret) Then
            MsgBox("Shared secret doesn't match with confirm shared secret")
            validate_tacacsdetails = False
            Exit Function
        End If

        'Port number should be numeric
        If Not IsNumeric(txttacacsportnum.Text) Then
            MsgBox("Portnumber, Invalid value please specify a number")
            validate_tacacsdetails = False
            Exit Function
        End If

        ' Same test for the timeout; blank text fails because IsNumeric("") is False.
        If Not IsNumeric(txttacacsservertimeout.Text) Then
            MsgBox("ServerTimeout, Invalid value please specify a number")
            validate_tacacsdetails = False
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Fills dgtacacs from the table picked by straaaservertype, one row per server with index,
    ''' address, port and Enabled/Disabled status.
    ''' </summary>
    Private Sub proctodisplay_tacacs_detailsongrid()
        Dim cmd As OleDbCommand
        Dim rdr As OleDbDataReader
        ' introwsize is not assigned before the loop, so it starts at Integer's default of 0 and
        ' serves as the grid row index.
        Dim introwsize, inttacacsservindex As Integer
        Dim strtacacsserveripadd As String
        Dim blntacacsserverstatus As Boolean
        Dim strtblname As String = ""
        ' straaaservertype must be "tauth", "tacc" or "tauthor"; it alone picks the table that is
        ' read.
        If straaaservertype = "tauth" Then
            strtblname = "tbl_tacacsauthentication"
        ElseIf straaaservertype = "tacc" Then
            strtblname = "tbl_tacacsaccounting"
        ElseIf straaaservertype = "tauthor" Then
            strtblname = "tbl_tacacsauthorization"
        End If
        ' Any other straaaservertype value leaves strtblname empty, so the statement has no table
        ' name.
        cmd = New OleDbCommand("select * from " & strtblname, con)
        rdr = cmd.ExecuteReader
        ' Clearing first keeps the grid's row numbers in step with introwsize, which starts at 0
        ' for the first record.
        dgtacacs.Rows.Clear()
        While rdr.Read
            dgtacacs.Rows.Add()
            inttacacsservindex = rdr.Item("serv_index")
            strtacacsserveripadd = rdr.Item("server_address")
            ' Each column is converted implicitly from the reader's Object; a DBNull in one of
            ' these columns raises a cast error at this point.
            blntacacsserverstatus = rdr.Item("serverstatus")
            Dim inttacacsportnum As Integer = rdr.Item("portnum")
            ' Example: the third record read has introwsize 2, so its values go into row 2, the
            ' row just added.
            dgtacacs.Rows(introwsize).Cells(0).Value = inttacacsservindex
            dgtacacs.Rows(introwsize).Cells(1).Value = strtacacsserveripadd
            dgtacacs.Rows(introwsize).Cells(2).Value = CStr(inttacacsportnum)
            ' The Boolean serverstatus is shown as text: True gives "Enabled" and False gives
            ' "Disabled".
            If blntacacsserverstatus = True Then
                dgtacacs.Rows(introwsize).Cells(3).Value = "Enabled"
            ElseIf blntacacsserverstatus = False Then
                dgtacacs.Rows(introwsize).Cells(3).Value = "Disabled"
            End If
            introwsize = introwsize + 1
        End While
        ' Closing the reader frees con; while a reader is open, the connection cannot run another
        ' command such as the fetch in edit mode.
        rdr.Close()

    End Sub


    ''' <summary>
    ''' Swallowing Delete, together with the KeyPress handler below, stops the user from editing the
    ''' secret-format text directly.
    ''' </summary>
    Private Sub cbotacacssecretformat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbotacacssecretformat.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Both branches mark the key handled, so backspace (Chr(8)) and every other typed character
    ''' are discarded; the value can only change by choosing from the list.
    ''' </summary>
    Private Sub cbotacacssecretformat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbotacacssecretformat.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Leaves the edit or new panel. It resets the heading to the list title for the current server
    ''' type, hides the panel and Back, restores "New" as the main button caption and reloads the
    ''' grid so stored changes appear.
    ''' </summary>
    Private Sub buttacacsback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttacacsback.Click
        If straaaservertype = "tauth" Then
            lbltacacsdes.Text = "TACACS+ Authentication Servers"
        ElseIf straaaservertype = "tacc" Then
            lbltacacsdes.Text = "TACACS+ Accounting Servers"
        ElseIf straaaservertype = "tauthor" Then
            lbltacacsdes.Text = "TACACS+ Authorization Servers"
        End If
        paneltacacsnew.Visible = False
        buttacacsback.Visible = False
        buttacacsnew.Text = "New"
        dgtacacs.Visible = True
        ' Puts the grid back at a fixed spot next to where the edit panel is placed (35, 52).
        dgtacacs.Location = New Point(35, 54)
        proctodisplay_tacacs_detailsongrid()
    End Sub


    ''' <summary>
    ''' Only a click in column 0 that holds a positive index opens edit mode; an empty cell converts
    ''' to 0 and is ignored.
    ''' </summary>
    Private Sub dgtacacs_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgtacacs.CellClick
        Dim i, intfindex As Integer
        i = 0
        intfindex = 0
        ' The row comes from CurrentRow, not from e.RowIndex, so the action follows the grid's
        ' current row after the click.
        If dgtacacs.Rows.Count > 0 Then
            If dgtacacs.CurrentCell.ColumnIndex = 0 Then
                i = dgtacacs.CurrentRow.Index
                intfindex = dgtacacs.Rows(i).Cells(0).Value
                If intfindex > 0 Then
                    lbltacacsserverind.Text = intfindex
                    ' The heading is set first; the fetch at the end then fills the fields for
                    ' intfindex.
                    proctodisptacacstextineditmode()
                    ' "Apply" as the caption marks the main button as saving an edit;
                    ' buttacacsback_Click sets it back to "New".
                    buttacacsnew.Text = "Apply"
                    buttacacsback.Visible = True
                    paneltacacsnew.Visible = True
                    paneltacacsnew.Size = New Size(392, 248)
                    paneltacacsnew.Location = New Point(35, 52)
                    paneltacacsnew.AutoScroll = True
                    ' Address and port are locked while editing, and a white background keeps the
                    ' read-only boxes from showing grey.
                    txttacacsserveradd.ReadOnly = True
                    txttacacsserveradd.BackColor = Color.White
                    txttacacsportnum.ReadOnly = True
                    txttacacsportnum.BackColor = Color.White
                    ' The index appears as a fixed label instead of the selection combo, so the
                    ' record key cannot change during the edit.
                    cbotacacsservindex.Visible = False
                    lbltacacsserverind.Visible = True
                    dgtacacs.Visible = False
                    procto_fetch_tacacsserverdetails(intfindex)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads one stored server into the edit fields, keyed by serv_index in the table picked by
    ''' straaaservertype.
    ''' </summary>
    Private Sub procto_fetch_tacacsserverdetails(ByVal intservind As Integer)
        Dim strtblname As String = ""
        If straaaservertype = "tauth" Then
            strtblname = "tbl_tacacsauthentication"
        ElseIf straaaservertype = "tacc" Then
            strtblname = "tbl_tacacsaccounting"
        ElseIf straaaservertype = "tauthor" Then
            strtblname = "tbl_tacacsauthorization"
        End If
        ' serv_index is matched against the integer as text: intservind 3 gives "... where
        ' serv_index=3".
        Dim cmdtacacs As OleDbCommand = New OleDbCommand("select * from " & strtblname & " where serv_index=" & CStr(intservind), con)
        Dim drtacacs As OleDbDataReader = cmdtacacs.ExecuteReader
        ' When no row matches, the fields keep whatever values they held before.
        If drtacacs.HasRows = True Then
            drtacacs.Read()
            txttacacsserveradd.Text = drtacacs.Item("server_address")
            cbotacacssecretformat.Text = drtacacs.Item("sharedsecretformat")
            txttacacssharedsecret.Text = drtacacs.Item("sharedsecrettext")
            ' Both secret boxes get the stored secret, so validate_tacacsdetails' match check
            ' passes if the user leaves them unchanged.
            txttacacsconfirmsharedsecret.Text = drtacacs.Item("sharedsecrettext")
            txttacacsportnum.Text = drtacacs.Item("portnum")
            txttacacsservertimeout.Text = drtacacs.Item("servertimeout")
            ' The stored Boolean is mapped to the same Enabled/Disabled text the grid loader uses.
            Dim blnstatus As Boolean = drtacacs.Item("serverstatus")
            If blnstatus = True Then
                cbotacacsserverstatus.Text = "Enabled"
            Else
                cbotacacsserverstatus.Text = "Disabled"
            End If
        End If


        drtacacs.Close()
    End Sub


    ''' <summary>
    ''' Sets the heading to the current server type's list title with "&gt; Edit" appended; any
    ''' other type leaves the heading unchanged.
    ''' </summary>
    Private Sub proctodisptacacstextineditmode()
        If straaaservertype = "tauth" Then
            lbltacacsdes.Text = "TACACS+ Authentication Servers > Edit"
        ElseIf straaaservertype = "tacc" Then
            lbltacacsdes.Text = "TACACS+ Accounting Servers > Edit"
        ElseIf straaaservertype = "tauthor" Then
            lbltacacsdes.Text = "TACACS+ Authorization Servers > Edit"
        End If

    End Sub

    ''' <summary>
    ''' Builds the MAC Filtering page on panelsecuritymacfilter, which the Disabled Clients and User
    ''' Policies builders also relabel. Each of the three sets Visible on all of the same twelve
    ''' shared controls, so nothing a previous page showed carries over.
    ''' </summary>
    Private Sub proctoenable_macfiltering()
        ' procto_vis_inviscontrols runs before anything else, so this page's own settings below
        ' override whatever it sets.
        procto_vis_inviscontrols()
        panelsecuritymacfilter.Visible = True
        panelsecuritymacfilter.Dock = DockStyle.Fill
        panelsecuritymacfilter.Location = New Point(3, 3)
        panelsecuritymacfilter.AutoScroll = True
        txtsecmacfiltersearch.Visible = False
        butsecmacfiltersearch.Visible = False
        lblsecmacfiltertext.Text = "MAC Filtering"
        lblsecmacfilter1.Visible = True
        lblsecmacfilter1.Text = "RADIUS Compatibility Mode"
        cbosecmacfilter1.Visible = True
        cbosecmacfilter1.SelectedIndex = 0
        lblsecmacfilter2.Visible = True
        lblsecmacfilter2.Text = "MAC Delimiter"
        cbosecmacfilter2.Visible = True
        ' Clearing before adding keeps repeat visits from duplicating the four delimiters; index 0
        ' selects "No Delimiter".
        cbosecmacfilter2.Items.Clear()
        cbosecmacfilter2.Items.Add("No Delimiter")
        cbosecmacfilter2.Items.Add("Colon")
        cbosecmacfilter2.Items.Add("Hyphen")
        cbosecmacfilter2.Items.Add("Single Hyphen")
        cbosecmacfilter2.SelectedIndex = 0
        lblsecmacfilter3.Visible = True
        lblsecmacfilter3.Location = New Point(345, 62)
        lblseclocalmacfilters.Visible = True
        lblseclocalmacfilters.Text = "Local MAC Filters"
        ' Color and font are set on every visit because Disabled Clients and User Policies change
        ' this same label's style.
        lblseclocalmacfilters.ForeColor = Color.FromKnownColor(KnownColor.ButtonShadow)
        lblseclocalmacfilters.Font = New Font("Times New Roman", 12, FontStyle.Bold)
        dgsecmacfilter.Visible = True
        butsecmacfilterapply.Visible = True
        butsecmacfilternew.Visible = True
        chksecmacfilter1.Visible = False
    End Sub


    ''' <summary>
    ''' Reuses the MAC Filtering panel as a search page: the search box and button are shown, the
    ''' two combos and the grid are hidden, and the local-filter label becomes a column header.
    ''' </summary>
    Private Sub proctoenable_disabledclients()
        procto_vis_inviscontrols()
        panelsecuritymacfilter.Visible = True
        panelsecuritymacfilter.Dock = DockStyle.Fill
        panelsecuritymacfilter.Location = New Point(3, 3)
        panelsecuritymacfilter.AutoScroll = True
        txtsecmacfiltersearch.Visible = True
        ' Blanking the box clears an earlier search and the "0" that User Policies puts in this
        ' same box.
        txtsecmacfiltersearch.Text = ""
        txtsecmacfiltersearch.Location = New Point(198, 55)
        butsecmacfiltersearch.Visible = True
        lblsecmacfiltertext.Text = "Disabled Clients"
        lblsecmacfilter1.Visible = True
        lblsecmacfilter1.Text = "Search by MAC Address"
        cbosecmacfilter1.Visible = False
        lblsecmacfilter2.Visible = False
        cbosecmacfilter2.Visible = False
        lblsecmacfilter3.Visible = False
        lblseclocalmacfilters.Visible = True
        lblseclocalmacfilters.Text = "MAC Address          Description" & vbCrLf & "-----------------------------------------"
        lblseclocalmacfilters.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        lblseclocalmacfilters.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        dgsecmacfilter.Visible = False
        butsecmacfilterapply.Visible = False
        butsecmacfilternew.Visible = True
        chksecmacfilter1.Visible = False
    End Sub

    ''' <summary>
    ''' Reuses the search text box as the max-logins input, moved to (279, 54) and preset to 0,
    ''' which becomes the text "0".
    ''' </summary>
    Private Sub proctoenable_userloginpolicies()
        procto_vis_inviscontrols()
        panelsecuritymacfilter.Visible = True
        panelsecuritymacfilter.Dock = DockStyle.Fill
        panelsecuritymacfilter.Location = New Point(3, 3)
        panelsecuritymacfilter.AutoScroll = True
        butsecmacfiltersearch.Visible = False
        lblsecmacfiltertext.Text = "User Policies"
        lblsecmacfilter1.Visible = True
        lblsecmacfilter1.Text = "Max Concurrent Logins for a user name"
        txtsecmacfiltersearch.Visible = True
        txtsecmacfiltersearch.Text = 0
        txtsecmacfiltersearch.Location = New Point(279, 54)
        cbosecmacfilter1.Visible = False
        lblsecmacfilter2.Visible = False
        cbosecmacfilter2.Visible = False
        lblsecmacfilter3.Visible = False
        lblseclocalmacfilters.Visible = True
        lblseclocalmacfilters.Text = "When using 802.1x security make sure max-login-ignore-identity-response is disabled"
        lblseclocalmacfilters.ForeColor = Color.FromKnownColor(KnownColor.Highlight)
        lblseclocalmacfilters.Font = New Font("Times New Roman", 9, FontStyle.Italic)
        dgsecmacfilter.Visible = False
        ' Apply is shown and New hidden, the reverse of the Disabled Clients page.
        butsecmacfilterapply.Visible = True
        butsecmacfilternew.Visible = False
        chksecmacfilter1.Visible = False
    End Sub

    ''' <summary>
    ''' Blocks Delete on the compatibility-mode combo; with the KeyPress handler below, its text
    ''' cannot be typed over.
    ''' </summary>
    Private Sub cbosecmacfilter1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosecmacfilter1.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Every key, backspace included, is marked handled, so the value only changes through the
    ''' drop-down list.
    ''' </summary>
    Private Sub cbosecmacfilter1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbosecmacfilter1.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Blocks Delete on the delimiter combo, as on cbosecmacfilter1.
    ''' </summary>
    Private Sub cbosecmacfilter2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosecmacfilter2.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Both branches swallow the key, so the delimiter can only be one of the four listed items.
    ''' </summary>
    Private Sub cbosecmacfilter2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbosecmacfilter2.KeyPress
        If e.KeyChar = Chr(8) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Lays out the EAP General page on paneleapgeneral, which the EAP-FAST, Band Select and Load
    ''' Balancing builders also relabel. Each of the four sets Visible on labels 1 to 11,
    ''' cboeapgeneral1, chkeapgeneral1 and text boxes 1 to 6, 8 and 9.
    ''' </summary>
    Private Sub proctoenable_eapgeneral()
        procto_vis_inviscontrols()
        paneleapgeneral.Visible = True
        paneleapgeneral.Location = New Point(3, 3)
        paneleapgeneral.Dock = DockStyle.Fill
        butlocaleapgeneral1.Visible = True
        butlocaleapgeneral1.Text = "Apply"
        lbllocaleapgeneral1.Visible = True
        lbllocaleapgeneral1.Text = "General"
        lbllocaleapgeneral2.Visible = True
        lbllocaleapgeneral2.Text = "Local Auth Active Timeout (in secs)"
        lbllocaleapgeneral3.Visible = True
        lbllocaleapgeneral3.Text = "Identity Request Timeout (in secs)"
        lbllocaleapgeneral4.Visible = True
        lbllocaleapgeneral4.Text = "Identity request Max Retries"
        ' Labels 4 and 5 get their font reset on each visit because Load Balancing makes label 4
        ' bold and label 5 Courier New.
        lbllocaleapgeneral4.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lbllocaleapgeneral5.Visible = True
        lbllocaleapgeneral5.Text = "Dynamic WEP Key Index"
        lbllocaleapgeneral5.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lbllocaleapgeneral6.Visible = True
        lbllocaleapgeneral6.Text = "Request Timeout (in secs)"
        lbllocaleapgeneral7.Visible = True
        lbllocaleapgeneral7.Text = "Request Max Retries"
        lbllocaleapgeneral8.Visible = True
        lbllocaleapgeneral8.Text = "Max-Login Ignore Identity Response"
        lbllocaleapgeneral9.Visible = True
        lbllocaleapgeneral9.Text = "EAPOL-Key Timeout (in milliSeconds)"
        lbllocaleapgeneral10.Visible = True
        lbllocaleapgeneral10.Text = "EAPOL-Key Max Retries"
        cboeapgeneral1.Visible = True
        ' Clearing before adding keeps Enable/Disable from stacking on repeat visits; index 0
        ' shows "Enable".
        cboeapgeneral1.Items.Clear()
        cboeapgeneral1.Items.Add("Enable")
        cboeapgeneral1.Items.Add("Disable")
        cboeapgeneral1.SelectedIndex = 0
        txteapgeneral1.Visible = True
        txteapgeneral2.Visible = True
        txteapgeneral3.Visible = True
        txteapgeneral4.Visible = True
        txteapgeneral5.Visible = True
        txteapgeneral6.Visible = True
        txteapgeneral8.Visible = True
        txteapgeneral9.Visible = True
        chkeapgeneral1.Visible = False
        lbllocaleapgeneral11.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the priority-order page with each list reset to a single entry, "LDAP+" and "LOCAL";
    ''' clearing first keeps repeat visits from adding duplicates.
    ''' </summary>
    Private Sub proctoenable_eapauthpriority()
        procto_vis_inviscontrols()
        panelpriorityorder.Visible = True
        panelpriorityorder.Dock = DockStyle.Fill
        panelpriorityorder.Location = New Point(3, 3)
        lblpriorityorder.Text = "Priority Order > Local-Auth"
        lblpriorityorderauthentication.Text = "User Credentials"
        lstpriorityorder1.Items.Clear()
        lstpriorityorder1.Items.Add("LDAP+")
        lstpriorityorder2.Items.Clear()
        lstpriorityorder2.Items.Add("LOCAL")
        lblpriorityorder1.Visible = False
    End Sub

    ''' <summary>
    ''' The EAP-FAST page uses labels 1 to 7, the checkbox in place of the combo, and text boxes 1
    ''' to 5; everything else from EAP General is hidden.
    ''' </summary>
    Private Sub proctoenable_eapfastparameters()
        procto_vis_inviscontrols()
        paneleapgeneral.Visible = True
        paneleapgeneral.Location = New Point(3, 3)
        paneleapgeneral.Dock = DockStyle.Fill
        butlocaleapgeneral1.Visible = True
        butlocaleapgeneral1.Text = "Apply"
        lbllocaleapgeneral1.Visible = True
        lbllocaleapgeneral1.Text = "EAP-FAST Method Parameters"
        lbllocaleapgeneral2.Visible = True
        lbllocaleapgeneral2.Text = "Server Key (in hex)"
        lbllocaleapgeneral3.Visible = True
        lbllocaleapgeneral3.Text = "Confirm Server Key"
        lbllocaleapgeneral4.Visible = True
        lbllocaleapgeneral4.Text = "Time to live for the PAC"
        lbllocaleapgeneral4.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lbllocaleapgeneral5.Visible = True
        lbllocaleapgeneral5.Text = "Authority ID (in hex)"
        lbllocaleapgeneral5.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lbllocaleapgeneral6.Visible = True
        lbllocaleapgeneral6.Text = "Authority ID Information"
        lbllocaleapgeneral7.Visible = True
        lbllocaleapgeneral7.Text = "Anonymous Provision"
        lbllocaleapgeneral8.Visible = False
        lbllocaleapgeneral9.Visible = False
        lbllocaleapgeneral10.Visible = False
        cboeapgeneral1.Visible = False
        chkeapgeneral1.Visible = True
        txteapgeneral1.Visible = True
        txteapgeneral2.Visible = True
        txteapgeneral3.Visible = True
        txteapgeneral4.Visible = True
        txteapgeneral5.Visible = True
        txteapgeneral6.Visible = False
        txteapgeneral8.Visible = False
        txteapgeneral9.Visible = False
        lbllocaleapgeneral11.Visible = False

    End Sub

    ''' <summary>
    ''' The Band Select page shows five input rows (labels 2 to 6 with text boxes 1 to 5) and a
    ''' footnote in label 11.
    ''' </summary>
    Private Sub proctoenable_bandselect()
        procto_vis_inviscontrols()
        paneleapgeneral.Visible = True
        paneleapgeneral.Location = New Point(3, 3)
        paneleapgeneral.Dock = DockStyle.Fill
        butlocaleapgeneral1.Visible = True
        butlocaleapgeneral1.Text = "Apply"
        lbllocaleapgeneral1.Visible = True
        lbllocaleapgeneral1.Text = "Band Select"
        lbllocaleapgeneral2.Visible = True
        lbllocaleapgeneral2.Text = "Probe Cycle Count"
        lbllocaleapgeneral3.Visible = True
        lbllocaleapgeneral3.Text = "Scan Cycle Period Threshold (milliseconds)"
        lbllocaleapgeneral4.Visible = True
        lbllocaleapgeneral4.Text = "Age Out Suppression (seconds)"
        lbllocaleapgeneral4.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lbllocaleapgeneral5.Visible = True
        lbllocaleapgeneral5.Text = "Age Out Dual Band (seconds)"
        lbllocaleapgeneral5.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lbllocaleapgeneral6.Visible = True
        lbllocaleapgeneral6.Text = "Acceptable Client RSSI (dBm)"
        lbllocaleapgeneral7.Visible = False
        lbllocaleapgeneral8.Visible = False
        lbllocaleapgeneral9.Visible = False
        lbllocaleapgeneral10.Visible = False
        cboeapgeneral1.Visible = False
        chkeapgeneral1.Visible = False
        txteapgeneral1.Visible = True
        txteapgeneral2.Visible = True
        txteapgeneral3.Visible = True
        txteapgeneral4.Visible = True
        txteapgeneral5.Visible = True
        txteapgeneral6.Visible = False
        txteapgeneral8.Visible = False
        txteapgeneral9.Visible = False
        lbllocaleapgeneral11.Visible = True
        lbllocaleapgeneral11.Text = "* Band Select is configurable per WLAN"
        ' The footnote is left-aligned with label 6 and placed 10 pixels below its bottom: Top 200
        ' and Height 17 put it at Top 227.
        lbllocaleapgeneral11.Left = lbllocaleapgeneral6.Left
        lbllocaleapgeneral11.Top = lbllocaleapgeneral6.Top + lbllocaleapgeneral6.Height + 10
    End Sub

    ''' <summary>
    ''' The Load Balancing page shows two inputs and a fixed statistics block in labels 4 and 5,
    ''' with a footnote under the block.
    ''' </summary>
    Private Sub proctoenable_loadbalancing()
        procto_vis_inviscontrols()
        paneleapgeneral.Visible = True
        paneleapgeneral.Location = New Point(3, 3)
        paneleapgeneral.Dock = DockStyle.Fill
        butlocaleapgeneral1.Visible = True
        butlocaleapgeneral1.Text = "Apply"
        lbllocaleapgeneral1.Visible = True
        lbllocaleapgeneral1.Text = "Load Balancing"
        lbllocaleapgeneral2.Visible = True
        lbllocaleapgeneral2.Text = "Client Window Size"
        lbllocaleapgeneral3.Visible = True
        lbllocaleapgeneral3.Text = "Maximum Denial Count"
        lbllocaleapgeneral4.Visible = True
        lbllocaleapgeneral4.Text = "Load Balancing Statistics" & vbCrLf & "-------------------------------------------------------------"
        lbllocaleapgeneral4.Font = New Font("Times New Roman", 10, FontStyle.Bold)
        lbllocaleapgeneral5.Visible = True
        ' Courier New, set on the next line, is fixed-width, so the Space padding lines up every
        ' zero: each caption plus its padding comes to 36 characters, such as 25 + 11 for "Total
        ' Denied Client Count" and 31 + 5 for "Exceeded Denial Max Limit Count".
        lbllocaleapgeneral5.Text = "Total Denied Client Count" & Space(11) & "0" & vbCrLf & "Total Denial Message Sent" & Space(11) & "0" & vbCrLf & "Exceeded Denial Max Limit Count" & Space(5) & "0" & vbCrLf & "None 5G Candidate Count" & Space(13) & "0" & vbCrLf & "None 2.4G Candidate Count" & Space(11) & "0" & vbCrLf & "---------------------------------------------"
        lbllocaleapgeneral5.Font = New Font("Courier New", 10, FontStyle.Regular)
        lbllocaleapgeneral6.Visible = False
        lbllocaleapgeneral7.Visible = False
        lbllocaleapgeneral8.Visible = False
        lbllocaleapgeneral9.Visible = False
        lbllocaleapgeneral10.Visible = False
        cboeapgeneral1.Visible = False
        chkeapgeneral1.Visible = False
        txteapgeneral1.Visible = True
        txteapgeneral2.Visible = True
        txteapgeneral3.Visible = False
        txteapgeneral4.Visible = False
        txteapgeneral5.Visible = False
        txteapgeneral6.Visible = False
        txteapgeneral8.Visible = False
        txteapgeneral9.Visible = False
        lbllocaleapgeneral11.Visible = True
        lbllocaleapgeneral11.Text = "* Load Balancing is configurable per WLAN"
        ' The footnote follows label 5 rather than label 6, which is hidden on this page, and sits
        ' 15 pixels below the statistics block.
        lbllocaleapgeneral11.Left = lbllocaleapgeneral5.Left
        lbllocaleapgeneral11.Top = lbllocaleapgeneral5.Top + lbllocaleapgeneral5.Height + 15
    End Sub

    ''' <summary>
    ''' Lays out the AP policies page: five certificate and authorization options with checkboxes,
    ''' then a search-by-MAC section with a column header for the authorization list.
    ''' </summary>
    Private Sub proctoenable_appolicies()
        procto_vis_inviscontrols()
        panelappolicies.Visible = True
        panelappolicies.Location = New Point(3, 3)
        panelappolicies.Dock = DockStyle.Fill
        panelappolicies.AutoScroll = True
        lblappolicies1.Visible = True
        lblappolicies1.Text = "AP policies"
        lblappolicies2.Visible = True
        lblappolicies2.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblappolicies2.ForeColor = Color.FromKnownColor(KnownColor.ButtonShadow)
        lblappolicies2.Text = "Policy Configuration" & vbCrLf & "---------------------------------------------------------------------------------"
        butappolicyapply.Visible = True
        butappolicyapply.Text = "Apply"
        butappolicyadd.Visible = True
        butappolicyadd.Text = "Add"
        lblappolicies3.Visible = True
        lblappolicies3.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblappolicies3.Text = "Accept Self Signed Certificate (SSC)"
        lblappolicies4.Visible = True
        lblappolicies4.Text = "Accept Manufactured Installed Certificate (MIC)"
        lblappolicies5.Visible = True
        lblappolicies5.Text = "Accept Local Significant Certificate (LSC)"
        lblappolicies6.Visible = True
        lblappolicies6.Text = "Authorize MIC APs against auth-list or AAA"
        lblappolicies7.Visible = True
        lblappolicies7.Text = "Authorize LSC APs against auth-list"
        lblappolicies8.Visible = True
        lblappolicies8.ForeColor = Color.FromKnownColor(KnownColor.ButtonShadow)
        lblappolicies9.Visible = True
        ' Label 9 and the two labels after it are placed at fixed coordinates, below the five
        ' option rows.
        lblappolicies9.Left = 31
        lblappolicies9.Top = 313
        lblappolicies9.ForeColor = Color.FromKnownColor(KnownColor.ButtonShadow)
        lblappolicies9.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblappolicies9.Text = "AP Authorization List" & vbCrLf & "---------------------------------------------------------------------------------"
        lblappolicies10.Visible = True
        lblappolicies10.Text = "Search by MAC"
        lblappolicies10.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblappolicies10.Location = New Point(31, 361)
        lblappolicies11.Visible = True
        lblappolicies11.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        lblappolicies11.Location = New Point(32, 402)
        lblappolicies11.Text = "MAC Address          Certificate Type          SHA1 Key Hash" & vbCrLf & "-------------------------------------------------------------------------------------"
        txtappolicy1.Visible = True
        butappolicysearch.Visible = True
        chkappolicies1.Visible = True
        ' All five checkboxes get the same X, 10 pixels past the right edge of lblappolicies4, so
        ' they form one column: Left 30 and Width 290 give 330.
        chkappolicies1.Left = lblappolicies4.Left + lblappolicies4.Width + 10
        chkappolicies2.Visible = True
        chkappolicies2.Left = lblappolicies4.Left + lblappolicies4.Width + 10
        chkappolicies3.Visible = True
        chkappolicies3.Left = lblappolicies4.Left + lblappolicies4.Width + 10
        chkappolicies4.Visible = True
        chkappolicies4.Left = lblappolicies4.Left + lblappolicies4.Width + 10
        chkappolicies5.Visible = True
        chkappolicies5.Left = lblappolicies4.Left + lblappolicies4.Width + 10
        lblappolicies12.Visible = False
    End Sub


End Class
