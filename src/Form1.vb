''' <summary>
''' On load, reads the language and two button colours from ENSb.ini in the application's base
''' folder, applies each in turn, then generates the machine code.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ini As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ENSb.ini")
        SettingButtonLang(Val(ReadOneString("Setting", "Language", ini)))
        SettingButtonColor(Color.FromName(ReadOneString("Setting", "ButtonColor", ini)))
        SettingShowButtonColor(Color.FromName(ReadOneString("Setting", "ShowButtonColor", ini)))
        GeneraterSN()
    End Sub
End Class
