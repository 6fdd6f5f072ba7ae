' Drives the real ConverterForm as a user would: boxes through Controls, Focus() runs a box's
' GotFocus handler, PerformClick() on "convert to INC", then the labels are read.
Public Class ConverterFormTests
    Implements IDisposable
    Private ReadOnly form As New converterStamm.ConverterForm()

    Public Sub New()
        ' Showing the form makes its boxes visible, so Focus() can move focus to them and their
        ' GotFocus handlers actually run.
        form.Show()
    End Sub

    Private Function Box(name As String) As Control
        ' Looks a box up by its Name among the form's direct children; a name that is not there
        ' gives Nothing, and the test then fails on the cast or on reading .Text.
        Return form.Controls(name)
    End Function

    Private Sub Convert(latitude As String, longitude As String)
        ' Each box is focused before it is filled, because focusing a coordinate box clears that
        ' side, which would wipe text typed beforehand.
        Box("lat").Focus()
        Box("lat").Text = latitude
        Box("lon").Focus()
        Box("lon").Text = longitude
        ClickConvert()
    End Sub

    Private Sub ClickConvert()
        CType(Box("converta"), Button).PerformClick()
    End Sub

    Private Sub AssertBackAtDefaultPoint()
        ' Ranges rather than exact text, since the round trip through sector, minutes and radius
        ' need not reproduce every printed digit.
        Assert.InRange(Val(Box("lat").Text), 18.9296, 18.9298)
        Assert.InRange(Val(Box("lon").Text), 72.83, 72.8302)
    End Sub

    <Fact>
    Public Sub StartShowsCityPoleDateAndLabel()
        Assert.Equal("Indian National Code INC", Box("cityLabel").Text)
        Assert.Contains("28.6329", Box("poleLatLabel").Text)
        Assert.Contains("77.2196", Box("poleLonLabel").Text)
        Assert.Equal(CStr(Today), Box("dia").Text)
        Assert.Equal("1", Box("Label18").Text)
        Assert.Equal({"18.9297", "72.8301"}, {Box("lat").Text, Box("lon").Text})
    End Sub

    <Fact>
    Public Sub ClockShowsTheCurrentTime()
        ' Pumps window messages for 1.5 seconds so that pending updates reach the clock label
        ' before it is read.
        Dim until = Now.AddSeconds(1.5)
        While Now < until
            Application.DoEvents()
        End While
        Dim shown = Date.Parse(Box("hora").Text)
        Assert.InRange((Now - shown).TotalSeconds, -1, 2)
    End Sub

    <Fact>
    Public Sub DecimalToInc()
        Convert("18.9297", "72.8301")
        ' Worked numbers: 0.9297 × 60 = 55.782 minutes, then 0.782 × 60 = 46.92 seconds. For
        ' longitude, 0.8301 × 60 = 49.806, then 0.806 × 60 = 48.36. Positive values carry a
        ' leading space.
        Assert.Equal({" 18", " 55", " 46.92", " 72", " 49", " 48.36"},
                     {Box("LatD").Text, Box("LatM").Text, Box("LatS").Text, Box("LonD").Text, Box("LonM").Text, Box("LonS").Text})
        ' The short code keeps only the whole parts of minutes and radius: 471.081 becomes 471 and
        ' 1167.254 becomes 1167.
        Assert.Equal({" 6", " 471.081", " 1167.254", "INC m6:471  r1167"},
                     {Box("sector").Text, Box("minutes").Text, Box("radius").Text, Box("shortcode").Text})
        Convert("40", "0")
        Assert.Equal(" 10", Box("sector").Text)
        Assert.Equal("INC m10:285  r6984", Box("shortcode").Text)
    End Sub

    <Fact>
    Public Sub DegreesMinutesSecondsToInc()
        For Each side In {"Lat", "Lon"}
            Dim values = If(side = "Lat", {"18", "55", "46.92"}, {"72", "49", "48.36"})
            Box(side & "D").Focus()
            Box(side & "D").Text = values(0)
            Box(side & "M").Text = values(1)
            Box(side & "S").Text = values(2)
        Next
        ClickConvert()
        ' 18 + 55/60 + 46.92/3600 = 18.9297, so the degree boxes lead back to the decimal point
        ' and the same short code.
        Assert.Equal(" 18.9297", Box("lat").Text)
        Assert.Equal("INC m6:471  r1167", Box("shortcode").Text)
        Convert("-33.45", "-70.6667")
        Box("LatD").Focus()
        Box("LatD").Text = "-33"
        Box("LatM").Focus()
        Box("LatM").Text = "30"
        ClickConvert()
        ' -33 degrees 30 minutes gives -33.5. Only the latitude side was refocused, so the earlier
        ' longitude must survive.
        Assert.Equal("-33.5", Box("lat").Text)
        Assert.InRange(Val(Box("lon").Text), -70.6668, -70.6666)
    End Sub

    <Fact>
    Public Sub UnderOneKilometreFromThePoleIsR0()
        Convert("28.64", "77.22")
        ' 0.79 km from the pole is under one kilometre, so the short code drops sector and
        ' minutes.
        Assert.Equal(" .79", Box("radius").Text)
        Assert.Equal("INC r0", Box("shortcode").Text)
    End Sub

    <Fact>
    Public Sub EnteringLatClearsTheLatitudeSideOnly()
        Convert("18.9297", "72.8301")
        Box("lat").Focus()
        Assert.Equal({"", "", "", "", "", ""},
                     {Box("lat").Text, Box("LatD").Text, Box("LatM").Text, Box("LatS").Text, Box("sector").Text, Box("shortcode").Text})
        Assert.Equal({"72.8301", " 72", " 49", " 48.36"},
                     {Box("lon").Text, Box("LonD").Text, Box("LonM").Text, Box("LonS").Text})
    End Sub

    <Fact>
    Public Sub DashOrEmptyDegreeBoxesReadAsZero()
        ' Minutes and the untouched seconds boxes are left as focusing made them, and 18 and 72
        ' come back as whole degrees.
        Box("LatD").Focus()
        Box("LatD").Text = "18"
        Box("LatS").Text = ""
        Box("LonD").Focus()
        Box("LonD").Text = "72"
        ClickConvert()
        Assert.Equal(" 18", Box("lat").Text)
        Assert.Equal(" 72", Box("lon").Text)
    End Sub

    <Fact>
    Public Sub IncBackToLatitudeLongitude()
        Convert("18.9297", "72.8301")
        form.reconvert()
        AssertBackAtDefaultPoint()
    End Sub

    <Fact>
    Public Sub ReconvertPutsSectorZeroOnThePole()
        ' On a fresh form, sector zero with empty minutes and radius yields the pole coordinates
        ' themselves.
        form.reconvert()
        Assert.Equal({" 28.6329", " 77.2196", "", ""},
                     {Box("lat").Text, Box("lon").Text, Box("minutes").Text, Box("radius").Text})
    End Sub

    <Fact>
    Public Sub ReconvertReadsCommasAsPoints()
        Convert("18.9297", "72.8301")
        ' Comma decimal separators must give the same point as dots.
        Box("radius").Text = "1167,254"
        Box("minutes").Text = "471,081"
        form.reconvert()
        AssertBackAtDefaultPoint()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Each test gets its own class instance, so disposing here closes that test's form window.
        form.Dispose()
    End Sub
End Class
