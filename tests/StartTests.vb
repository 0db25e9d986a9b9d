Imports Xunit

''' <summary>TalnoDor's start: connect and log in, the subscription check, the first settings, the main window.</summary>
Public Class StartTests
    Public Sub New()
        Ui.Reset()
    End Sub

    <Fact>
    Public Sub LogsInAndOpensTheMainWindow()
        Dim main = Programs.StartTalnoDor()
        Ui.AssertAllAnswered()
        Assert.True(CBool(Ui.Setting("TalnoDor", "loaded")))
        Assert.Equal("TalnoDor.Loading", main.GetType().FullName)
        Assert.True(Ui.Run(Function() main.Visible))
    End Sub
End Class
