''' <summary>
''' Checks that the DES helpers round-trip text, that the random character is one digit or capital
''' letter, and that NumtoEn spells numbers.
''' </summary>
Public Class TextTests

    <Fact>
    Public Sub DecryptDesGivesBackWhatEncryptDesHid()
        Dim text = "ENSb 生成随机数 12345678"
        Dim hidden = EncryptDes(text)
        Assert.NotEqual(text, hidden)
        Assert.Equal(text, DecryptDes(hidden))
        ' An explicit pair of strings must give ciphertext unlike the default one and still
        ' decrypt back.
        Dim hiddenWithKey = EncryptDes(text, "12345678", "abcdefgh")
        Assert.NotEqual(hidden, hiddenWithKey)
        Assert.Equal(text, DecryptDes(hiddenWithKey, "12345678", "abcdefgh"))
        ' Empty input round-trips, and decrypting an empty string gives an empty string.
        Assert.Equal("", DecryptDes(EncryptDes("")))
        Assert.Equal("", DecryptDes(""))
    End Sub

    <Fact>
    Public Sub GenerateNoOrLetterGivesOneDigitOrCapital()
        Assert.Matches("^[0-9A-Z]$", GenerateNoOrLetter())
    End Sub

    ''' <summary>
    ''' The expected strings keep a leading space, the double space that an empty hundreds group
    ''' leaves (1005), no leading space for 100, and nothing for the fraction of 12.5.
    ''' </summary>
    <Theory>
    <InlineData("1234", " One Thousand Two Hundred And Thirty Four")>
    <InlineData("1005", " One Thousand  And Five")>
    <InlineData("1000000", " One Million")>
    <InlineData("100", "One Hundred")>
    <InlineData("40", " Forty")>
    <InlineData("12.5", " Twelve")>
    Public Sub NumtoEnSpellsTheIntegerPart(number As String, words As String)
        Assert.Equal(words, NumtoEn(number))
    End Sub
End Class
