Imports Mono.Data.Sqlite

''' <summary>
''' The host's part, as the quiz program does it: opens one question in the simulator.
''' Usage: example.exe qid [result]
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        Dim database As String = Path.Combine(folder, "CCST-Networking.mdb")
        ' With no argument, args(0) throws IndexOutOfRangeException here; qid 42 reads
        ' flashcards\42.htm beside the program.
        Dim flashcard As String = Path.Combine(folder, "flashcards", args(0) & ".htm")

        gstrpath = folder
        gstrpath1 = folder
        ' CInt throws if the qid is not numeric.
        gcurqid = CInt(args(0))
        ' Only an exact, case-sensitive "result" as the second argument sets this.
        gblnuserres = args.Length > 1 AndAlso args(1) = "result"
        gblnusercorans = True
        ' A missing flashcard leaves the text empty.
        gstrflashcard = If(File.Exists(flashcard), File.ReadAllText(flashcard), "")

        ' The database is built only when its file is absent: both scripts run as one command,
        ' with the CCST-Networking.sql text first.
        If Not File.Exists(database) Then
            Using cn As New SqliteConnection("Data Source=" & database & ";Version=3")
                cn.Open()
                Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(folder, "CCST-Networking.sql")) & File.ReadAllText(Path.Combine(folder, "questions.sql")), cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End If

        procto_accdatabase()
        Application.Run(New frmwirelesssimulator)
    End Sub

End Module
