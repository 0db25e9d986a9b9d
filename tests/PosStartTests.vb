Imports Xunit

''' <summary>CyvoBex's start: the cashier's login, then the point of sale.</summary>
Public Class PosStartTests
    Public Sub New()
        Ui.Reset()
    End Sub

    <Fact>
    Public Sub LogsInAndOpensThePointOfSale()
        Dim pos = Programs.StartCyvoBex()
        Ui.AssertAllAnswered()
        Assert.Equal("CyvoBex.POS", pos.GetType().FullName)
        Assert.Equal("admin", Ui.GetField(pos, "StaffUserName"))
        Assert.Equal(CInt(Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = 'NxtPOSNo'")), CInt(Ui.GetField(pos, "SaleNo")))
    End Sub
End Class
