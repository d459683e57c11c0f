Imports Mono.Data.Sqlite

''' <summary>
''' A fresh database for one test: the schema from src/CCST-Networking.sql (copied beside the
''' tests) plus the rows a test names, in a temporary folder that becomes gstrpath.
''' </summary>
Public Module TestDb

    Public Function Create(ParamArray sqlrows() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "wlcsim-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim schema As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CCST-Networking.sql"))
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(folder, "CCST-Networking.mdb") & ";Version=3")
            cn.Open()
            Using cmd As New SqliteCommand(schema & ";" & String.Join(";", sqlrows), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return folder
    End Function

    ''' <summary>Sets the host's globals and opens the shared connection, as the quiz program does.</summary>
    Public Sub OpenQuestion(ByVal qid As Integer, ByVal result As Boolean, ParamArray sqlrows() As String)
        gstrpath = Create(sqlrows)
        gstrpath1 = gstrpath
        gcurqid = qid
        gblnuserres = result
        gblnusercorans = True
        gstrflashcard = ""
        blnflashcardopen = False
        blnrevcoransopen = False
        procto_accdatabase()
    End Sub

    ''' <summary>A question's row in tbl_wirelesscontroller_qusans, unanswered.</summary>
    Public Function Question(ByVal qid As Integer, ByVal tblname As String, ByVal fieldtype As String) As String
        Return String.Format("insert into tbl_wirelesscontroller_qusans(qid,tblname,fieldtype,userans,corans) values({0},'{1}','{2}','UA','')", qid, tblname, fieldtype)
    End Function

    ''' <summary>The WLAN that an enable/disable or remove question starts with.</summary>
    Public Function MyWlan(ByVal qid As Integer) As String
        Return "insert into tbl_wlans(wlantype,wlanprofname,wlanSSID,wlanid,wlanstatus,radiopolicy,interfacegroup,mcastvlanfeature,broadcastssid," &
            "layer2security,macfiltering,wpapolicy,wpa2policy,wpa2encryption,authkeymgmt,pskformat,pskvalue,qosvalue,WMMpolicy,apcac,clientcac," &
            "maxallowclient,qid,userstatus,AnsCor) values('WLAN','MyWLAN','CCNA',1,0,'All','Management',0,1,'WPA+WPA2',0,0,1,'AES','802.1x','ASCII'," &
            "'NA','Silver (best effort)','Allowed',0,0,0," & qid & ",1,0)"
    End Function

    ''' <summary>The first column of the first row a query gives, read apart from the form.</summary>
    Public Function Scalar(ByVal sql As String) As Object
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(gstrpath, "CCST-Networking.mdb") & ";Version=3")
            cn.Open()
            Using cmd As New SqliteCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

End Module
