' The business rules of ClsDALRIVIOUtilities that the booking forms rest on.
Public Class UtilitiesTests

    ''' <summary>
    ''' One instance serves every test, and none of these tests changes its state.
    ''' </summary>
    Private ReadOnly Utils As New ClsDALRIVIOUtilities

    <Test>
    Public Sub ChargeableKilosTakeTheLargestOfWeightDeckAndCube()
        ' From the assertions below, a deck of 1.5 gives 3000 chargeable kilos and a cube of 4.5
        ' gives 1500.
        Assert.AreEqual(3000, Utils.CalculateDeckChargeableKilos(1.5D))
        Assert.AreEqual(1500, Utils.CalculateCubeChargeableKilos(4.5D))
        ' The charge is the largest of actual weight, deck kilos and cube kilos: 2000 wins over
        ' 1200 and 1500, 1500 wins over 1200 and 500, and 2500 wins over both derived values.
        Assert.AreEqual(2000, Utils.CalculateChargeKilos(1200, 2000D, 1500D))
        Assert.AreEqual(1500, Utils.CalculateChargeKilos(1200, 500D, 1500D))
        Assert.AreEqual(2500, Utils.CalculateChargeKilos(2500, 2000D, 1500D))
    End Sub

    <Test>
    Public Sub DirectionFollowsTheHomeCustomsCode()
        ' The direction compares both codes with this setting, so it must be set before
        ' GetDirection runs.
        Global.BELTARA.My.Settings.MyCountryCustomsCode = "GB"
        Assert.AreEqual("DOMESTIC", Utils.GetDirection("GB", "GB"))
        Assert.AreEqual("EXPORT", Utils.GetDirection("GB", "FR"))
        Assert.AreEqual("IMPORT", Utils.GetDirection("FR", "GB"))
        Assert.AreEqual("XTRADE", Utils.GetDirection("FR", "DE"))
    End Sub

    <Test>
    Public Sub DocumentDirectoryIsYearAndZeroPaddedMonth()
        ' March 2026 gives "202603": the single-digit month is padded to two digits and the day is
        ' ignored.
        Assert.AreEqual("202603", Utils.GetAzureDocumentDirectoryName(New Date(2026, 3, 9)))
    End Sub

End Class
