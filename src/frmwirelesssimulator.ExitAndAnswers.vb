' Runs the wireless simulator form's housekeeping and answer saving. It resizes panels on size
' messages and opens the answer and flashcard windows, using flags that stop a second copy from
' opening. It refuses a user close while any flag is set, and closes the connection otherwise. To
' save, save_wireless_simulator_ans looks up the current question's table and field type, and one
' procedure reads the row marked userstatus=yes and AnsCor=yes. That procedure joins its fields
' with "#" and hands the string, or "UA" when nothing matched, to update_userans.
Imports System.Data.OleDb

Imports System.Math

Imports vb = Microsoft.VisualBasic
Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On WM_SIZE the inner panels are refitted on maximize and restore, when the window gets a real
    ''' client area again, and not on minimize.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If (m.Msg = WM_SIZE) Then
            If (m.WParam.ToInt64() = SIZE_MINIMIZED) Then
                'do nothing
            ElseIf (m.WParam.ToInt64() = SIZE_MAXIMIZED) Then
                ' The edit panel takes the controller panel's size and the WLAN tab takes the
                ' new-WLAN panel's size, so both fill their containers after the change.
                panelinterfaceedit.Width = panelcontroller.Width
                panelinterfaceedit.Height = panelcontroller.Height

                tabwlan.Width = panelwlannew.Width
                tabwlan.Height = panelwlannew.Height

                panelwlansadvanced.Dock = DockStyle.Fill

            ElseIf (m.WParam.ToInt64() = SC_RESTORE) Then
                ' This branch does the same refit as the maximize branch.
                panelinterfaceedit.Width = panelcontroller.Width
                panelinterfaceedit.Height = panelcontroller.Height

                tabwlan.Width = panelwlannew.Width
                tabwlan.Height = panelwlannew.Height

                panelwlansadvanced.Dock = DockStyle.Fill
            End If
        End If
        ' The base handler runs for every message, WM_SIZE included, after any panel resizing, so
        ' default processing is never skipped.
        MyBase.WndProc(m)
    End Sub

    Private Sub butshowans_Click(sender As System.Object, e As System.EventArgs) Handles butshowans.Click
        'FOR SHOWANS BUT
        If (blnrevcoransopen = False) Then
            ' The flag is set before the window is shown, so a second click reports "Already
            ' opened" instead of opening a duplicate; FormClosing also checks this flag.
            blnrevcoransopen = True
            Dim frmshowcorans1 As New frmshowcorans
            frmshowcorans1.Show()
        Else
            MsgBox("Already opened")
        End If
    End Sub

    Private Sub butflashcard_Click(sender As System.Object, e As System.EventArgs) Handles butflashcard.Click
        'FOR REVISION HELP BUTTON
        If (blnflashcardopen = False) Then
            ' This flag works the same way as the answer window's flag, and FormClosing also
            ' checks it.
            blnflashcardopen = True
            Dim frmhtmlflashcard1 As New frmhtmlflashcard
            frmhtmlflashcard1.Show()
        Else
            MsgBox("Already opened")
        End If
    End Sub

    Private Sub butcancelandexit_Click(sender As System.Object, e As System.EventArgs) Handles butcancelandexit.Click
        'FOR CANCEL SIMULATION BUT
        If gblnuserres = False Then
            ' The wireless details are deleted only when gblnuserres is False, and this happens
            ' before Me.Close, so a close later cancelled by FormClosing does not restore them.
            procto_delete_wireless_details()
        End If
        Me.Close()
    End Sub

    Private Sub frmwirelesssimulator_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user-initiated close is checked; any other close reason passes through without
        ' closing the connection here.
        Select Case e.CloseReason
            Case CloseReason.UserClosing
                ' The shared connection is closed and disposed only when the flagged window and
                ' both helper windows are all marked closed; otherwise the close is cancelled so
                ' they keep a live connection.
                If blnisfrunning = False And blnflashcardopen = False And blnrevcoransopen = False Then
                    con.Close()
                    con.Dispose()
                Else
                    MsgBox("Close all the open windows")
                    e.Cancel = True
                End If
            Case Else

        End Select
    End Sub


    Private Sub save_wireless_simulator_ans()
        Dim strtblname As String = ""
        Dim strfieldtype As String = ""
        ' Each question has a row naming the table that holds its answer and a field type that
        ' selects the kind of answer within that table.
        Dim cmd As New OleDbCommand("select * from tbl_wirelesscontroller_qusans where qid=?", con)
        cmd.Parameters.AddWithValue("qid", gcurqid)
        Dim dr As OleDbDataReader = cmd.ExecuteReader

        ' When no row matches gcurqid, strtblname stays empty, no branch below is taken, and
        ' nothing is written, not even "UA".
        If dr.HasRows Then
            dr.Read()
            strtblname = dr.Item("tblname")
            strfieldtype = dr.Item("fieldtype")
        End If
        dr.Close()
        ' Each table name selects one procedure, and only tbl_wlans needs the field type.
        If strtblname = "tbl_wlans" Then
            procto_update_wlandetails(strfieldtype)
        ElseIf strtblname = "tbl_qosprofile" Then
            procto_update_qosdetails()
        ElseIf strtblname = "tbl_controller_interfacedetails" Then
            procto_update_controllerinterfacedetails()
        ElseIf strtblname = "tbl_radiusauthentication" Then
            procto_update_radiusauthentication()
        End If
    End Sub

    Private Sub procto_update_radiusauthentication()
        'this proc will read from the  tbl_radiusauthentication table based on the current question id
        Dim useransfld1 As String = ""
        ' Only the first row the student saved and that is marked correct is used; other matching
        ' rows are ignored.
        Dim cmd As New OleDbCommand("select * from tbl_radiusauthentication where qid=? and userstatus=yes and AnsCor =yes", con)
        cmd.Parameters.AddWithValue("qid", gcurqid)
        Dim dr As OleDbDataReader = cmd.ExecuteReader

        If dr.HasRows Then
            dr.Read()
            Dim strserver_address As String = dr.Item("server_address")
            Dim strsharedsecretformat As String = dr.Item("sharedsecretformat")
            Dim strsharedscrettext As String = dr.Item("sharedscrettext")
            Dim blnserverstatus As Boolean = dr.Item("serverstatus")
            Dim blnnetworkuser As Boolean = dr.Item("networkuser")
            Dim blnmanagement As Boolean = dr.Item("management")
            ' Booleans concatenate as "True"/"False", so the fields A, B, C, True, False, True
            ' become "A#B#C#True#False#True".
            useransfld1 = strserver_address & "#" & strsharedsecretformat & "#" & strsharedscrettext & "#" & blnserverstatus & "#" & blnnetworkuser & "#" & blnmanagement
        End If
        dr.Close()
        ' "UA" is stored when no saved correct row exists, so an unanswered question still gets an
        ' answer value.
        If useransfld1 = "" Then
            useransfld1 = "UA"
        End If
        update_userans(useransfld1)
    End Sub

    Private Sub procto_update_controllerinterfacedetails()
        'this proc will read from the tblcontrollerinterfacedetails table based on the current question id
        Dim useransfld1 As String = ""
        Dim cmd As New OleDbCommand("select * from tbl_controller_interfacedetails where qid=? and userstatus=yes and AnsCor =yes", con)
        cmd.Parameters.AddWithValue("qid", gcurqid)
        Dim dr As OleDbDataReader = cmd.ExecuteReader

        If dr.HasRows Then
            dr.Read()
            Dim strintname As String = dr.Item("int_name")
            ' The VLAN number is placed in the string as its decimal text.
            Dim intvlanid As Integer = dr.Item("vlan_identifier")
            Dim strip_add As String = dr.Item("ip_add")
            Dim strnet_mask As String = dr.Item("net_mask")
            Dim strgateway As String = dr.Item("gateway")
            Dim strprimarydhcpserver As String = dr.Item("primarydhcpserver")
            Dim strsecdhcpserver As String = dr.Item("secdhcpserver")
            ' The fields keep a fixed order (name, VLAN, address, mask, gateway, primary and
            ' secondary DHCP), which the stored answer string follows.
            useransfld1 = strintname & "#" & intvlanid & "#" & strip_add & "#" & strnet_mask & "#" & strgateway & "#" & strprimarydhcpserver & "#" & strsecdhcpserver
        End If
        dr.Close()
        If useransfld1 = "" Then
            useransfld1 = "UA"
        End If
        update_userans(useransfld1)
    End Sub

    Private Sub procto_update_wlandetails(ByVal strfldname As String)
        Dim useransfld1 As String = ""
        ' The reader opens before the field type is checked, and each branch reads from it and
        ' closes it; an unknown field type writes no answer.
        Dim cmd As New OleDbCommand("select * from tbl_wlans where qid=? and userstatus=yes and AnsCor=yes", con)
        cmd.Parameters.AddWithValue("qid", gcurqid)
        Dim dr As OleDbDataReader = cmd.ExecuteReader()

        If strfldname = "newwlan" Then
            If dr.HasRows Then
                dr.Read()
                Dim wlantype As String = dr.Item("wlantype")
                Dim wlanid As Integer = dr.Item("wlanid")
                Dim wlanssid As String = dr.Item("wlanSSID")
                Dim wlanprofname As String = dr.Item("wlanprofname")
                ' For a new WLAN only the profile name and the SSID are stored, profile first,
                ' e.g. "Prof1#Guest".
                useransfld1 = wlanprofname & "#" & wlanssid
            End If
            dr.Close()
            If useransfld1 = "" Then
                useransfld1 = "UA"
            End If
            update_userans(useransfld1)
        ElseIf strfldname = "wlanpsk" Then
            If dr.HasRows Then
                dr.Read()
                Dim wlanprofname As String = dr.Item("wlanprofname")
                Dim wlanssid As String = dr.Item("wlanSSID")
                ' The WPA2 flag is written as "True" or "False" between the SSID and the
                ' key-management value.
                Dim wpa2policy As Boolean = dr.Item("wpa2policy")
                Dim authkeymgmt As String = dr.Item("authkeymgmt")
                Dim pskformat As String = dr.Item("pskformat")
                Dim pskvalue As String = dr.Item("pskvalue")
                useransfld1 = wlanprofname & "#" & wlanssid & "#" & wpa2policy & "#" & authkeymgmt & "#" & pskformat & "#" & pskvalue
            End If
            dr.Close()
            If useransfld1 = "" Then
                useransfld1 = "UA"
            End If
            update_userans(useransfld1)
        ElseIf strfldname = "enabledisable" Then
            If dr.HasRows Then
                dr.Read()
                Dim wlanid As Integer = dr.Item("wlanid")
                Dim wlanprofname As String = dr.Item("wlanprofname")
                Dim wlanssid As String = dr.Item("wlanSSID")
                Dim wlanstatus As Boolean = dr.Item("wlanstatus")
                ' The result is profile#SSID#"True"/"False" from the WLAN status column.
                useransfld1 = wlanprofname & "#" & wlanssid & "#" & wlanstatus
            End If
            dr.Close()
            If useransfld1 = "" Then
                useransfld1 = "UA"
            End If
            update_userans(useransfld1)
        ElseIf strfldname = "maxclients" Then
            If dr.HasRows Then
                dr.Read()
                Dim wlanid As Integer = dr.Item("wlanid")
                Dim wlanprofname As String = dr.Item("wlanprofname")
                Dim wlanssid As String = dr.Item("wlanSSID")
                Dim maxallowclient As Integer = dr.Item("maxallowclient")
                ' The client limit is written as a number, e.g. "Prof1#Guest#25".
                useransfld1 = wlanprofname & "#" & wlanssid & "#" & maxallowclient
            End If
            dr.Close()
            If useransfld1 = "" Then
                useransfld1 = "UA"
            End If
            update_userans(useransfld1)
        ElseIf strfldname = "wlcnoauth" Then
            If dr.HasRows Then
                dr.Read()
                Dim wlanid As Integer = dr.Item("wlanid")
                Dim wlanprofname As String = dr.Item("wlanprofname")
                Dim wlanssid As String = dr.Item("wlanSSID")
                Dim layer2security As String = dr.Item("layer2security")
                ' Only the layer-2 security text follows the profile name and the SSID.
                useransfld1 = wlanprofname & "#" & wlanssid & "#" & layer2security
            End If
            dr.Close()
            If useransfld1 = "" Then
                useransfld1 = "UA"
            End If
            update_userans(useransfld1)
        End If

    End Sub

    Private Sub procto_update_qosdetails()
        'this proc will read from the tbl_qosprofile table based and check for the correct options
        Dim useransfld1 As String = ""
        Dim strqosname As String = ""
        Dim strqosdesp As String = ""
        Dim strqostype As String = ""
        Dim cmd As New OleDbCommand("select * from tbl_qosprofile where qid=? and userstatus=yes and AnsCor =yes", con)
        cmd.Parameters.AddWithValue("qid", gcurqid)
        Dim dr As OleDbDataReader = cmd.ExecuteReader

        If dr.HasRows Then
            dr.Read()
            strqosname = dr.Item("qos_profname")
            ' Only the profile name is trimmed, so spaces around the name do not change the stored
            ' answer; the description and type are kept as read.
            strqosname = Trim(strqosname)
            strqosdesp = dr.Item("qos_description")
            strqostype = dr.Item("qos_prottype")

            ' A row whose protocol type is "NA" or empty counts as unanswered. For example, name
            ' "Gold", description "Voice" and type "NA" store "UA", not "Gold#Voice#NA".
            If strqostype <> "NA" And strqostype <> "" Then
                useransfld1 = strqosname & "#" & strqosdesp & "#" & strqostype
            Else
                useransfld1 = "UA"
            End If

        End If
        dr.Close()
        ' This also covers the case where no matching row exists, which leaves useransfld1 empty.
        If useransfld1 = "" Then
            useransfld1 = "UA"
        End If
        update_userans(useransfld1)
    End Sub

End Class
