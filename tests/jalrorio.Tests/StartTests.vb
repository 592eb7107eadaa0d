Imports Xunit

Public Class StartTests
    <Fact>
    Public Sub LauncherStartShowsTheMainWindowBehindTheGate()
        StartProgram()
        Assert.Equal("EXE", TypeProgStart)
        Assert.NotNull(FormPrint)
        Assert.True(FormPrint.Visible)
        Assert.True(ZapuskProgrammi)
    End Sub
End Class
