' Saves and shows server settings for three kinds of servers: RADIUS authentication, RADIUS
' accounting and LDAP. straaaservertype picks the kind, and the text of lblradiusdescription acts
' as the screen state: the plain list view, "> New" or "> Edit". butradiusapply_Click branches on
' both of these. On New and Edit it first runs validate_radius_server_controls, then inserts into
' or updates tbl_radiusauthentication, tbl_radiusaccounting or tbl_ldap through OleDb commands on
' con. It then calls a layout routine that hides the edit panel, resets the label to the list view
' and reloads the matching grid. One set of edit controls serves all three kinds, so for LDAP the
' shared-secret boxes carry the base DN and user attribute.
Imports System
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms
Imports Microsoft.Win32


Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    'display radius accounting server details in data grid
    Private Sub display_radiusaccserver_detailsingrid()
        ' Reads every row of tbl_radiusaccounting with no qid or other filter, so the grid lists
        ' the whole table.
        Dim cmddisplay As New OleDb.OleDbCommand("select * from tbl_radiusaccounting ", con)
        Dim drdisplay As OleDb.OleDbDataReader
        Dim intserverindex As Integer
        Dim blnipsec As Boolean
        Dim blnmacauthentication As Boolean
        Dim strserveradd As String
        Dim strsecurity As String
        Dim blnstatus As Boolean
        Dim rowpos As Integer
        ' The grid is cleared after the reader opens, so rowpos, starting at 0, always points at
        ' the row just appended by Rows.Add; the first record fills row 0, the second row 1, and
        ' so on.
        drdisplay = cmddisplay.ExecuteReader
        dgradiusacc.Rows.Clear()
        While drdisplay.Read
            dgradiusacc.Rows.Add()
            ' The fields are converted implicitly to Integer, Boolean and String, so a DBNull in
            ' any of these five columns would throw on conversion instead of showing a blank cell.
            intserverindex = drdisplay.Item("serv_index")
            blnipsec = drdisplay.Item("ipsec")
            blnmacauthentication = drdisplay.Item("networkuser")
            strserveradd = drdisplay.Item("server_address")
            blnstatus = drdisplay.Item("serverstatus")
            ' Column 0 is the checkbox column and mirrors networkuser;
            ' update_radius_accdatagriddetails reads it back from the same position.
            If blnmacauthentication = True Then
                dgradiusacc.Rows(rowpos).Cells(0).Value = True
            Else
                dgradiusacc.Rows(rowpos).Cells(0).Value = False
            End If
            dgradiusacc.Rows(rowpos).Cells(1).Value = intserverindex
            dgradiusacc.Rows(rowpos).Cells(2).Value = strserveradd
            ' The port cell always shows the fixed text 1813, whatever portnum holds for that row.
            dgradiusacc.Rows(rowpos).Cells(3).Value = "1813"
            If blnipsec = True Then
                strsecurity = "Enabled"
                dgradiusacc.Rows(rowpos).Cells(4).Value = strsecurity
            Else
                strsecurity = "Disabled"
                dgradiusacc.Rows(rowpos).Cells(4).Value = strsecurity
            End If
            ' Since blnstatus is a Boolean, one of the two branches always runs, so column 5
            ' always gets Enabled or Disabled.
            If blnstatus = True Then
                dgradiusacc.Rows(rowpos).Cells(5).Value = "Enabled"

            ElseIf blnstatus = False Then
                dgradiusacc.Rows(rowpos).Cells(5).Value = "Disabled"
            End If
            rowpos = rowpos + 1
        End While
        ' Closing the reader frees the connection, since an OleDb connection cannot run another
        ' command while a reader on it is still open.
        drdisplay.Close()
    End Sub
    ''' <summary>
    ''' Adds one row to tbl_radiusauthentication from the edit panel. The four text values go in as
    ''' positional ? parameters, and every flag and number is joined straight into the SQL text.
    ''' userstatus and AnsCor are always stored as True, and qid takes the value of gcurqid.
    ''' </summary>
    Private Sub insert_radiusserver_details()
        Dim cmdinsert As OleDb.OleDbCommand
        Dim blnkeywrap As Boolean
        If chkkeywrap1.Checked = True Then
            blnkeywrap = True
        Else
            blnkeywrap = False
        End If
        Dim blnstatus As Boolean
        If cboserverstatus.Text = "Enabled" Then
            blnstatus = True
        Else
            blnstatus = False
        End If
        Dim blnradiusrfc357 As Boolean
        If cboserverrfcsupport.Text = "Enabled" Then
            blnradiusrfc357 = True
        Else
            blnradiusrfc357 = False
        End If
        Dim blnnetworkuser As Boolean
        If chknetworkuser.Checked = True Then
            blnnetworkuser = True
        Else
            blnnetworkuser = False
        End If
        Dim blnipsec As Boolean
        Dim blnmgmtuser As Boolean
        If chkipsec.Checked = True Then
            blnipsec = True
        Else
            blnipsec = False
        End If
        If chkmanagement.Checked = True Then
            blnmgmtuser = True
        Else
            blnmgmtuser = False
        End If
        ' Concatenated Booleans become the words True and False in the SQL. Val turns the port and
        ' timeout boxes into numbers: "1812" gives 1812, "12ab" gives 12 and an empty box gives 0.
        cmdinsert = New OleDb.OleDbCommand("insert into tbl_radiusauthentication(serv_index,server_address,sharedsecretformat,sharedscrettext, keywrap,portnum,serverstatus,supportrfc,servertimeout,networkuser,Management,ipsec,qid,userstatus,AnsCor) values (?,?,?,?," & blnkeywrap & "," & Val(txtportnum.Text) & "," & blnstatus & "," & blnradiusrfc357 & "," & Val(txtservertimeout.Text) & "," & blnnetworkuser & "," & blnmgmtuser & "," & blnipsec & "," & gcurqid & "," & (True) & "," & True & ")", con)
        ' OleDb matches ? placeholders by position and ignores the names, so these four
        ' AddWithValue calls must stay in the same order as serv_index, server_address,
        ' sharedsecretformat and sharedscrettext in the column list.
        cmdinsert.Parameters.AddWithValue("@serv_index", Val(cboserverindex.Text))
        cmdinsert.Parameters.AddWithValue("@server_address", txtserveripadd.Text)
        cmdinsert.Parameters.AddWithValue("@sharedsecretformat", cbosharedsecretformat.Text)
        cmdinsert.Parameters.AddWithValue("@sharedscrettext", txtsharedsecret.Text)
        cmdinsert.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' The list view saves the grid checkboxes and the Edit view saves the edit panel; any other
    ''' label text writes nothing.
    ''' </summary>
    Private Sub update_radiusserver_details()
        If lblradiusdescription.Text = "RADIUS Authentication Servers" Then
            update_radius_datagriddetails()
        ElseIf lblradiusdescription.Text = "RADIUS Authentication Servers > Edit" Then
            update_radiusserver_authenticationdetails()
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the editable fields of one authentication server, picked by the serv_index shown in
    ''' lblserverind and by the current qid. server_address and portnum are left unchanged.
    ''' </summary>
    Private Sub update_radiusserver_authenticationdetails()
        Dim blnstatus As Boolean
        Dim blnrfcsupport As Boolean
        Dim blnkeywrap As Boolean
        If chkkeywrap1.Checked = True Then
            blnkeywrap = True
        Else
            blnkeywrap = False
        End If
        If cboserverstatus.Text = "Enabled" Then
            blnstatus = True
        Else
            blnstatus = False
        End If
        If cboserverrfcsupport.Text = "Enabled" Then
            blnrfcsupport = True
        Else
            blnrfcsupport = False
        End If
        Dim blnnetworkuser As Boolean
        Dim blnipsec As Boolean
        Dim blnmgmtuser As Boolean
        If chknetworkuser.Checked = True Then
            blnnetworkuser = True
        Else
            blnnetworkuser = False
        End If
        If chkipsec.Checked = True Then
            blnipsec = True
        Else
            blnipsec = False
        End If
        If chkmanagement.Checked = True Then
            blnmgmtuser = True
        Else
            blnmgmtuser = False
        End If
        ' The three ? placeholders are filled in order by the format, the secret and then the
        ' serv_index parameter, which matches the AddWithValue calls below.
        Dim cmdupdate As New OleDb.OleDbCommand("update tbl_radiusauthentication set sharedsecretformat=?,sharedscrettext=?,keywrap=" & blnkeywrap & ",serverstatus=" & blnstatus & ",supportrfc=" & blnrfcsupport & ",servertimeout=" & Val(txtservertimeout.Text) & ",networkuser=" & blnnetworkuser & ",Management=" & blnmgmtuser & ",ipsec=" & blnipsec & " where serv_index=? and qid=" & gcurqid, con)
        cmdupdate.Parameters.AddWithValue("@sharedsecretformat", cbosharedsecretformat.Text)
        cmdupdate.Parameters.AddWithValue("@sharedscrettext", txtsharedsecret.Text)
        ' Val gives a Double, so a label text of "3" binds as 3.0 and still matches the stored
        ' serv_index 3.
        cmdupdate.Parameters.AddWithValue("@serv_index", Val(lblserverind.Text))
        cmdupdate.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Runs one UPDATE per grid row. Column 2 holds the serv_index, and columns 0 and 1 hold the
    ''' network-user and management checkboxes, which are written back for the current qid.
    ''' </summary>
    Private Sub update_radius_datagriddetails()
        Dim cmdupdate As OleDb.OleDbCommand
        Dim pos As Integer = 0
        Dim blnmacauthentication As Boolean
        Dim blnmgmtuser As Boolean
        If dgradiusserver.Rows.Count > 0 Then
            For i As Integer = 0 To dgradiusserver.Rows.Count - 1
                ' The cell value is converted implicitly to Integer; a row whose column 2 holds 4
                ' updates the server with serv_index 4.
                pos = dgradiusserver.Rows(i).Cells(2).Value
                If dgradiusserver.Rows(i).Cells(0).Value = True Then
                    blnmacauthentication = True
                Else
                    blnmacauthentication = False
                End If
                If dgradiusserver.Rows(i).Cells(1).Value = True Then
                    blnmgmtuser = True
                Else
                    blnmgmtuser = False
                End If
                cmdupdate = New OleDb.OleDbCommand("update tbl_radiusauthentication set networkuser=" & blnmacauthentication & ",management=" & blnmgmtuser & " where serv_index=" & pos & " and qid=" & gcurqid, con)
                cmdupdate.ExecuteNonQuery()
            Next
            ' The grid is reloaded only when it had rows, so the shown checkboxes reflect what was
            ' just stored.
            display_radiusserver_detailsingrid()
        End If
    End Sub
    Private Function validate_radius_server_controls() As Boolean
        ' The result starts True, and each failed check shows one message and exits, so the
        ' trainee sees only the first problem. Any straaaservertype other than the three known values
        ' skips the secret checks.
        validate_radius_server_controls = True
        ' The empty check runs before CheckValidate so that a blank box gets its own message.
        If txtserveripadd.Text = "" Then
            MsgBox("Please enter server ip address")
            validate_radius_server_controls = False
            Exit Function
        End If
        If CheckValidate(txtserveripadd.Text) = False Then
            MsgBox("Please enter valid ip address")
            validate_radius_server_controls = False
            Exit Function
        End If
        ' Authentication and accounting servers share the same secret rules.
        If straaaservertype = "auth" Or straaaservertype = "acc" Then
            If txtsharedsecret.Text = "" Then
                MsgBox("Shared secret attribute is mandatory,please specify it")
                validate_radius_server_controls = False
                Exit Function
            End If
            If txtconfirmsharedsecret.Text = "" Then
                MsgBox("Confirm Shared secret attribute is mandatory,please specify it")
                validate_radius_server_controls = False
                Exit Function
            End If
            ' Only the secret itself is checked for characters; if the confirmation differs, the
            ' match check below catches it.
            If IsAlphaNum(txtsharedsecret.Text) = False Then
                MsgBox("Shared secret is alphanumeric")
                validate_radius_server_controls = False
                Exit Function
            End If
            Dim strsharedsecret As String = txtsharedsecret.Text
            Dim strconfirmsharedsecret As String = txtconfirmsharedsecret.Text
            ' Both values are upper-cased before comparing, so "Key9" and "KEY9" count as a match.
            strsharedsecret = UCase(strsharedsecret)
            strconfirmsharedsecret = UCase(strconfirmsharedsecret)
            If strsharedsecret <> strconfirmsharedsecret Then
                MsgBox("Shared secret doesn't match with confirm shared secret")
                validate_radius_server_controls = False
                Exit Function
            End If
        ElseIf straaaservertype = "ldap" Then
            ' For LDAP the shared-secret box holds the user base DN and the confirm box holds the
            ' user attribute, the same fields update_ldap_details and insert_ldap_details store.
            If txtsharedsecret.Text = "" Then
                MsgBox("User  Base DN is mandatory,please specify it")
                validate_radius_server_controls = False
                Exit Function
            End If
            If txtconfirmsharedsecret.Text = "" Then
                MsgBox("User attribute is mandatory,please specify it")
                validate_radius_server_controls = False
                Exit Function
            End If
            If txtuserobjecttype.Text = "" Then
                MsgBox("User object type is mandatory,please specify it")
                validate_radius_server_controls = False
                Exit Function
            End If
            ' A distinguished name such as "ou=People,dc=example,dc=com" joins its parts with "="
            ' and ",", so those two are allowed beside letters and digits.
            If IsAlphaNum(Replace(Replace(txtsharedsecret.Text, "=", ""), ",", "")) = False Then
                MsgBox("User Base DN is alphanumeric")
                validate_radius_server_controls = False
                Exit Function
            End If
            If IsAlphaNum(txtconfirmsharedsecret.Text) = False Then
                MsgBox("User Attribute is alphanumeric")
                validate_radius_server_controls = False
                Exit Function
            End If
            If IsAlphaNum(txtuserobjecttype.Text) = False Then
                MsgBox("User Object type is alphanumeric")
                validate_radius_server_controls = False
                Exit Function
            End If

        End If

        ' The whole text must be digits, so "", "3x" and "abc" fail before Val stores the number.
        If System.Text.RegularExpressions.Regex.IsMatch(txtservertimeout.Text, "^[0-9]+$") = False Then
            MsgBox("Server timeout invalid value,please specify a number")
            validate_radius_server_controls = False
            Exit Function
        End If
        ' The duplicate-address check runs only on the three New screens, so an Edit can keep the
        ' server's own address without matching itself.
        If lblradiusdescription.Text = "LDAP Servers > New" Or lblradiusdescription.Text = "RADIUS Accounting Servers > New" Or lblradiusdescription.Text = "RADIUS Authentication Servers > New" Then
            If check_radiusserveripaddress_exists() = True Then
                MsgBox("Server with same ip address already exists")
                validate_radius_server_controls = False
                Exit Function
            Else
            End If
        Else
        End If

    End Function
    ''' <summary>
    ''' Maps straaaservertype to its table and reports whether any row already has the address typed
    ''' in txtserveripadd.
    ''' </summary>
    Private Function check_radiusserveripaddress_exists() As Boolean
        Dim cmdradiusserver As OleDb.OleDbCommand
        Dim drserverdetails As OleDb.OleDbDataReader
        Dim strserver As String = ""
        If straaaservertype = "auth" Then
            strserver = "tbl_radiusauthentication"
        ElseIf straaaservertype = "acc" Then
            strserver = "tbl_radiusaccounting"
        ElseIf straaaservertype = "ldap" Then
            strserver = "tbl_ldap"
        End If
        ' A table name cannot be passed as a parameter, so it is joined into the SQL while the
        ' address is bound through ?.
        cmdradiusserver = New OleDb.OleDbCommand("select * from " & strserver & " where server_address=?", con)
        cmdradiusserver.Parameters.AddWithValue("@server_address", txtserveripadd.Text)
        drserverdetails = cmdradiusserver.ExecuteReader
        ' HasRows is True for any matching row in the table, whatever its qid, so an address
        ' already used under another qid also counts as taken.
        If drserverdetails.HasRows = True Then
            check_radiusserveripaddress_exists = True
        Else
            check_radiusserveripaddress_exists = False
        End If
        drserverdetails.Close()

    End Function

    ''' <summary>
    ''' The Like pattern matches any string with at least one character outside 0-9, A-Z and a-z, so
    ''' the result is True only when every character is an ASCII letter or digit. For example
    ''' "abc12" gives True and "ab_1" gives False. An empty string has no offending character and
    ''' gives True, which is why the callers test for "" first.
    ''' </summary>
    Private Function IsAlphaNum(ByVal sString As String) As Boolean
        If Not sString Like "*[!0-9A-Za-z]*" Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Branches first on server kind and then on the screen label. In each list view a True
    ''' gblnuserres ends the click with nothing saved. In New and Edit views it skips validation and
    ''' the write, but the layout still switches back to the list.
    ''' </summary>
    Private Sub butradiusapply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butradiusapply.Click
        If straaaservertype = "auth" Then

            ' In the list view there is no validation, since only the grid checkboxes are written.
            If lblradiusdescription.Text = "RADIUS Authentication Servers" Then
                If gblnuserres = True Then
                    Exit Sub
                Else
                    update_radiusserver_details()
                End If

            ElseIf lblradiusdescription.Text = "RADIUS Authentication Servers > New" Then
                If gblnuserres = False Then
                    ' A failed validation exits before the layout call, so the edit panel stays
                    ' open with the user's input.
                    If validate_radius_server_controls() = False Then
                        Exit Sub
                    End If
                    insert_radiusserver_details()
                End If
                ' This resets lblradiusdescription to the list view, so the next click on Apply
                ' takes the list branch.
                procto_visible_radiuscontrols()
            ElseIf lblradiusdescription.Text = "RADIUS Authentication Servers > Edit" Then
                If gblnuserres = False Then
                    If validate_radius_server_controls() = False Then
                        Exit Sub
                    End If
                    update_radiusserver_details()
                End If
                procto_visible_radiuscontrols()

            End If
        ElseIf straaaservertype = "acc" Then
            If lblradiusdescription.Text = "RADIUS Accounting Servers" Then
                If gblnuserres = True Then
                    Exit Sub
                Else
                    ' update_radiusserver_accountingdetails branches on the same label again, so
                    ' here it saves the grid checkboxes.
                    update_radiusserver_accountingdetails()
                End If

            ElseIf lblradiusdescription.Text = "RADIUS Accounting Servers > New" Then
                If gblnuserres = False Then
                    If validate_radius_server_controls() = False Then
                        Exit Sub
                    End If
                    ' The accounting insert stores portnum, ipsec and networkuser but no keywrap,
                    ' management or qid values.
                    insert_radiusaccserver_details()

                End If
                procto_visible_radiusacccontrols()
            ElseIf lblradiusdescription.Text = "RADIUS Accounting Servers > Edit" Then
                If gblnuserres = False Then
                    If validate_radius_server_controls() = False Then
                        Exit Sub
                    End If
                    update_radiusserver_accountingdetails()
                End If
                procto_visible_radiusacccontrols()

            End If
        ElseIf straaaservertype = "ldap" Then
            If lblradiusdescription.Text = "LDAP Servers" Then
                If gblnuserres = True Then
                    Exit Sub
                Else
                    ' In the LDAP list view Apply calls update_ldap_details directly, which writes
                    ' the edit-panel fields for the serv_index in lblserverind rather than reading
                    ' a grid.
                    update_ldap_details()
                End If

            ElseIf lblradiusdescription.Text = "LDAP Servers > New" Then
                If gblnuserres = False Then
                    If validate_radius_server_controls() = False Then
                        Exit Sub
                    End If
                    insert_ldap_details()

                End If
                ' The LDAP layout hides butradiusapply, so after an insert the list view offers no
                ' Apply button until another layout shows it again.
                proctovisiblecontrolsfor_ldap()
            ElseIf lblradiusdescription.Text = "LDAP Servers > Edit" Then
                If gblnuserres = False Then
                    If validate_radius_server_controls() = False Then
                        Exit Sub
                    End If
                    update_ldap_details()
                End If
                proctovisiblecontrolsfor_ldap()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates one tbl_ldap row picked by serv_index alone, with no qid condition.
    ''' cbosharedsecretformat supplies simple_bind, and the three text boxes supply base DN, user
    ''' attribute and object type. Only serverstatus and servertimeout are taken from the status
    ''' controls.
    ''' </summary>
    Private Sub update_ldap_details()
        Dim blnstatus As Boolean
        Dim blnrfcsupport As Boolean
        Dim blnkeywrap As Boolean
        If chkkeywrap1.Checked = True Then
            blnkeywrap = True
        Else
            blnkeywrap = False
        End If
        If cboserverstatus.Text = "Enabled" Then
            blnstatus = True
        Else
            blnstatus = False
        End If
        If cboserverrfcsupport.Text = "Enabled" Then
            blnrfcsupport = True
        Else
            blnrfcsupport = False
        End If
        Dim blnnetworkuser As Boolean
        Dim blnipsec As Boolean
        Dim blnmgmtuser As Boolean
        If chknetworkuser.Checked = True Then
            blnnetworkuser = True
        Else
            blnnetworkuser = False
        End If
        If chkipsec.Checked = True Then
            blnipsec = True
        Else
            blnipsec = False
        End If
        If chkmanagement.Checked = True Then
            blnmgmtuser = True
        Else
            blnmgmtuser = False
        End If
        ' The five ? placeholders are bound in order: simple_bind, user_basedn, user_attribute,
        ' user_object_type and serv_index.
        Dim cmdupdate As New OleDb.OleDbCommand("update tbl_ldap set simple_bind=?,user_basedn=?,user_attribute=?,user_object_type=?,serverstatus=" & blnstatus & ",servertimeout=" & Val(txtservertimeout.Text) & " where serv_index=?", con)
        cmdupdate.Parameters.AddWithValue("@simple_bind", cbosharedsecretformat.Text)
        cmdupdate.Parameters.AddWithValue("@user_basedn", txtsharedsecret.Text)
        cmdupdate.Parameters.AddWithValue("@user_attribute", txtconfirmsharedsecret.Text)
        cmdupdate.Parameters.AddWithValue("@user_object_type", txtuserobjecttype.Text)
        cmdupdate.Parameters.AddWithValue("@serv_index", Val(lblserverind.Text))
        cmdupdate.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Adds one tbl_ldap row; the port, timeout and status are joined into the SQL and the rest are
    ''' bound as parameters.
    ''' </summary>
    Private Sub insert_ldap_details()
        Dim cmdinsert As OleDb.OleDbCommand
        Dim blnstatus As Boolean
        If cboserverstatus.Text = "Enabled" Then
            blnstatus = True
        Else
            blnstatus = False
        End If

        ' The seventh column, user_object_type, is the sixth ?, because portnum is a literal
        ' between them. The user_object_type parameter therefore must stay sixth among the
        ' AddWithValue calls.
        cmdinsert = New OleDb.OleDbCommand("insert into tbl_ldap(serv_index,server_address,simple_bind,user_basedn,user_attribute,portnum,user_object_type,servertimeout,serverstatus) values (?,?,?,?,?," & Val(txtportnum.Text) & ",?," & Val(txtservertimeout.Text) & "," & blnstatus & ")", con)
        cmdinsert.Parameters.AddWithValue("@serv_index", Val(cboserverindex.Text))
        cmdinsert.Parameters.AddWithValue("@server_address", txtserveripadd.Text)
        cmdinsert.Parameters.AddWithValue("@simple_bind", cbosharedsecretformat.Text)
        cmdinsert.Parameters.AddWithValue("@user_basedn", txtsharedsecret.Text)
        cmdinsert.Parameters.AddWithValue("@user_attribute", txtconfirmsharedsecret.Text)
        cmdinsert.Parameters.AddWithValue("@user_object_type", txtuserobjecttype.Text)
        cmdinsert.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Like update_radiusserver_details, the accounting list view saves the grid and the Edit view
    ''' saves the panel.
    ''' </summary>
    Private Sub update_radiusserver_accountingdetails()

        If lblradiusdescription.Text = "RADIUS Accounting Servers" Then
            update_radius_accdatagriddetails()
        ElseIf lblradiusdescription.Text = "RADIUS Accounting Servers > Edit" Then
            update_radiusserver_accdetails()
        End If
    End Sub
    ''' <summary>
    ''' Writes each grid row's column 0 checkbox back to networkuser, using column 1 as the
    ''' serv_index, which matches the column order the display routines use. There is no qid
    ''' condition, so the update applies to every row with that serv_index.
    ''' </summary>
    Private Sub update_radius_accdatagriddetails()
        Dim cmdupdate As OleDb.OleDbCommand
        Dim pos As Integer = 0
        Dim blnmacauthentication As Boolean
        If dgradiusacc.Rows.Count > 0 Then
            For i As Integer = 0 To dgradiusacc.Rows.Count - 1
                pos = dgradiusacc.Rows(i).Cells(1).Value
                If dgradiusacc.Rows(i).Cells(0).Value = True Then
                    blnmacauthentication = True
                Else
                    blnmacauthentication = False
                End If
                cmdupdate = New OleDb.OleDbCommand("update tbl_radiusaccounting set networkuser=" & blnmacauthentication & " where serv_index=" & pos, con)
                cmdupdate.ExecuteNonQuery()
            Next
            ' Reloads the grid with the same query and column layout that
            ' display_radiusaccserver_detailsingrid uses.
            display_radiusserver_detailsingridforaccounting()
        End If
    End Sub

    ''' <summary>
    ''' Fills dgradiusacc from all of tbl_radiusaccounting, with column 0 for networkuser, 1 for
    ''' serv_index, 2 for the address, 3 for the fixed port text 1813, 4 for ipsec and 5 for status.
    ''' </summary>
    Private Sub display_radiusserver_detailsingridforaccounting()
        Dim cmddisplay As New OleDb.OleDbCommand("select * from tbl_radiusaccounting ", con)
        Dim drdisplay As OleDb.OleDbDataReader
        Dim intserverindex As Integer
        Dim blnipsec As Boolean
        Dim blnmacauthentication As Boolean
        Dim strserveradd As String
        Dim strsecurity As String
        Dim blnstatus As Boolean
        Dim rowpos As Integer
        drdisplay = cmddisplay.ExecuteReader
        dgradiusacc.Rows.Clear()
        While drdisplay.Read
            dgradiusacc.Rows.Add()
            intserverindex = drdisplay.Item("serv_index")
            blnipsec = drdisplay.Item("ipsec")
            blnmacauthentication = drdisplay.Item("networkuser")
            strserveradd = drdisplay.Item("server_address")
            blnstatus = drdisplay.Item("serverstatus")
            If blnmacauthentication = True Then
                dgradiusacc.Rows(rowpos).Cells(0).Value = True
            Else
                dgradiusacc.Rows(rowpos).Cells(0).Value = False
            End If
            dgradiusacc.Rows(rowpos).Cells(1).Value = intserverindex
            dgradiusacc.Rows(rowpos).Cells(2).Value = strserveradd
            dgradiusacc.Rows(rowpos).Cells(3).Value = "1813"
            If blnipsec = True Then
                strsecurity = "Enabled"
                dgradiusacc.Rows(rowpos).Cells(4).Value = strsecurity
            Else
                strsecurity = "Disabled"
                dgradiusacc.Rows(rowpos).Cells(4).Value = strsecurity
            End If
            If blnstatus = True Then
                dgradiusacc.Rows(rowpos).Cells(5).Value = "Enabled"

            ElseIf blnstatus = False Then
                dgradiusacc.Rows(rowpos).Cells(5).Value = "Disabled"
            End If
            rowpos = rowpos + 1
        End While
        drdisplay.Close()
    End Sub
    ''' <summary>
    ''' Unlike the authentication edit, this one also rewrites server_address, so an edited
    ''' accounting server can take a new address. The duplicate check does not run for it, because
    ''' validation tests duplicates only on New screens.
    ''' </summary>
    Private Sub update_radiusserver_accdetails()
        Dim blnstatus As Boolean
        If cboserverstatus.Text = "Enabled" Then
            blnstatus = True
        Else
            blnstatus = False
        End If
        Dim blnnetworkuser As Boolean
        Dim blnipsec As Boolean
        If chknetworkuser.Checked = True Then
            blnnetworkuser = True
        Else
            blnnetworkuser = False
        End If

        If chkipsec.Checked = True Then
            blnipsec = True
        Else
            blnipsec = False
        End If
        ' The four ? placeholders are bound in order: format, secret, address and then serv_index
        ' in the WHERE clause.
        Dim cmdupdate As New OleDb.OleDbCommand("update tbl_radiusaccounting set sharedsecretformat=?,sharedscrettext=?,serverstatus=" & blnstatus & ",servertimeout=" & Val(txtservertimeout.Text) & ",networkuser=" & blnnetworkuser & ",ipsec=" & blnipsec & ", server_address=? where serv_index=?", con)
        cmdupdate.Parameters.AddWithValue("@sharedsecretformat", cbosharedsecretformat.Text)
        cmdupdate.Parameters.AddWithValue("@sharedscrettext", txtsharedsecret.Text)
        cmdupdate.Parameters.AddWithValue("@server_address", txtserveripadd.Text)
        cmdupdate.Parameters.AddWithValue("@serv_index", Val(lblserverind.Text))
        cmdupdate.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Inserts an accounting row; the port and timeout go through Val, so an empty box stores 0.
    ''' </summary>
    Private Sub insert_radiusaccserver_details()
        Dim cmdinsert As OleDb.OleDbCommand
        Dim blnnetworkuser As Boolean
        Dim blnipsec As Boolean
        Dim blnstatus As Boolean
        If cboserverstatus.Text = "Enabled" Then
            blnstatus = True
        Else
            blnstatus = False
        End If
        If chknetworkuser.Checked = True Then
            blnnetworkuser = True
        Else
            blnnetworkuser = False
        End If

        If chkipsec.Checked = True Then
            blnipsec = True
        Else
            blnipsec = False
        End If
        cmdinsert = New OleDb.OleDbCommand("insert into tbl_radiusaccounting(serv_index,server_address,sharedsecretformat,sharedscrettext,portnum,serverstatus,servertimeout,networkuser,ipsec) values (?,?,?,?," & Val(txtportnum.Text) & "," & blnstatus & "," & Val(txtservertimeout.Text) & "," & blnnetworkuser & "," & blnipsec & ")", con)
        cmdinsert.Parameters.AddWithValue("@serv_index", Val(cboserverindex.Text))
        cmdinsert.Parameters.AddWithValue("@server_address", txtserveripadd.Text)
        cmdinsert.Parameters.AddWithValue("@sharedsecretformat", cbosharedsecretformat.Text)
        cmdinsert.Parameters.AddWithValue("@sharedscrettext", txtsharedsecret.Text)
        cmdinsert.ExecuteNonQuery()
    End Sub


    ''' <summary>
    ''' Switches to the authentication list view, placing each control at a fixed point, then
    ''' reloads dgradiusserver. The accounting layout later reads lblstationidtype's position even
    ''' while it is hidden, and this routine sets that position.
    ''' </summary>
    Private Sub procto_visible_radiuscontrols()
        panelradiusauthentication.Visible = False
        lblradiusdescription.Text = "RADIUS Authentication Servers"
        lblstationidtype.Visible = True
        lblstationidtype.Location = New Point(26, 71)
        cbostationidtype.Visible = True
        cbostationidtype.Location = New Point(155, 68)
        lblaeskeywrap.Visible = True
        lblaeskeywrap.Location = New Point(26, 109)
        chkaeskeywrap.Visible = True
        chkaeskeywrap.Location = New Point(155, 110)
        lblaeskeywrap1.Visible = True
        lblaeskeywrap1.Location = New Point(26, 132)
        lblmacdelimeter.Visible = True
        lblmacdelimeter.Location = New Point(26, 161)
        cbomacdelimeter.Visible = True
        cbomacdelimeter.Location = New Point(155, 156)
        dgradiusserver.Visible = True
        dgradiusserver.Size = New Size(540, 96)
        dgldap.Visible = False
        dgradiusacc.Visible = False
        lblstationidtype1.Visible = True
        butradiusback.Visible = False
        butradiusnew.Visible = True
        display_radiusserver_detailsingrid()
    End Sub

    ''' <summary>
    ''' Hides the authentication-only controls and moves the MAC delimiter row up into the
    ''' station-id row's position. It places dgradiusacc 20 pixels below that row; for example, a
    ''' label at Top 71 with Height 13 puts the grid at Top 104. Apply is made visible here because
    ''' the LDAP layout hides it.
    ''' </summary>
    Private Sub procto_visible_radiusacccontrols()
        panelradiusauthentication.Visible = False
        lblradiusdescription.Text = "RADIUS Accounting Servers"
        lblstationidtype.Visible = False
        cbostationidtype.Visible = False
        lblaeskeywrap.Visible = False
        chkaeskeywrap.Visible = False
        lblaeskeywrap1.Visible = False
        lblmacdelimeter.Visible = True
        cbomacdelimeter.Visible = True
        lblmacdelimeter.Left = lblstationidtype.Left
        lblmacdelimeter.Top = lblstationidtype.Top
        cbomacdelimeter.Left = cbostationidtype.Left
        cbomacdelimeter.Top = cbostationidtype.Top
        dgradiusserver.Visible = False
        dgldap.Visible = False
        dgradiusacc.Visible = True
        dgradiusacc.Left = lblmacdelimeter.Left
        dgradiusacc.Top = lblmacdelimeter.Top + lblmacdelimeter.Height + 20
        dgradiusacc.Size = New Size(540, 96)
        lblstationidtype1.Visible = False
        butradiusback.Visible = False
        butradiusnew.Visible = True
        butradiusapply.Visible = True
        display_radiusaccserver_detailsingrid()
    End Sub

    ''' <summary>
    ''' Leaves the edit panel without saving anything: it resets the label to the list view of the
    ''' current kind and calls that kind's layout routine.
    ''' </summary>
    Private Sub butradiusback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butradiusback.Click
        panelradiusauthentication.Visible = False
        If straaaservertype = "auth" Then
            lblradiusdescription.Text = "RADIUS Authentication Servers"
            proctovisible_radiusauthback()
        ElseIf straaaservertype = "acc" Then
            lblradiusdescription.Text = "RADIUS Accounting Servers"
            proctovisiblecontrolsfor_radiusaccounting()
        ElseIf straaaservertype = "ldap" Then
            lblradiusdescription.Text = "LDAP Servers"
            proctovisiblecontrolsfor_ldap()
        End If

    End Sub
    ''' <summary>
    ''' Shows only the LDAP grid, 20 pixels below the description label at 371 by 132, hides Apply
    ''' and every RADIUS-only control, and then reloads dgldap.
    ''' </summary>
    Private Sub proctovisiblecontrolsfor_ldap()
        panelradiusauthentication.Visible = False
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
        display_radiusserver_detailsingridforldap()
    End Sub


End Class
