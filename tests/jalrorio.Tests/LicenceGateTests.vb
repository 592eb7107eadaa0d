Imports Xunit

' The licence gate: the maker's-library stand-in answers no key, so the gate stays shut.
Public Class LicenceGateTests
    <Fact>
    Public Sub StandInLibraryAnswersNoActivationKey()
        Dim Key As String = DLLKDM.Activation(3, 7, 5, 4, 1)
        Assert.NotEqual("ACTIVATION-KEY-PLACEHOLDER", Key)
        Assert.NotEqual("KEY-ACTIVATION-PLACEHOLDER", DLLKDM.GetKeyActivation())
    End Sub
End Class
