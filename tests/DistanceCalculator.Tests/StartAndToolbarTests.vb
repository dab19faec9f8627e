''' <summary>The start, the settings it applies and the toolbar's buttons.</summary>
Public Class StartAndToolbarTests

    ''' <summary>
    ''' A new MySettings instance reads what Save wrote, which every FreshSettings check in these
    ''' tests relies on.
    ''' </summary>
    <Fact>
    Public Sub SettingsKeepValuesAcrossSaveAndFreshRead()
        Settings.Units = "km"
        Settings.WindowPosition = New Point(12, 34)
        Settings.Save()
        Assert.Equal("km", FreshSettings.Units)
        Assert.Equal(New Point(12, 34), FreshSettings.WindowPosition)
    End Sub

    <Fact>
    Public Sub StartShowsDonationAndSplashThenTitleWithVersion()
        ' Only the donation screen opens modally at start, so it is the single dialog that
        ' CloseDialogs closed. The splash is modeless and is no longer open once the form has
        ' shown.
        Dim f = StartForm()
        Assert.Equal(GetType(frmAboutWithDonations), Dialogs.Single().GetType())
        Assert.Equal(GetType(frmDistanceCalculator).Assembly.GetName().Version.ToString, MyVersion)
        Assert.EndsWith("(v" & MyVersion & ")", f.Text)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(o) TypeOf o Is frmSplash)
        f.Close()
    End Sub

    <Fact>
    Public Sub StartAppliesSavedUnitAndRewritesAnUnknownOne()
        Dim f = StartForm("km")
        Assert.Equal("km", f.lblUnits_Short.Text)
        Assert.Equal("km", f.lblUnits_Long.Text)
        Assert.Equal(Color.LightGreen, f.tsbtnKilometers.BackColor)
        Assert.Equal(Color.Silver, f.tsbtnMiles.BackColor)
        f.Close()

        ' An unknown unit falls back to miles, and the fallback is written to the saved settings
        ' as well.
        f = StartForm("yards")
        Assert.Equal("mi", f.lblUnits_Short.Text)
        Assert.Equal(Color.LightGreen, f.tsbtnMiles.BackColor)
        Assert.Equal("mi", FreshSettings.Units)
        f.Close()
    End Sub

    <Fact>
    Public Sub WindowPositionIsRestoredAtStartAndSavedAtClosing()
        StartForm().Close()
        ' StartForm resets the position to 0,0, so the position wanted here is saved separately,
        ' and StartFormAsSaved then starts without resetting it.
        Settings.WindowPosition = New Point(37, 42)
        Settings.Save()
        Dim f = StartFormAsSaved()
        Assert.Equal(New Point(37, 42), f.Location)
        f.Location = New Point(50, 60)
        f.Close()
        Assert.Equal(New Point(50, 60), FreshSettings.WindowPosition)
    End Sub

    <Fact>
    Public Sub AboutShowsProgramInfoAndCloses()
        Dim f = StartForm()
        ' Dialogs still holds the donation screen from the start, so it is cleared before the
        ' click.
        Dialogs.Clear()
        f.tsbtnAbout.PerformClick()
        Dim About = DirectCast(Dialogs.Single(), frmAboutWithDonations)
        Assert.Contains(MyVersion, About.lblVersion.Text)
        Assert.Equal(MyCopyright, About.lblCopyright.Text)
        ' The About form was shown modally and closed by the idle handler before PerformClick
        ' returned, so it is no longer visible.
        Assert.False(About.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub HelpShowsHowToUseAndCloses()
        Dim f = StartForm()
        Dialogs.Clear()
        f.tsbtnHelp.PerformClick()
        Dim Help = DirectCast(Dialogs.Single(), frmHelp)
        Assert.Contains("Maidenhead locator", Help.txtHelp.Text)
        Assert.False(Help.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheFormAndSavesItsPosition()
        Dim f = StartForm()
        f.Location = New Point(71, 82)
        f.tsbtnExit.PerformClick()
        ' The form is disposed after the exit button, and its closing has still saved the
        ' position.
        Assert.True(f.IsDisposed)
        Assert.Equal(New Point(71, 82), FreshSettings.WindowPosition)
    End Sub

    <Fact>
    Public Sub MinimizeMinimizesTheWindow()
        ' Not shown: with no window manager under Xvfb, a shown window would read back as Normal
        Dim f As New frmDistanceCalculator
        f.tsbtnMinimize.PerformClick()
        Assert.Equal(FormWindowState.Minimized, f.WindowState)
        f.Close()
    End Sub

    <Fact>
    Public Sub UnitButtonsSwitchLabelsAndFiguresAndSaveTheChoice()
        Dim f = StartForm()
        Type(f.txtStartingLocator, "IO91wm")
        Type(f.txtEndingLocator, "FN31pr")
        Tick(f)
        f.tsbtnKilometers.PerformClick()
        Tick(f)
        Assert.Equal("km", f.lblUnits_Short.Text)
        Assert.Equal("km", f.lblUnits_Long.Text)
        ' 3,364.5 miles is about 5,414.7 km at 1.609344 km to the mile. Short plus long, 5,414.7 +
        ' 34,615.5, is one circumference of about 40,030 km.
        Assert.Equal("5,414.7", f.lblDistance_Short.Text)
        Assert.Equal("34,615.5", f.lblDistance_Long.Text)
        Assert.Equal("km", FreshSettings.Units)
        f.tsbtnMiles.PerformClick()
        Tick(f)
        Assert.Equal("mi", f.lblUnits_Long.Text)
        Assert.Equal("21,509.0", f.lblDistance_Long.Text)
        Assert.Equal("mi", FreshSettings.Units)
        f.Close()
    End Sub

End Class
