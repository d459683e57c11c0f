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
