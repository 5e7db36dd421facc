''' <summary>
''' Checks that WriteOneString and ReadOneString round-trip values through an ini file, scope keys
''' to their section and ignore case.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub WriteOneStringStoresWhatReadOneStringGivesBack()
        ' Only a name is made here, so the first write must create the file itself.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Try
            ' A nonzero result means the write succeeded; 0 means it failed, as it does below for
            ' a path inside an ordinary file.
            Assert.NotEqual(0L, WriteOneString("Setting", "Language", "1", file))
            Assert.Equal("1", ReadOneString("Setting", "Language", file))
            WriteOneString("Setting", "Language", "0", file)
            Assert.Equal("0", ReadOneString("Setting", "Language", file))
            ' A key that was never written reads as an empty string.
            Assert.Equal("", ReadOneString("Setting", "ButtonColor", file))
            Assert.Equal(0L, WriteOneString("Setting", "Language", "1", IO.Path.Combine(file, "ENSb.ini")))
        Finally
            IO.File.Delete(file)
        End Try
        ' Once the file is deleted, reading gives an empty string instead of an error.
        Assert.Equal("", ReadOneString("Setting", "Language", file))
    End Sub

    <Fact>
    Public Sub ReadOneStringFindsTheKeyOfItsSectionWithoutRegardToCase()
        Dim file = IO.Path.GetTempFileName()
        Try
            ' Language under [Other] comes first, so a match must be limited to its own section,
            ' with the section name, the key and the value compared or trimmed regardless of case
            ' and spaces.
            IO.File.WriteAllText(file, "[Other]" & vbCrLf & "Language=2" & vbCrLf & "[setting]" & vbCrLf & " language = 1 " & vbCrLf)
            Assert.Equal("1", ReadOneString("Setting", "Language", file))
            ' Adding a key to an existing section must leave the other section readable.
            WriteOneString("Setting", "ButtonColor", "Red", file)
            Assert.Equal("Red", ReadOneString("Setting", "ButtonColor", file))
            Assert.Equal("2", ReadOneString("Other", "Language", file))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class
