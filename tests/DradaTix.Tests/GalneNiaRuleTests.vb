Imports Xunit

Public Class GalneNiaRuleTests
    <Fact>
    Public Sub NewErrorReportsDenialUntilSet()
        Assert.Equal(GalneNia.GalneNiaErrorClass.ErrorType.ACCESS_DENIED, New GalneNia.GalneNiaErrorClass().errType)
    End Sub
End Class
