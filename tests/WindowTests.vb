''' <summary>
''' Drives the default Form1 instance to check the settings from ENSb.ini, language switching,
''' button colours, the machine code and Main.
''' </summary>
Public Class WindowTests

    <Fact>
    Public Sub TheMainWindowOpensWithTheSettingsOfENSbIni()
        ' My.Forms gives one shared default instance, so settings made by one test persist into
        ' the others.
        Dim window = ENSb.My.Forms.Form1
        window.Show()
        Try
            ' Show raises Load, so these pass only when ENSb.ini selects Chinese and these
            ' colours; Button51 takes ButtonColor and Button32, being within 23 to 32, takes
            ' ShowButtonColor.
            Assert.Equal("生成随机数    &1", window.Button9.Text)
            Assert.Equal(Color.LightSkyBlue, window.Button51.BackColor)
            Assert.Equal(Color.LightGreen, window.Button32.BackColor)
            Assert.Equal(18, window.TextBox6.Text.Length)
        Finally
            window.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SettingButtonLangSetsChineseOrEnglishAndIgnoresOtherValues()
        Dim window = ENSb.My.Forms.Form1
        ' 1 gives English and 0 gives Chinese; 2 leaves the texts unchanged, so Chinese from the
        ' previous call remains.
        SettingButtonLang(1)
        Assert.Equal("Decimal  &1", window.Button9.Text)
        Assert.Equal("Longth", window.Label8.Text)
        SettingButtonLang(0)
        Assert.Equal("生成随机数    &1", window.Button9.Text)
        Assert.Equal("位数", window.Label8.Text)
        SettingButtonLang(2)
        Assert.Equal("生成随机数    &1", window.Button9.Text)
    End Sub

    <Fact>
    Public Sub ShowButtonsAndFunctionButtonsTakeTheirOwnColour()
        Dim window = ENSb.My.Forms.Form1
        SettingButtonColor(Color.Red)
        SettingShowButtonColor(Color.Blue)
        For Each button In window.Controls.OfType(Of Button)()
            ' Every button must be named Button followed by a number, or CInt throws.
            Dim number = CInt(button.Name.Substring("Button".Length))
            Assert.Equal(If(number >= 23 AndAlso number <= 32, Color.Blue, Color.Red), button.BackColor)
        Next
    End Sub

    <Fact>
    Public Sub GeneraterSNPutsTheMachineCodeInTextBox6()
        GeneraterSN()
        Dim memTotal = IO.File.ReadLines("/proc/meminfo").First(Function(line) line.StartsWith("MemTotal:"))
        ' Memory in bytes, as the Management stub gives it; digit(k) is the kth digit from the
        ' end, so for 8123456789 the code reads 5oZ?E?A74W?89?iENS, where each dot matches any
        ' character.
        Dim memory = (CULng(Val(memTotal.Substring("MemTotal:".Length))) * 1024UL).ToString()
        Dim digit = Function(back As Integer) memory(memory.Length - back)
        Dim pattern = "^" & digit(5) & "oZ.E.A" & digit(3) & digit(6) & "W.8" & digit(1) & ".iENS$"
        Assert.Matches(pattern, ENSb.My.Forms.Form1.TextBox6.Text)
    End Sub

    <Fact>
    Public Sub MainReturnsWhileTheVoiceIsIdleAndFocusesReadInTheOpenWindow()
        Dim window = ENSb.My.Forms.Form1
        window.Show()
        Try
            ' Main must return within 10 seconds; DoEvents then lets queued messages run before
            ' ActiveControl is read.
            Assert.True(Task.Run(AddressOf Module1.Main).Wait(10000))
            Application.DoEvents()
            Assert.Same(window.Button21, window.ActiveControl)
        Finally
            window.Close()
        End Try
    End Sub
End Class
