Imports NUnit.Framework
Imports GlobalVars

<TestFixture>
Public Class PermisPoSTests
    <Test>
    Public Sub NomesLaInstalacioStandardTreuLesOpcionsAmpliades()
        ' 204 Amortitzacions is of the extended version; 301 Diari is in every version.
        Assert.IsFalse(PremiumVsStandard.PermisPoS(PremiumVsStandard.TipusStandard, 204, True))
        Assert.IsTrue(PremiumVsStandard.PermisPoS(PremiumVsStandard.TipusStandard, 301, True))
        Assert.IsTrue(PremiumVsStandard.PermisPoS(0, 204, True))
        Assert.IsTrue(PremiumVsStandard.PermisPoS(2, 204, True))
    End Sub
End Class
