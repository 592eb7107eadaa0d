Imports Xunit

Public Class LicenceGateTests
    ' Job 1: with the stand-in library the licence gate stays shut: GetLib sets neither start flag,
    ' and the library size check GetFile refuses.
    <Fact>
    Public Sub GateStaysShutWithTheStandInLibrary()
        StartProgram()
        ProvStartPDF = False
        LoadFileHelp = False
        Try
            GetLib()
            Assert.False(ProvStartPDF)
            Assert.False(LoadFileHelp)
            Assert.False(GetFile())
        Finally
            ProvStartPDF = True
            LoadFileHelp = True
        End Try
    End Sub
End Class
