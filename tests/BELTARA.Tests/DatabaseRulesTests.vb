' Rules of ClsDALRIVIOUtilities and RateCalculator that rest on the database.
Public Class DatabaseRulesTests

    ''' <summary>
    ''' Every test in the class shares this one utilities instance and only reads through it.
    ''' </summary>
    Private ReadOnly Utils As New ClsDALRIVIOUtilities

    <OneTimeSetUp>
    Public Sub Prepare()
        ' This runs once before any test in the class, so every assertion below reads the database
        ' as TestDatabase.Prepare leaves it.
        TestDatabase.Prepare()
    End Sub

    <Test>
    Public Sub AuthoriseUserFollowsTheModuleRules()
        ' Module 0 admin only; 1 admin or booking; 2 admin, booking or transport; others refused.
        Dim expected As New Dictionary(Of String, Boolean()) From {
            {"test.admin@tests.example", {True, True, True, False}},
            {"test.booking@tests.example", {False, True, True, False}},
            {"test.transport@tests.example", {False, False, True, False}},
            {"test.driver@tests.example", {False, False, False, False}},
            {"test.removed@tests.example", {False, False, False, False}}}
        ' Each expected array is indexed by module number, so element 2 of the booking user's
        ' array (True) is the answer for module 2.
        For Each user In expected
            Dim key = TestDatabase.UserKey(user.Key)
            For moduleNumber = 0 To 3
                ' The message names both the user and the module, so a failure points at the one
                ' pair that disagreed.
                Assert.AreEqual(user.Value(moduleNumber), Utils.AuthoriseUser(key, moduleNumber), user.Key & " module " & moduleNumber)
            Next
        Next
        ' A key with no user is refused even for module 2, which is the most permissive module
        ' tested.
        Assert.IsFalse(Utils.AuthoriseUser(-1, 2), "no such user")
    End Sub

    <Test>
    Public Sub CountryLookupsAndTheirDefaults()
        Assert.AreEqual(1, Utils.SelectCountryKeyFromCustomsCode("GB"))
        Assert.AreEqual(3, Utils.SelectCountryKeyFromCustomsCode("FR"))
        ' An unknown code falls back to key 1, the same key as GB, while the name lookup below
        ' gives "N/A" instead.
        Assert.AreEqual(1, Utils.SelectCountryKeyFromCustomsCode("XX"))
        Assert.AreEqual("UNITED KINGDOM", Utils.SelectCountryNameFromCustomsCode("GB"))
        Assert.AreEqual("GERMANY", Utils.SelectCountryNameFromCustomsCode("DE"))
        Assert.AreEqual("N/A", Utils.SelectCountryNameFromCustomsCode("XX"))
        Assert.AreEqual("GB", Utils.SelectCustomsCodeFromCountryKey(1))
        Assert.AreEqual("FR", Utils.SelectCustomsCodeFromCountryKey(3))
        ' An unknown key gives an empty string rather than a default code.
        Assert.AreEqual("", Utils.SelectCustomsCodeFromCountryKey(9999))
    End Sub

    ''' <summary>
    ''' The helper returns the calculator itself, so a test can read both Rate and Message after one
    ''' call; hazardous defaults to 0.
    ''' </summary>
    Private Shared Function Rate(weight As Integer, collect As String, deliver As String, Optional hazardous As Integer = 0) As RateCalculator
        Dim calculator As New RateCalculator
        calculator.CalculateRate(weight, collect, deliver, hazardous)
        Return calculator
    End Function

    <Test>
    Public Sub ShuntsHaveFixedPricesWhateverTheWeight()
        ' A weight of 0 still gets a price here, although the same weight to a non-shunt postcode
        ' gives only a message.
        Dim shunt = Rate(0, "DN41 8DD", "DN40 3JP")
        Assert.AreEqual(50, shunt.Rate)
        Assert.AreEqual("Shunt - pre-agreed fixed price", shunt.Message)
        ' The collection postcode is lower-case and still matches a shunt, and this pair has its
        ' own price of 40.
        Assert.AreEqual(40, Rate(12000, "dn41 8dd", "DN40 2NT").Rate)
        ' The depot postcode may also stand on the delivery side of a shunt.
        Assert.AreEqual(40, Rate(500, "DG9 8EL", "DN41 8DD").Rate)
    End Sub

    <Test>
    Public Sub TariffPriceFollowsWeightBandAndPostcodeZone()
        ' Delivered elsewhere: the delivery price of the delivery postcode's zone (KA26 -> KA, zone 4).
        Dim delivery = Rate(1200, "DN41 8DD", "KA26 9JN")
        ' A weight of 1200 falls in weight band 3 and KA26 in zone 4, as the message reports, and
        ' that band and zone give 175.
        Assert.AreEqual(175, delivery.Rate)
        Assert.AreEqual("Successfully found the tariff based on Weight ID:3 and Zone ID:4", delivery.Message)
        ' Delivered to the depot: the collection price of the collection postcode's zone (LS11 -> LS, zone 3).
        Assert.AreEqual(90, Rate(700, "LS11 5AB", "DN40 3JP").Rate)
        ' A hazardous load adds 15.
        Dim hazardous = Rate(1200, "DN41 8DD", "KA26 9JN", 1)
        ' 175 plus the hazardous 15 gives 190.
        Assert.AreEqual(190, hazardous.Rate)
        ' The same calculator prices the next load afresh.
        hazardous.CalculateRate(1200, "DN41 8DD", "KA26 9JN")
        ' The call omits the hazardous argument, which defaults to 0, so the same calculator gives
        ' 175 again and no surcharge carries over.
        Assert.AreEqual(175, hazardous.Rate)
        Dim overweight = Rate(30000, "DN41 8DD", "KA26 9JN")
        ' 30000 lies above a full load, so the price is 0 and the weight message is set.
        Assert.AreEqual(0, overweight.Rate)
        Assert.AreEqual("Weight invalid - must be greater than 0 and be no more than a full load", overweight.Message)
    End Sub

    <Test>
    Public Sub NoWeightOrUnknownPostcodeGivesAMessage()
        Dim noWeight = Rate(0, "DN41 8DD", "KA26 9JN")
        Assert.AreEqual(0, noWeight.Rate)
        Assert.AreEqual("Please make sure you pass in a Weight greater than zero", noWeight.Message)
        Dim unknown = Rate(1200, "DN41 8DD", "ZZ99 9ZZ")
        Assert.AreEqual(0, unknown.Rate)
        Assert.AreEqual("No rate found based on Postcode", unknown.Message)
        ' A collection postcode of Nothing gives the missing-postcode message even with a valid
        ' weight.
        Assert.AreEqual("Please make sure you pass in the Collection Postcode, and Delivery Postcode", Rate(1200, Nothing, "KA26 9JN").Message)
    End Sub

End Class
