Imports Xunit

''' <summary>CyvoBex's start: the cashier's login, then the point of sale.</summary>
Public Class PosStartTests
    ''' <summary>
    ''' Runs before each test, since xUnit makes a new instance per test.
    ''' </summary>
    Public Sub New()
        Ui.Reset()
    End Sub

    <Fact>
    Public Sub LogsInAndOpensThePointOfSale()
        ' A login with an apostrophe in the name is expected to be refused with a message quoting
        ' it. The started point of sale still ends with admin.
        Ui.OnForm("VerifyUser", Sub(f) Programs.LogIn(f, "UnTextBox", "PsWTextBox", "o'neil", "admin"))
        Ui.Answer("Username or Password for :  o'neil is Not valid")
        Dim pos = Programs.StartCyvoBex()
        Ui.AssertAllAnswered()
        Assert.Equal("CyvoBex.POS", pos.GetType().FullName)
        Assert.Equal("admin", Ui.GetField(pos, "StaffUserName"))
        ' At start, SaleNo equals the stored NxtPOSNo.
        Assert.Equal(CInt(Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = 'NxtPOSNo'")), CInt(Ui.GetField(pos, "SaleNo")))
    End Sub

    <Fact>
    Public Sub TheSettingsSavedAtTheFirstLoginServeTheNextStarts()
        ' With settings forgotten, the first start saves them in ApplicationSettings. The next two
        ' starts read them back and set up no ApplicationSettings handler.
        Programs.ForgetSettings("CyvoBex")
        Ui.OnForm("VerifyUser", Sub(f) Programs.LogIn(f, "UnTextBox", "PsWTextBox", "admin", "admin"))
        Ui.OnForm("ApplicationSettings", Sub(f) Ui.Click(f, "SaveButton"))
        Programs.RunStartup("CyvoBex")
        Programs.Close("CyvoBex", Programs.ShowMainForm("CyvoBex"))
        For Each start In {"second", "third"}
            Programs.ReadSavedSettings("CyvoBex")
            Ui.OnForm("VerifyUser", Sub(f) Programs.LogIn(f, "UnTextBox", "PsWTextBox", "admin", "admin"))
            Assert.True(CBool(Programs.RunStartup("CyvoBex")), start & " start")
            Dim pos = Programs.ShowMainForm("CyvoBex")
            Ui.AssertAllAnswered()
            Assert.Equal("admin", Ui.GetField(pos, "StaffUserName"))
            Programs.Close("CyvoBex", pos)
        Next
    End Sub
End Class
