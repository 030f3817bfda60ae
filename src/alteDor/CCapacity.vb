''' <summary>
''' Converts one volume amount, given as text in a chosen unit, into thirteen other US customary and
''' metric units, all worked out once in the constructor and then read through read-only properties.
''' The constructor stores the input in the field for the chosen unit and calls the matching opN
''' routine, which fills every other field in a fixed order by parsing earlier results back with
''' Val. The customary units are linked through pint and quart, and the metric units meet them only
''' through the fluid ounce at 29.57 milliliters each. The thread's culture is switched to invariant
''' during the work and restored afterward.
''' </summary>
Public Class CCapacity
    ''' <summary>
    ''' Each unit field holds its amount as text; the input unit's field keeps the caller's string
    ''' exactly as given, while the others hold Doubles converted to text.
    ''' </summary>
    Private mTeaspoon As String
    Private mTablespoon As String
    Private mFluidOunce As String
    Private mCup As String
    Private mPint As String
    Private mQuart As String
    Private mGallon As String
    Private mPeck As String
    Private mBushel As String
    Private mBarrel As String
    Private mMilliliter As String
    Private mCentiliter As String
    Private mDeciliter As String
    Private mLiter As String
    ''' <summary>
    ''' Index of the input unit, from 0 for teaspoon to 13 for liter, in the order of the Select
    ''' Case; it is not read again after construction.
    ''' </summary>
    Private mOption As Integer

    ''' <summary>
    ''' Val reads only the leading numeric part, so "2 cups" converts as 2; text such as "abc" is
    ''' stored unchanged as the input unit while every derived unit becomes 0.
    ''' </summary>
    Sub New(ByVal numValue As String, ByVal optionValue As Integer)
        mOption = optionValue
        ' Val reads only a point as the decimal separator, so the results are written as text
        ' in the invariant culture while they are worked out.
        Dim culture As CultureInfo = CultureInfo.CurrentCulture
        ' The change applies to the current thread, so other code running on that thread during
        ' the conversion also sees the invariant culture.
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Try
            ' An optionValue outside 0 to 13 matches no case, so no conversion runs and every
            ' property returns Nothing.
            Select Case mOption
                Case 0 : mTeaspoon = numValue : op0()
                Case 1 : mTablespoon = numValue : op1()
                Case 2 : mFluidOunce = numValue : op2()
                Case 3 : mCup = numValue : op3()
                Case 4 : mPint = numValue : op4()
                Case 5 : mQuart = numValue : op5()
                Case 6 : mGallon = numValue : op6()
                Case 7 : mPeck = numValue : op7()
                Case 8 : mBushel = numValue : op8()
                Case 9 : mBarrel = numValue : op9()
                Case 10 : mMilliliter = numValue : op10()
                Case 11 : mCentiliter = numValue : op11()
                Case 12 : mDeciliter = numValue : op12()
                Case 13 : mLiter = numValue : op13()
            End Select
        Finally
            ' Runs even if a conversion throws, so the caller's culture is put back in every case.
            CultureInfo.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>
    ''' Example: "6" teaspoons gives 2 tablespoons, 0.125 cup, 0.0625 pint, 0.03125 quart and 1
    ''' fluid ounce, then about 29.57 milliliters and 0.02957 liter.
    ''' </summary>
    Private Sub op0()
        'Converting from Teaspoon
        mTablespoon = Val(mTeaspoon) / 3.0
        mCup = Val(mTablespoon) / 16.0
        mPint = Val(mCup) / 2.0
        mQuart = Val(mPint) / 2.0
        ' Fluid ounces are taken from the pint at 16 per pint, not from the teaspoon directly, so
        ' they depend on the whole chain above.
        mFluidOunce = Val(mPint) * 16.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        ' At 31 gallons per barrel, 6 teaspoons give 0.0078125 gallon and about 0.000252 barrel.
        mBarrel = Val(mGallon) / 31.0
        ' The only bridge from customary to metric is fluid ounces times 29.57; centiliters,
        ' deciliters and liters then follow by repeated division by 10.
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    ''' <summary>
    ''' Follows the same chain as op0, except that teaspoons are multiplied out by 3 and cups come
    ''' straight from the input tablespoons.
    ''' </summary>
    Private Sub op1()
        'Converting from Tablespoon
        mTeaspoon = Val(mTablespoon) * 3.0
        mCup = Val(mTablespoon) / 16.0
        mPint = Val(mCup) / 2.0
        mQuart = Val(mPint) / 2.0
        mFluidOunce = Val(mPint) * 16.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    ''' <summary>
    ''' The pint is found first so that cups, spoons and quarts can follow from it, while
    ''' milliliters come directly from the input.
    ''' </summary>
    Private Sub op2()
        'Converting from FluidOunce
        mPint = Val(mFluidOunce) / 16.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mQuart = Val(mPint) / 2.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
        ' Uses the input fluid ounces directly, so 1 fluid ounce gives 29.57 milliliters and
        ' 0.02957 liter.
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    ''' <summary>
    ''' Spoons are filled downward by factors of 16 and 3, and pints upward by 2, before the shared
    ''' pint chain runs.
    ''' </summary>
    Private Sub op3()
        'Converting from Cup
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mPint = Val(mCup) / 2.0
        mQuart = Val(mPint) / 2.0
        mFluidOunce = Val(mPint) * 16.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    Private Sub op4()
        'Converting from Pint
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mQuart = Val(mPint) / 2.0
        mFluidOunce = Val(mPint) * 16.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    ''' <summary>
    ''' Example: "1" quart gives 2 pints, 4 cups, 32 fluid ounces, 0.125 peck and 0.25 gallon.
    ''' </summary>
    Private Sub op5()
        'Converting from Quart
        mPint = Val(mQuart) * 2.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mFluidOunce = Val(mPint) * 16.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    ''' <summary>
    ''' Example: "1" gallon gives 4 quarts, 8 pints, 16 cups, 256 tablespoons, 768 teaspoons, 128
    ''' fluid ounces, 0.5 peck and 0.125 bushel.
    ''' </summary>
    Private Sub op6()
        'Converting from Gallon
        mQuart = Val(mGallon) * 4.0
        mPint = Val(mQuart) * 2.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mFluidOunce = Val(mPint) * 16.0
        mPeck = Val(mQuart) / 8.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    ''' <summary>
    ''' A peck is 8 quarts, so "1" gives 8 quarts and 2 gallons; bushels come straight from the peck
    ''' at 4 pecks per bushel.
    ''' </summary>
    Private Sub op7()
        'Converting from Peck
        mQuart = Val(mPeck) * 8.0
        mGallon = Val(mQuart) / 4.0
        mPint = Val(mQuart) * 2.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mFluidOunce = Val(mPint) * 16.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    ''' <summary>
    ''' At 4 pecks per bushel, "1" bushel becomes 4 pecks, 32 quarts and 8 gallons before the pint
    ''' chain runs.
    ''' </summary>
    Private Sub op8()
        'Converting from Bushel
        mPeck = Val(mBushel) * 4.0
        mQuart = Val(mPeck) * 8.0
        mGallon = Val(mQuart) / 4.0
        mPint = Val(mQuart) * 2.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mFluidOunce = Val(mPint) * 16.0
        mBarrel = Val(mGallon) / 31.0
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    ''' <summary>
    ''' Example: "1" barrel gives 31 gallons, 124 quarts, 15.5 pecks, 3.875 bushels, 248 pints and
    ''' 3968 fluid ounces, which is about 117333.76 milliliters.
    ''' </summary>
    Private Sub op9()
        'Converting from Barrel
        mGallon = Val(mBarrel) * 31.0
        mQuart = Val(mGallon) * 4.0
        mPeck = Val(mQuart) / 8.0
        mBushel = Val(mPeck) / 4.0
        mPint = Val(mQuart) * 2.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mFluidOunce = Val(mPint) * 16.0
        mMilliliter = Val(mFluidOunce) * 29.57
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
    End Sub

    ''' <summary>
    ''' Metric inputs run in the opposite direction: metric units are scaled by 10 first, then fluid
    ''' ounces come from milliliters divided by 29.57, and the customary units follow from the pint.
    ''' </summary>
    Private Sub op10()
        'Converting from Milliliter
        mCentiliter = Val(mMilliliter) / 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
        ' Dividing by the same 29.57 used in the customary routines means 29.57 milliliters gives
        ' 1 fluid ounce, 0.0625 pint and 0.125 cup.
        mFluidOunce = Val(mMilliliter) / 29.57
        mPint = Val(mFluidOunce) / 16.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mQuart = Val(mPint) / 2.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
    End Sub

    ''' <summary>
    ''' Milliliters are found first, at 10 per centiliter, because the fluid ounce step reads
    ''' milliliters.
    ''' </summary>
    Private Sub op11()
        'Converting from Centiliter
        mMilliliter = Val(mCentiliter) * 10.0
        mDeciliter = Val(mCentiliter) / 10.0
        mLiter = Val(mDeciliter) / 10.0
        mFluidOunce = Val(mMilliliter) / 29.57
        mPint = Val(mFluidOunce) / 16.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mQuart = Val(mPint) / 2.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
    End Sub

    ''' <summary>
    ''' Reaches milliliters through centiliters, in two steps of 10, before crossing over to fluid
    ''' ounces.
    ''' </summary>
    Private Sub op12()
        'Converting from Deciliter
        mCentiliter = Val(mDeciliter) * 10.0
        mMilliliter = Val(mCentiliter) * 10.0
        mLiter = Val(mDeciliter) / 10.0
        mFluidOunce = Val(mMilliliter) / 29.57
        mPint = Val(mFluidOunce) / 16.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mQuart = Val(mPint) / 2.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
    End Sub

    ''' <summary>
    ''' Example: "1" liter gives 1000 milliliters, about 33.82 fluid ounces, 2.11 pints, 1.057
    ''' quarts and 0.264 gallon.
    ''' </summary>
    Private Sub op13()
        'Converting from Liter
        mDeciliter = Val(mLiter) * 10.0
        mCentiliter = Val(mDeciliter) * 10.0
        mMilliliter = Val(mCentiliter) * 10.0
        mFluidOunce = Val(mMilliliter) / 29.57
        mPint = Val(mFluidOunce) / 16.0
        mCup = Val(mPint) * 2.0
        mTablespoon = Val(mCup) * 16.0
        mTeaspoon = Val(mTablespoon) * 3.0
        mQuart = Val(mPint) / 2.0
        mPeck = Val(mQuart) / 8.0
        mGallon = Val(mQuart) / 4.0
        mBushel = Val(mPeck) / 4.0
        mBarrel = Val(mGallon) / 31.0
    End Sub

#Region "Properties"

    ''' <summary>
    ''' Each property returns the text stored by the constructor; the input unit returns numValue as
    ''' given, and with an out-of-range option every property returns Nothing.
    ''' </summary>
    Public ReadOnly Property teaspoon() As String
        Get
            teaspoon = mTeaspoon
        End Get
    End Property

    Public ReadOnly Property tablespoon() As String
        Get
            tablespoon = mTablespoon
        End Get
    End Property

    Public ReadOnly Property fluidOunce() As String
        Get
            fluidOunce = mFluidOunce
        End Get
    End Property

    Public ReadOnly Property cup() As String
        Get
            cup = mCup
        End Get
    End Property

    Public ReadOnly Property pint() As String
        Get
            pint = mPint
        End Get
    End Property

    Public ReadOnly Property quart() As String
        Get
            quart = mQuart
        End Get
    End Property

    Public ReadOnly Property gallon() As String
        Get
            gallon = mGallon
        End Get
    End Property

    Public ReadOnly Property peck() As String
        Get
            peck = mPeck
        End Get
    End Property

    Public ReadOnly Property bushel() As String
        Get
            bushel = mBushel
        End Get
    End Property

    Public ReadOnly Property barrel() As String
        Get
            barrel = mBarrel
        End Get
    End Property

    Public ReadOnly Property milliliter() As String
        Get
            milliliter = mMilliliter
        End Get
    End Property

    Public ReadOnly Property centiliter() As String
        Get
            centiliter = mCentiliter
        End Get
    End Property

    Public ReadOnly Property deciliter() As String
        Get
            deciliter = mDeciliter
        End Get
    End Property

    ''' <summary>
    ''' Like the other unit properties it has no setter, so converting a new amount needs a new
    ''' CCapacity.
    ''' </summary>
    Public ReadOnly Property liter() As String
        Get
            liter = mLiter
        End Get
    End Property

#End Region

End Class
