''' <summary>
''' Converts one mass, given as text in a unit chosen by an integer code (0 grain to 7 metric ton),
''' into all eight units and returns each result as text. The constructor stores the input in that
''' unit's field and calls the matching routine, which fills the other seven fields. Each routine
''' works as a chain: every step reads, through Val, a field that an earlier step wrote, so the
''' order of steps matters. A code outside 0 to 7 matches no case and leaves every unit field
''' Nothing.
''' </summary>
Public Class CMass

#Region " Variable Declarations "
    Private mGrain As String
    Private mOunce As String
    Private mPound As String
    Private mShortTon As String
    Private mLongTon As String
    Private mGram As String
    Private mKilogram As String
    Private mMetricTon As String
    Private mOption As Integer
#End Region

    ''' <summary>
    ''' numValue is read with Val, so text with no leading number, such as "abc", counts as 0 and
    ''' every other unit becomes 0.
    ''' </summary>
    Public Sub New(ByVal numValue As String, ByVal optionValue As Integer)

        mOption = optionValue

        ' Val reads only a point as the decimal separator, so the results are written as text
        ' in the invariant culture while they are worked out.
        Dim culture As CultureInfo = CultureInfo.CurrentCulture
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Try
            Select Case mOption
                Case 0 'grain
                    Me.mGrain = numValue
                    op0()
                Case 1
                    Me.mOunce = numValue
                    op1()
                Case 2
                    Me.mPound = numValue
                    op2()
                Case 3
                    Me.mShortTon = numValue
                    op3()
                Case 4
                    Me.mLongTon = numValue
                    op4()
                Case 5
                    Me.mGram = numValue
                    op5()
                Case 6
                    Me.mKilogram = numValue
                    op6()
                Case 7
                    Me.mMetricTon = numValue
                    op7()
            End Select
        Finally
            ' Because this runs in Finally, the caller's culture comes back even when a conversion
            ' throws.
            CultureInfo.CurrentCulture = culture
        End Try

    End Sub


    Private Sub op0() 'grain

        ' Grams come from ounces at 28.349 g per ounce, and kilograms and metric tons come from
        ' grams in steps of 1000. The pound step must run before both ton steps, because they read
        ' mPound.
        mOunce = Val(mGrain) / 437.5
        mPound = Val(mOunce) / 16
        mShortTon = Val(mPound) / 2000
        mLongTon = Val(mPound) / 2240
        mGram = Val(mOunce) * 28.349
        mKilogram = Val(mGram) / 1000
        mMetricTon = Val(mKilogram) / 1000

    End Sub

    Private Sub op1() 'ounce

        mGrain = Val(mOunce) * 437.5
        mPound = Val(mOunce) / 16
        mShortTon = Val(mPound) / 2000
        mLongTon = Val(mPound) / 2240
        mGram = Val(mOunce) * 28.349
        mKilogram = Val(mGram) / 1000
        mMetricTon = Val(mKilogram) / 1000

    End Sub

    Private Sub op2() 'pound

        ' For an input of "1" pound: 16 ounces, 7000 grains, 0.0005 short ton, 16 × 28.349 =
        ' 453.584 grams, 0.453584 kilogram and 0.000453584 metric ton.
        mOunce = Val(mPound) * 16
        mGrain = Val(mOunce) * 437.5
        mShortTon = Val(mPound) / 2000
        mLongTon = Val(mPound) / 2240
        mGram = Val(mOunce) * 28.349
        mKilogram = Val(mGram) / 1000
        mMetricTon = Val(mKilogram) / 1000
    End Sub

    Private Sub op3() 'shortTon
        ' Long tons are reached through pounds, so 1 short ton gives 2000 pounds and 2000 / 2240 ≈
        ' 0.893 long ton.
        mPound = Val(mShortTon) * 2000
        mOunce = Val(mPound) * 16
        mGrain = Val(mOunce) * 437.5
        mLongTon = Val(mPound) / 2240
        mGram = Val(mOunce) * 28.349
        mKilogram = Val(mGram) / 1000
        mMetricTon = Val(mKilogram) / 1000
    End Sub

    Private Sub op4() 'long ton
        mPound = Val(mLongTon) * 2240
        mShortTon = Val(mPound) / 2000
        mOunce = Val(mPound) * 16
        mGrain = Val(mOunce) * 437.5
        mGram = Val(mOunce) * 28.349
        mKilogram = Val(mGram) / 1000
        mMetricTon = Val(mKilogram) / 1000
    End Sub

    Private Sub op5() 'gram
        ' For an input of "1000" grams: 1 kilogram, 0.001 metric ton and 1000 / 28.349 ≈ 35.27
        ' ounces; the imperial units are then worked out from that ounce figure.
        mKilogram = Val(mGram) / 1000
        mMetricTon = Val(mKilogram) / 1000
        mOunce = Val(mGram) / 28.349
        mGrain = Val(mOunce) * 437.5
        mPound = Val(mOunce) / 16
        mShortTon = Val(mPound) / 2000
        mLongTon = Val(mPound) / 2240
    End Sub

    Private Sub op6() 'kilogram
        mGram = Val(mKilogram) * 1000
        mMetricTon = Val(mKilogram) / 1000
        mOunce = Val(mGram) / 28.349
        mGrain = Val(mOunce) * 437.5
        mPound = Val(mOunce) / 16
        mShortTon = Val(mPound) / 2000
        mLongTon = Val(mPound) / 2240
    End Sub

    Private Sub op7() 'metric ton
        ' Kilograms must be written first, because the gram step reads the kilogram text.
        mKilogram = Val(mMetricTon) * 1000
        mGram = Val(mKilogram) * 1000
        mOunce = Val(mGram) / 28.349
        mGrain = Val(mOunce) * 437.5
        mPound = Val(mOunce) / 16
        mShortTon = Val(mPound) / 2000
        mLongTon = Val(mPound) / 2240
    End Sub

#Region " Readonly Properties "

    ''' <summary>
    ''' The property for the unit given to the constructor returns the caller's text exactly as it
    ''' was passed, not a reformatted number.
    ''' </summary>
    ReadOnly Property grain() As String
        Get
            Return mGrain
        End Get
    End Property

    ReadOnly Property ounce() As String
        Get
            Return mOunce
        End Get
    End Property

    ReadOnly Property pound() As String
        Get
            Return mPound
        End Get
    End Property

    ReadOnly Property shortTon() As String
        Get
            Return mShortTon
        End Get
    End Property

    ReadOnly Property longTon() As String
        Get
            Return mLongTon
        End Get
    End Property

    ReadOnly Property gram() As String
        Get
            Return mGram
        End Get
    End Property

    ReadOnly Property kilogram() As String
        Get
            Return mKilogram
        End Get
    End Property

    ReadOnly Property metricTon() As String
        Get
            Return mMetricTon
        End Get
    End Property

#End Region
End Class
