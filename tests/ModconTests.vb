''' <summary>
''' Checks two shared helpers: CheckValidate accepts only four dot-separated numbers from 0 to 255,
''' and CreateMacAddr returns two letter-digit pairs joined by a colon.
''' </summary>
Public Class ModconTests

    <Fact>
    Public Sub CheckValidate_takes_dotted_quads_only()
        Assert.True(CheckValidate("192.168.1.1"))
        Assert.True(CheckValidate("0.0.0.0"))
        Assert.True(CheckValidate("255.255.255.255"))
        Assert.False(CheckValidate("256.1.1.1"))
        Assert.False(CheckValidate("1.2.3"))
        Assert.False(CheckValidate(""))
    End Sub

    <Fact>
    Public Sub CreateMacAddr_gives_two_letter_digit_pairs()
        For i As Integer = 1 To 50
            Assert.Matches("^[a-f][0-9]:[a-f][0-9]$", CreateMacAddr())
        Next
    End Sub

End Class
