Imports PTerminal

Public Class MainWindowTests
    <Fact>
    Public Sub Start_ShowsMainWindowAsNormalUser()
        Dim w = Window
        Assert.Equal("P-Term v. 1.00", UI(Function() w.Text))
        WaitUntil(Function() UI(Function() w.lblMode.Text) = "User : NORMAL")
        Assert.Equal("USER", frmMain.Utente)
        Assert.False(UI(Function() Application.OpenForms.OfType(Of frmStart)().Any()))
    End Sub
    <Fact>
    Public Sub About_ShowsVersion()
        UIAsync(Sub() Window._MenuHelp_1.PerformClick())
        Assert.Equal("P-Term v. 1.00", MessageShown())
    End Sub
End Class
