''' <summary>
''' Drives the real windows: text typed into the boxes found by name, buttons pressed with
''' PerformClick, the other boxes read back.
''' </summary>
Public Class ConverterTests

    ''' <summary>
    ''' The licence stand-in's test-only export: what IsAppValid, CheckTrialPeriod and DaysLeft answer.
    ''' </summary>
    Declare Sub PlimWareStandInSet Lib "PlimWare.dll" (ByVal isAppValid As Long, ByVal checkTrialPeriod As Long, ByVal daysLeft As Long)

    Private Shared Function Find(ByVal form As Control, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Types text into the unit's box, brings its page forward and presses its button.
    ''' </summary>
    Private Shared Sub Press(ByVal form As Form, ByVal unit As String, ByVal text As String)
        Find(form, "txt" & unit).Text = text
        Dim button As Button = CType(Find(form, "bt" & unit), Button)
        CType(button.Parent.Parent, TabControl).SelectedTab = CType(button.Parent, TabPage)
        button.PerformClick()
    End Sub

    Private Shared Function ShowMain() As frmMain
        Dim main As New frmMain(-1)
        main.Show()
        Return main
    End Function

    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        Dim onLinkClicked As MethodInfo = GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
        onLinkClicked.Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>
    ''' Each row: the unit pressed, the text typed, then box=expected pairs.
    ''' </summary>
    <Theory>
    <InlineData("Miles", "1", "Inches=63360", "Mm=1609344", "Km=1.609344")>
    <InlineData("Mm", "1000", "Inches=39.37")>
    <InlineData("Acre", "1", "Sy=4840", "Sf=43560")>
    <InlineData("Hectare", "1", "Are=100", "Smeter=10000")>
    <InlineData("Pound", "1", "Ounce=16", "Grain=7000", "Gram=453.584")>
    <InlineData("Fahrenheit", "212", "Celsius=100", "Kelvin=373.15")>
    <InlineData("Celsius", "0", "Fahrenheit=32")>
    <InlineData("Gallon", "1", "Quart=4", "Pint=8", "Teaspoon=768", "Milliliter=3784.96", "Liter=3.78496")>
    <InlineData("CubicFeet", "1", "CubicInches=1728", "CubicCM=28316.9088")>
    <InlineData("Kilo", "1", "Byte=1024", "Bit=8192")>
    Public Sub ConvertsFromThePressedUnit(ByVal unit As String, ByVal text As String, ByVal ParamArray expected() As String)
        Using main As frmMain = ShowMain()
            Press(main, unit, text)
            For Each pair As String In expected
                Dim parts() As String = pair.Split("="c)
                Assert.Equal(parts(1), Find(main, "txt" & parts(0)).Text)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Under a locale that writes decimals with a comma, each row's second result is read back from
    ''' a fractional first one.
    ''' </summary>
    <Theory>
    <InlineData("Pint", "1", "Quart=0.5", "Peck=0.0625")>
    <InlineData("Byte", "512", "Kilo=0.5", "Mega=0.00048828125")>
    <InlineData("Inches", "18", "Feet=1.5", "Yard=0.5")>
    <InlineData("Si", "648", "Sf=4.5", "Sy=0.5")>
    <InlineData("Ounce", "8", "Pound=0.5", "ShortTon=0.00025")>
    <InlineData("Fahrenheit", "36.5", "Celsius=2.5", "Kelvin=275.65")>
    <InlineData("CubicInches", "23328", "CubicFeet=13.5", "CubicYards=0.5")>
    Public Sub FractionalStepsConvertTheSameUnderACommaLocale(ByVal unit As String, ByVal text As String, ByVal ParamArray expected() As String)
        Dim culture As CultureInfo = CultureInfo.CurrentCulture
        CultureInfo.CurrentCulture = New CultureInfo("de-DE")
        Try
            ConvertsFromThePressedUnit(unit, text, expected)
        Finally
            CultureInfo.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub TextWithNoLeadingNumberConvertsAsZero()
        Using main As frmMain = ShowMain()
            Press(main, "Gallon", "")
            For Each box As Control In Find(main, "TabCapacity").Controls.OfType(Of TextBox)()
                If box.Name <> "txtGallon" Then Assert.Equal("0", box.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PressedBoxIsHighlightedAndLengthAndAreaKeepTheTypedText()
        Using main As frmMain = ShowMain()
            Press(main, "Grain", "7000")
            Press(main, "Inches", "12")
            Press(main, "Feet", "2 ft")
            Assert.Equal("2 ft", Find(main, "txtFeet").Text)
            Assert.Equal("24", Find(main, "txtInches").Text)
            Assert.Equal(Color.PaleTurquoise, Find(main, "txtFeet").BackColor)
            Assert.Equal(Color.White, Find(main, "txtInches").BackColor)
            Assert.Equal(Color.PaleTurquoise, Find(main, "txtGrain").BackColor)
            Press(main, "Sf", "9 sq ft")
            Assert.Equal("9 sq ft", Find(main, "txtSf").Text)
            Assert.Equal("1", Find(main, "txtSy").Text)
            Press(main, "Pound", "1 lb")
            Assert.Equal("1 lb", Find(main, "txtPound").Text)
            Assert.Equal(Color.White, Find(main, "txtGrain").BackColor)
        End Using
    End Sub

    ''' <summary>
    ''' Shows a fresh splash with the stand-in answering as given, pumps its timer past the twenty
    ''' ticks, and returns the windows that are visible then.
    ''' </summary>
    Private Shared Function StartSplash(ByVal isAppValid As Long, ByVal checkTrialPeriod As Long, ByVal daysLeft As Long) As Form()
        PlimWareStandInSet(isAppValid, checkTrialPeriod, daysLeft)
        Dim splash As New Form1()
        splash.Show()
        Dim until As DateTime = DateTime.Now.AddSeconds(3)
        While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToArray()
    End Function

    ''' <summary>
    ''' Closing the one window left ends the program: every form, the hidden splash too, is closed.
    ''' </summary>
    Private Shared Sub CloseAndExpectNoForms(ByVal window As Form)
        window.Close()
        Application.DoEvents()
        Assert.Equal(0, Application.OpenForms.Count)
    End Sub

    <Fact>
    Public Sub StartWithTheStandInsOwnAnswersShowsOnlyTheNag()
        Dim shown() As Form = StartSplash(0, 0, 0)
        Assert.IsType(Of nag1)(Assert.Single(shown))
        CloseAndExpectNoForms(shown(0))
    End Sub

    ''' <summary>
    ''' Paid, then a trial with 12 days left: the converter opens after the twenty ticks.
    ''' </summary>
    <Theory>
    <InlineData(1L, 0L, 0L, "Northwind Tools - Calc JaldeVik")>
    <InlineData(0L, 1L, 12L, "Northwind Tools - Calc JaldeVik  ***12 days left***")>
    Public Sub LicensedOrTrialStartOpensTheConverter(ByVal isAppValid As Long, ByVal checkTrialPeriod As Long, ByVal daysLeft As Long, ByVal caption As String)
        Dim main As frmMain = Assert.IsType(Of frmMain)(Assert.Single(StartSplash(isAppValid, checkTrialPeriod, daysLeft)))
        Assert.Equal(caption, main.Text)
        CloseAndExpectNoForms(main)
    End Sub

    <Fact>
    Public Sub AboutShowsThePanelAndTheSiteLinkIsMarkedVisited()
        Using main As frmMain = ShowMain()
            CType(Find(main, "TabStrip"), TabControl).SelectedTab = CType(Find(main, "TabMenu"), TabPage)
            ClickLink(CType(Find(main, "lnkAbout"), LinkLabel))
            Assert.True(Find(main, "Panel1").Visible)
            Dim site As LinkLabel = CType(Find(main, "LinkLabel1"), LinkLabel)
            ' Mono cannot hand a URL to the desktop, so the launch throws after the link is marked.
            Dim thrown As TargetInvocationException = Assert.Throws(Of TargetInvocationException)(Sub() ClickLink(site))
            Assert.IsType(Of Win32Exception)(thrown.InnerException)
            Assert.True(site.LinkVisited)
        End Using
    End Sub

    <Fact>
    Public Sub WorldTimeShowsItsFourPlaces()
        Using worldTime As New UCWorldTime()
            Dim places() As String = worldTime.Controls.Cast(Of Control)().Select(Function(c) c.Text).ToArray()
            Assert.Equal(New String() {"Midway Island", "Hawaii", "Alaska", "Pacific Time"}, places.Reverse().ToArray())
        End Using
    End Sub

End Class
