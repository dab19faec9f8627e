''' <summary>The rules in modDistanceCalculator that the form's jobs rest on.</summary>
Public Class RulesTests

    <Fact>
    Public Sub LocatorAndDegreesConvertBothWaysUpToTheEdges()
        Dim Locator As String = ""
        ' −0.1 is 179.9 from the date line, which gives field I, square 9 and subsquare w (1.9 ×
        ' 12 = 22.8).
        Assert.True(LatLongToLocator(51.5, -0.1, Locator))
        Assert.Equal("IO91wm", Locator)
        LatLongToLocator(90, 180, Locator)
        ' The upper edges, 90 and 180, still map to the last letters, R, 9 and x, rather than past
        ' them.
        Assert.Equal("RR99xx", Locator)
        LatLongToLocator(-90, -180, Locator)
        Assert.Equal("AA00aa", Locator)

        Dim Lat, Lng As Double
        Assert.True(LocatorToDegrees("IO91wm", Lat, Lng))
        Assert.Equal(51.520833, Lat, 6)
        Assert.Equal(-0.125, Lng, 6)
        ' Lower case is accepted. F puts the field at −80 and square 3 adds 6, so the centre is
        ' −80 + 6 + 1 = −73. N puts it at 40, so the latitude is 40 + 1 + 0.5 = 41.5.
        LocatorToDegrees("fn31", Lat, Lng)
        Assert.Equal(41.5, Lat, 6)
        Assert.Equal(-73, Lng, 6)
        LocatorToDegrees("RR99xx", Lat, Lng)
        ' The centre of RR99xx is 1.25 minutes below the pole and 2.5 minutes west of 180.
        Assert.Equal(89.979167, Lat, 6)
        Assert.Equal(179.958333, Lng, 6)
    End Sub

    <Fact>
    Public Sub InvalidLocatorLeavesTheDegreesAndSaysWhy()
        Dim Lat As Double = 12.5, Lng As Double = -3.25, ErrMsg As String = ""
        ' On failure, the degrees passed in must be left as they were.
        Assert.False(LocatorToDegrees("IO9", Lat, Lng, ErrMsg))
        Assert.Equal("Invalid locator string.", ErrMsg)
        Assert.Equal(12.5, Lat)
        Assert.Equal(-3.25, Lng)
    End Sub

    <Fact>
    Public Sub IsValidLocatorTakesFourOrSixCharactersInRange()
        For Each Valid In {"FN31", "fn31", "FN31pr", "RR99xx", "AA00aa"}
            Assert.True(IsValidLocator(Valid), Valid)
        Next
        ' S and y lie past the last field letter, R, and the last subsquare letter, x.
        For Each Invalid In {"", "FN3", "FN31p", "SN31", "FN31py", "FN3A", "1N31", "FN31pr1", "A,12", "FN31,a"}
            Assert.False(IsValidLocator(Invalid), Invalid)
        Next
    End Sub

    <Fact>
    Public Sub DegreesMinutesSecondsKeepTheSignOnEveryPart()
        ' 0.5125 × 60 = 30.75 gives 30 minutes, and 0.75 × 60 = 45 gives the seconds. Each part
        ' carries the minus sign, so DMStoDeg can sum them back.
        Dim DMS = DegToDMS(-33.5125)
        Assert.Equal(-33, DMS.D)
        Assert.Equal(-30, DMS.M)
        Assert.Equal(-45, DMS.S, 6)
        Assert.Equal(-33.5125, DMStoDeg(DMS), 9)
        Assert.Equal(-0.5, DMStoDeg(DegToDMS(-0.5)), 9)

        ' A value just under one degree must not round up to 60 seconds or to a whole degree.
        DMS = DegToDMS(1 - 0.0000000000001)
        Assert.Equal(0, DMS.D)
        Assert.Equal(59, DMS.M)
        Assert.True(DMS.S < 60)
    End Sub

    <Fact>
    Public Sub CalculateGivesBothPathsDistancesAndBearings()
        Dim A, B As New strucLocation
        Dim ShortPath, LongPath As strucPath
        B.LongitudeDegrees = 90
        Assert.True(Calculate(A, B, ShortPath, LongPath))
        ' 0,0 and 90 East lie a quarter of the equator apart: 10,007.5 km, or 6,218.4 miles at
        ' 1.609344 km to the mile. The long path is the other three quarters, 30,022.6 km.
        Assert.Equal(10007.5, ShortPath.Kilometers, 1)
        Assert.Equal(6218.4, ShortPath.Miles, 1)
        Assert.Equal(30022.6, LongPath.Kilometers, 1)
        Assert.Equal(90, ShortPath.Bearing)
        Assert.Equal(270, LongPath.Bearing)

        ' West of the start: Atan2's negative angle comes back as 270
        B.LongitudeDegrees = -90
        Calculate(A, B, ShortPath, LongPath)
        Assert.Equal(270, ShortPath.Bearing)
        Assert.Equal(90, LongPath.Bearing)
    End Sub

End Class
