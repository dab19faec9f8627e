''' <summary>The two location panels, the results and the home icons, through the form's handlers.</summary>
Public Class LocationPanelTests

    ''' <summary>
    ''' Typing into any one view of a location, decimal degrees, degrees-minutes-seconds or locator,
    ''' must rewrite the other two views of that panel at once, with no timer tick needed.
    ''' </summary>
    <Fact>
    Public Sub EachViewFillsTheOtherTwo()
        Dim f = StartForm()
        ' Decimal degrees, with the longitude West as the caption says
        Type(f.txtStartingLatitude, "45.5")
        Type(f.txtStartingLongitude, "122.25")
        ' 45.5 is 45 degrees plus 0.5 × 60 = 30 minutes and 0 seconds, and 122.25 is 122 degrees
        ' 15 minutes.
        Assert.Equal(" 45", f.txtStartingLatitude_Deg.Text)
        Assert.Equal(" 30", f.txtStartingLatitude_Min.Text)
        Assert.Equal("0.00", f.txtStartingLatitude_Sec.Text)
        Assert.Equal(" 122", f.txtStartingLongitude_Deg.Text)
        Assert.Equal(" 15", f.txtStartingLongitude_Min.Text)
        ' The longitude −122.25 is 57.75 from the date line, which gives field C (57.75 / 20 =
        ' 2.89), square 8 (17.75 / 2) and subsquare v (1.75 × 12 = 21). The latitude 45.5 + 90 =
        ' 135.5 gives N, 5 and m (0.5 × 24 = 12).
        Assert.Equal("CN85vm", f.txtStartingLocator.Text)

        ' Degrees-minutes-seconds
        Type(f.txtEndingLatitude_Deg, "33")
        Type(f.txtEndingLatitude_Min, "52")
        Type(f.txtEndingLatitude_Sec, "4")
        ' 33 + 52/60 + 4/3600 = 33.867778, shown to six decimals.
        Assert.Equal("33.867778", f.txtEndingLatitude.Text)
        Assert.Equal("JM03au", f.txtEndingLocator.Text)

        ' Six- and four-character locators
        Type(f.txtEndingLocator, "IO91wm")
        ' A locator gives the centre of its subsquare. IO91wm starts at 51.5 North, and half of a
        ' 2.5-minute subsquare adds 1.25 minutes, giving 51.520833, or 31 minutes 15 seconds. The
        ' longitude of −0.1667 plus 2.5 minutes gives 0.125 West.
        Assert.Equal("51.520833", f.txtEndingLatitude.Text)
        Assert.Equal(" 31", f.txtEndingLatitude_Min.Text)
        Assert.Equal("15.00", f.txtEndingLatitude_Sec.Text)
        Assert.Equal("0.125", f.txtEndingLongitude.Text)
        Assert.Equal("West", f.btnEndingEW.Text)
        Type(f.txtEndingLocator, "JO65")
        ' A four-character locator gives the centre of its square, which is one degree of latitude
        ' by two of longitude. JO65 starts at 55 North and 12 East, so the centre is 55.5 and
        ' 13.0, and the button turns East because the value is positive.
        Assert.Equal("55.5", f.txtEndingLatitude.Text)
        Assert.Equal("13.0", f.txtEndingLongitude.Text)
        Assert.Equal("East", f.btnEndingEW.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' A five-character locator empties all eight number boxes of its panel. The pink shows only
    ''' after a tick, and a valid locator reads back as white.
    ''' </summary>
    <Fact>
    Public Sub InvalidLocatorEmptiesNumberBoxesAndTurnsPink()
        Dim f = StartForm()
        Type(f.txtStartingLocator, "JO65ha")
        Tick(f)
        Assert.Equal(Color.White, f.txtStartingLocator.BackColor)
        Type(f.txtStartingLocator, "JO65h")
        Tick(f)
        Assert.Equal(Color.LightPink, f.txtStartingLocator.BackColor)
        For Each Box In {f.txtStartingLatitude, f.txtStartingLatitude_Deg, f.txtStartingLatitude_Min, f.txtStartingLatitude_Sec,
                         f.txtStartingLongitude, f.txtStartingLongitude_Deg, f.txtStartingLongitude_Min, f.txtStartingLongitude_Sec}
            Assert.Equal("", Box.Text)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub HemisphereButtonsFlipTheValueAndRedrawAllViews()
        Dim f = StartForm()
        Type(f.txtEndingLatitude, "45.5")
        Type(f.txtEndingLongitude, "10.5")
        Assert.Equal("IN45sm", f.txtEndingLocator.Text)
        ' South makes the latitude −45.5, which is 44.5 above the South Pole and gives IE44sm. The
        ' box still shows 45.5 without a sign.
        f.btnEndingNS.PerformClick()
        Assert.Equal("South", f.btnEndingNS.Text)
        Assert.Equal("45.5", f.txtEndingLatitude.Text)
        Assert.Equal(" 45", f.txtEndingLatitude_Deg.Text)
        Assert.Equal("IE44sm", f.txtEndingLocator.Text)
        ' East turns −10.5 into 10.5, which is 190.5 from the date line: field J, square 5 and
        ' subsquare g (0.5 × 12 = 6).
        f.btnEndingEW.PerformClick()
        Assert.Equal("East", f.btnEndingEW.Text)
        Assert.Equal("JE54gm", f.txtEndingLocator.Text)
        f.btnEndingNS.PerformClick()
        Assert.Equal("North", f.btnEndingNS.Text)
        Assert.Equal("JN55gm", f.txtEndingLocator.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub HemisphereStaysForValuesUnderOneDegree()
        Dim f = StartForm()
        ' Decimal degrees, London West of Greenwich: the first key "0" and the rest keep West
        Type(f.txtStartingLatitude, "51.5074")
        Type(f.txtStartingLongitude, "0")
        Type(f.txtStartingLongitude, "0.1278")
        Assert.Equal("West", f.btnStartingEW.Text)
        Assert.Equal("IO91wm", f.txtStartingLocator.Text)

        ' The button moves the point East and back West, and a later key keeps West
        f.btnStartingEW.PerformClick()
        Assert.Equal("East", f.btnStartingEW.Text)
        ' 0.1278 East is 180.1278 from the date line, which gives field J, square 0 and subsquare
        ' b (0.1278 × 12 = 1.5).
        Assert.Equal("JO01bm", f.txtStartingLocator.Text)
        f.btnStartingEW.PerformClick()
        Assert.Equal("West", f.btnStartingEW.Text)
        Type(f.txtStartingLongitude, "0.1278")
        Assert.Equal("West", f.btnStartingEW.Text)
        Assert.Equal("IO91wm", f.txtStartingLocator.Text)

        ' Degrees-minutes-seconds with 0 whole degrees West
        Type(f.txtEndingLatitude_Deg, "51")
        Type(f.txtEndingLatitude_Min, "30")
        Type(f.txtEndingLatitude_Sec, "26")
        Type(f.txtEndingLongitude_Deg, "0")
        Type(f.txtEndingLongitude_Min, "7")
        Type(f.txtEndingLongitude_Sec, "39")
        Assert.Equal("West", f.btnEndingEW.Text)
        Assert.Equal("IO91wm", f.txtEndingLocator.Text)
        ' 51°30'26" and 0°7'39" West (0.1275) lie well under a tenth of a mile from the starting
        ' point, so the distance shows 0.0.
        Tick(f)
        Assert.Equal("0.0", f.lblDistance_Short.Text)

        ' South below one degree, kept when the other axis is typed in degrees-minutes-seconds
        f.btnEndingNS.PerformClick()
        Type(f.txtEndingLatitude, "0.5")
        Type(f.txtEndingLongitude_Sec, "39")
        Assert.Equal("South", f.btnEndingNS.Text)
        ' 0.5 South is 89.5 above the South Pole, giving field I, square 9 and subsquare m, with
        ' the longitude still 0.1275 West.
        Assert.Equal("II99wm", f.txtEndingLocator.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ResultsShowOnlyWhileBothLocatorsAreValid()
        Dim f = StartForm()
        Type(f.txtStartingLocator, "IO91wm")
        Tick(f)
        Assert.Equal("", f.lblDistance_Short.Text)
        Type(f.txtEndingLocator, "FN31pr")
        Tick(f)
        Assert.Equal("3,364.5", f.lblDistance_Short.Text)
        Assert.Equal("289", f.lblBearing_Short.Text)
        ' The long path goes the other way round the globe. Its bearing is the short one minus 180
        ' (289 − 180 = 109), and the two distances add up to one circumference: 3,364.5 + 21,509.0
        ' = 24,873.5 miles.
        Assert.Equal("21,509.0", f.lblDistance_Long.Text)
        Assert.Equal("109", f.lblBearing_Long.Text)
        ' One square on both sides, then its antipode: a distance, not NaN
        Type(f.txtStartingLocator, "JJ55")
        Type(f.txtEndingLocator, "JJ55")
        Tick(f)
        Assert.Equal("0.0", f.lblDistance_Short.Text)
        Type(f.txtEndingLocator, "AI54")
        Tick(f)
        ' AI54 centres on 5.5 South, 169 West, the antipode of JJ55 at 5.5 North, 11 East. The
        ' short path is therefore half the circumference: 24,873.5 / 2 = 12,436.75.
        Assert.Equal("12,436.8", f.lblDistance_Short.Text)
        Type(f.txtEndingLocator, "FN3")
        Tick(f)
        For Each Result In {f.lblDistance_Short, f.lblBearing_Short, f.lblDistance_Long, f.lblBearing_Long}
            Assert.Equal("", Result.Text)
        Next
        f.Close()
    End Sub

    ''' <summary>
    ''' Right-clicking a home icon saves that panel's point as home and shows the saved note.
    ''' Left-clicking an icon loads home into its panel.
    ''' </summary>
    <Fact>
    Public Sub HomeIconsSaveAndRecallTheHomeLocation()
        Dim f = StartForm()
        Type(f.txtStartingLocator, "JO65ha")
        MouseDown(f.picStartingHome, MouseButtons.Right)
        Assert.True(f.lblHomeSaved_Starting.Visible)
        ' The centre of JO65ha is 55 + 1.25 minutes = 55.020833 North and 12 + 35 + 2.5 minutes =
        ' 12.625 East. FreshSettings proves the value was saved, not only held in memory.
        Assert.Equal(55.020833, FreshSettings.HomeLatitude, 6)
        Assert.Equal(12.625, FreshSettings.HomeLongitude, 6)
        Tick(f)
        Assert.True(f.lblHomeSaved_Starting.Visible)
        ' MsgStartTime is private, so it is set by reflection four seconds in the past instead of
        ' waiting. The note stays up one tick after saving and is gone once that much time has
        ' passed.
        SetField(f, "MsgStartTime", Now.AddSeconds(-4))
        Tick(f)
        Assert.False(f.lblHomeSaved_Starting.Visible)

        MouseDown(f.picEndingHome, MouseButtons.Left)
        Assert.Equal("JO65ha", f.txtEndingLocator.Text)
        Assert.Equal("55.020833", f.txtEndingLatitude.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' While no home is saved (StartForm sets both coordinates to −999), the button leaves UseHome
    ''' off and shows yellow. Once a home is saved, the button turns UseHome on (light green) and
    ''' off again (silver).
    ''' </summary>
    <Fact>
    Public Sub HomeButtonTogglesUseHomeWhichFillsTheNextStart()
        Dim f = StartForm()
        f.tsbtnUseHome.PerformClick()
        Tick(f)
        Assert.False(Settings.UseHome)
        Assert.Equal(Color.Yellow, f.tsbtnUseHome.BackColor)

        Type(f.txtStartingLocator, "JO65ha")
        MouseDown(f.picStartingHome, MouseButtons.Right)
        f.tsbtnUseHome.PerformClick()
        Assert.True(FreshSettings.UseHome)
        Assert.Equal(Color.LightGreen, f.tsbtnUseHome.BackColor)
        f.Close()

        ' StartFormAsSaved keeps the saved settings, so the new form opens with home filled into
        ' the starting panel.
        f = StartFormAsSaved()
        Assert.Equal("JO65ha", f.txtStartingLocator.Text)
        Assert.Equal("East", f.btnStartingEW.Text)
        f.tsbtnUseHome.PerformClick()
        Assert.False(FreshSettings.UseHome)
        Assert.Equal(Color.Silver, f.tsbtnUseHome.BackColor)
        f.Close()
    End Sub

    <Fact>
    Public Sub KeyFiltersAllowOnlyWhatEachBoxTakes()
        Dim f = StartForm()
        ' The degree box takes digits but refuses '.', the minutes box refuses '-', the seconds
        ' box takes '.', and the decimal box takes digits but refuses letters.
        Assert.Equal("7"c, KeyPress(f.txtEndingLatitude_Deg, "7"c))
        Assert.Equal(Nothing, KeyPress(f.txtEndingLatitude_Deg, "."c))
        Assert.Equal(Nothing, KeyPress(f.txtStartingLongitude_Min, "-"c))
        Assert.Equal("."c, KeyPress(f.txtStartingLatitude_Sec, "."c))
        Assert.Equal("3"c, KeyPress(f.txtEndingLongitude, "3"c))
        Assert.Equal(Nothing, KeyPress(f.txtEndingLongitude, "a"c))

        Dim Typed As String = ""
        For Each Key As Char In "ab12CD"
            ' The caret is placed where each key will land, and the text is written back after the
            ' key, so the filter sees the box as it would while a user types. Letters come back
            ' upper case in the first two places and lower case in the last two.
            f.txtStartingLocator.SelectionStart = Typed.Length
            Typed &= KeyPress(f.txtStartingLocator, Key)
            f.txtStartingLocator.Text = Typed
        Next
        Assert.Equal("AB12cd", Typed)
        f.Close()
    End Sub

End Class
