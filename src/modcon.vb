' Holds module-wide state shared across the program: the OleDb connection, path and window and
' font settings, and session flags. It also has helpers for opening the Jet database, validating
' IPv4 text and generating a random address string. procto_accdatabase reads gstrpath, so gstrpath
' must be set before it is called.
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.OleDb
Imports System.Drawing.Printing

Public Module modcon


    Public con As System.Data.OleDb.OleDbConnection
    Public gstrpath As String
    Public gintwindstate As Integer
    Public gintfontsize As Integer
    Public gblnusercorans As Boolean
    Public gcurqid As Integer
    Public gblnuserres As Boolean
    'for send chat from res-handed box
    Public gstrflashcard As String
    Public gstrpath1 As String
    Public blnflashcardopen As Boolean
    Public blnrevcoransopen As Boolean
    Public blnisfrunning As Boolean

    Public Sub procto_accdatabase()
        'to open the database connection
        Try
            ' Any failure to create or open the connection is swallowed, so callers must check con
            ' themselves; it may be Nothing or closed.
            con = New OleDb.OleDbConnection("provider=microsoft.jet.oledb.4.0;Data Source=" & gstrpath & "\CCST-Networking.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            con.Open()

        Catch ex As Exception
        End Try
    End Sub
    Public Function CheckValidate(ByVal strFindin As String) As Boolean
        Dim objRegularExp As Regex
        Dim blnReturnValue As Boolean

        ' 用来判断IP的正则表达式
        objRegularExp = New Regex("^(([01]?\d\d?|2[0-4]\d|25[0-5])\.){3}([01]?\d\d?|25[0-5]|2[0-4]\d)$")
        blnReturnValue = True

        If objRegularExp.IsMatch(strFindin) Then
        Else
            blnReturnValue = False
        End If

        Return blnReturnValue
    End Function
    Public Function AtoF() As String
        ' Int(... Mod 6) lies in 0–5, so Chr(97 + n) yields a letter from 'a' to 'f'.
        Return Chr(97 + Int(Rnd() * 862150000 Mod 6))
    End Function

    Public Function zerotoNine() As String
        ' Maps 0–9 onto '0' to '9'.
        Return Chr(48 + Int(Rnd() * 862150000 Mod 10))

    End Function

    Public Function CreateMacAddr() As String

        Dim sTmp As String
        Dim iCount As Integer

        sTmp = ""
        Randomize()
        ' Two passes build something like "a3:f7:". The Left call below drops the trailing colon,
        ' giving "a3:f7".
        For iCount = 0 To 1
            sTmp = sTmp & AtoF() & zerotoNine() & ":"
        Next

        sTmp = Left(sTmp, Len(sTmp) - 1)
        Return sTmp
    End Function


End Module
