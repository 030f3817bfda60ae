''' <summary>
''' Converts one length, given as text in a unit picked by an option number, into all thirteen
''' imperial and metric units, and keeps every result as text. The constructor puts the input in
''' that unit's field and calls the matching op routine. The routine fills the other fields by
''' stepping through neighbouring units, and each step reads, with Val, the text written by the step
''' before. The imperial and metric sides meet only at inches and millimetres, using 25.4 in one
''' direction and 0.03937 in the other. The properties return the stored text, and nothing is
''' recalculated after construction.
''' </summary>
Public Class CLength

    ''' <summary>
    ''' Each field holds a number as text. A Double assigned here is turned into a string through
    ''' the current culture, which is why the constructor switches culture while the op routines
    ''' run.
    ''' </summary>
    Private mInches As String
    Private mFeet As String
    Private mYard As String
    Private mChains As String
    Private mFurlongs As String
    Private mMiles As String
    Private mMm As String
    Private mCm As String
    Private mDm As String
    Private mM As String
    Private mDam As String
    Private mHm As String
    Private mKm As String

    ''' <summary>
    ''' Options 0–5 go from inches up to miles, and options 6–12 go from millimetres up to
    ''' kilometres, in the order of the Select Case.
    ''' </summary>
    Private mOption As Integer

    ''' <summary>
    ''' Val reads the leading number of numValue and gives 0 for empty or non-numeric text, so such
    ''' input produces "0" in every derived field. The input field itself keeps numValue exactly as
    ''' it was passed.
    ''' </summary>
    Public Sub New(ByVal numValue As String, ByVal optionValue As Integer)
        mOption = optionValue
        ' Val reads only a point as the decimal separator, so the results are written as text
        ' in the invariant culture while they are worked out.
        Dim culture As CultureInfo = CultureInfo.CurrentCulture
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Try
            ' An option outside 0–12 matches no case, so every field stays Nothing and every
            ' property returns Nothing.
            Select Case mOption
                Case 0
                    mInches = numValue
                    op0()
                Case 1
                    mFeet = numValue
                    op1()
                Case 2
                    mYard = numValue
                    op2()
                Case 3
                    mChains = numValue
                    op3()
                Case 4
                    mFurlongs = numValue
                    op4()
                Case 5
                    mMiles = numValue
                    op5()
                Case 6
                    mMm = numValue
                    op6()
                Case 7
                    mCm = numValue
                    op7()
                Case 8
                    mDm = numValue
                    op8()
                Case 9
                    mM = numValue
                    op9()
                Case 10
                    mDam = numValue
                    op10()
                Case 11
                    mHm = numValue
                    op11()
                Case 12
                    mKm = numValue
                    op12()
            End Select
        Finally
            CultureInfo.CurrentCulture = culture
        End Try
    End Sub

    Private Sub op0()
        ' Each result is converted to text and then read back by the next line. Any rounding in
        ' the text form therefore carries down the chain. Example: 36 inches gives 3 feet, then 1
        ' yard, then 1/22 chain.
        mFeet = Val(mInches) / 12
        mYard = Val(mFeet) / 3
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8

        ' The metric side starts from the inches text. Example: 36 inches gives 914.4 mm, and
        ' dividing by 10 four times gives 0.9144 m.
        mMm = Val(mInches) * 25.4
        mCm = Val(mMm) / 10
        mDm = Val(mCm) / 10
        mM = Val(mDm) / 10
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10
    End Sub
    Private Sub op1()
        mInches = Val(mFeet) * 12
        ' The yard is taken from feet directly, because inches were derived from feet and are not
        ' needed on this path.
        mYard = Val(mFeet) / 3
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8

        mMm = Val(mInches) * 25.4
        mCm = Val(mMm) / 10
        mDm = Val(mCm) / 10
        mM = Val(mDm) / 10
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10
    End Sub
    Private Sub op2()
        mFeet = Val(mYard) * 3
        mInches = Val(mFeet) * 12
        ' The chain is taken from yards directly, not from feet or inches, which keeps this path
        ' short.
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8

        mMm = Val(mInches) * 25.4
        mCm = Val(mMm) / 10
        mDm = Val(mCm) / 10
        mM = Val(mDm) / 10
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10
    End Sub
    Private Sub op3()
        mYard = Val(mChains) * 22
        mFeet = Val(mYard) * 3
        mInches = Val(mFeet) * 12
        ' Furlongs and miles come from the chain input itself, while yards, feet and inches are
        ' built upward from it.
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8

        mMm = Val(mInches) * 25.4
        mCm = Val(mMm) / 10
        mDm = Val(mCm) / 10
        mM = Val(mDm) / 10
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10
    End Sub
    Private Sub op4()
        mChains = Val(mFurlongs) * 10
        mYard = Val(mChains) * 22
        mFeet = Val(mYard) * 3
        mInches = Val(mFeet) * 12
        ' Miles come straight from furlongs at 8 per mile. Inches are built by going down through
        ' chains, yards and feet.
        mMiles = Val(mFurlongs) / 8

        mMm = Val(mInches) * 25.4
        mCm = Val(mMm) / 10
        mDm = Val(mCm) / 10
        mM = Val(mDm) / 10
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10
    End Sub
    Private Sub op5()
        ' Miles is the largest imperial unit, so every other imperial value is reached by
        ' multiplying downward.
        mFurlongs = Val(mMiles) * 8
        mChains = Val(mFurlongs) * 10
        mYard = Val(mChains) * 22
        mFeet = Val(mYard) * 3
        mInches = Val(mFeet) * 12

        mMm = Val(mInches) * 25.4
        mCm = Val(mMm) / 10
        mDm = Val(mCm) / 10
        mM = Val(mDm) / 10
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10
    End Sub
    Private Sub op6()
        ' Imperial values are reached through 0.03937 inches per mm, so the two directions do not
        ' round-trip exactly. 1000 mm gives 39.37 inches, but 39.37 inches gives 999.998 mm.
        mInches = Val(mMm) * 0.03937
        mCm = Val(mMm) / 10
        mDm = Val(mCm) / 10
        mM = Val(mDm) / 10
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10

        ' Once inches are known, the imperial chain runs the same way as op0.
        mFeet = Val(mInches) / 12
        mYard = Val(mFeet) / 3
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8
    End Sub
    Private Sub op7()
        ' Millimetres are filled first because inches are derived only from millimetres.
        mMm = Val(mCm) * 10
        mInches = Val(mMm) * 0.03937
        mDm = Val(mCm) / 10
        mM = Val(mDm) / 10
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10

        mFeet = Val(mInches) / 12
        mYard = Val(mFeet) / 3
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8
    End Sub
    Private Sub op8()
        ' Decimetres go down to millimetres before inches can be worked out. Larger metric units
        ' are divided upward from the input.
        mCm = Val(mDm) * 10
        mMm = Val(mCm) * 10
        mInches = Val(mMm) * 0.03937
        mM = Val(mDm) / 10
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10

        mFeet = Val(mInches) / 12
        mYard = Val(mFeet) / 3
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8
    End Sub
    Private Sub op9()
        ' Example: 1 m gives 10 dm, 100 cm and 1000 mm, then 39.37 inches, about 3.2808 feet and
        ' about 1.0936 yards.
        mDm = Val(mM) * 10
        mCm = Val(mDm) * 10
        mMm = Val(mCm) * 10
        mInches = Val(mMm) * 0.03937
        mDam = Val(mM) / 10
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10

        mFeet = Val(mInches) / 12
        mYard = Val(mFeet) / 3
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8
    End Sub
    Private Sub op10()
        ' Every smaller metric unit is multiplied down by 10 in turn, ending at millimetres, which
        ' then feed inches.
        mM = Val(mDam) * 10
        mDm = Val(mM) * 10
        mCm = Val(mDm) * 10
        mMm = Val(mCm) * 10
        mInches = Val(mMm) * 0.03937
        mHm = Val(mDam) / 10
        mKm = Val(mHm) / 10

        mFeet = Val(mInches) / 12
        mYard = Val(mFeet) / 3
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8
    End Sub
    Private Sub op11()
        mDam = Val(mHm) * 10
        mM = Val(mDam) * 10
        mDm = Val(mM) * 10
        mCm = Val(mDm) * 10
        mMm = Val(mCm) * 10
        mInches = Val(mMm) * 0.03937
        ' Only kilometres lie above hectometres, so one division covers the upward side.
        mKm = Val(mHm) / 10

        mFeet = Val(mInches) / 12
        mYard = Val(mFeet) / 3
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8
    End Sub
    Private Sub op12()
        ' Kilometres is the largest unit, so this routine only multiplies downward. It passes
        ' through all six smaller metric units before reaching inches.
        mHm = Val(mKm) * 10
        mDam = Val(mHm) * 10
        mM = Val(mDam) * 10
        mDm = Val(mM) * 10
        mCm = Val(mDm) * 10
        mMm = Val(mCm) * 10
        mInches = Val(mMm) * 0.03937

        mFeet = Val(mInches) / 12
        mYard = Val(mFeet) / 3
        mChains = Val(mYard) / 22
        mFurlongs = Val(mChains) / 10
        mMiles = Val(mFurlongs) / 8
    End Sub

    ''' <summary>
    ''' Every property returns text. Derived values use a point as the decimal separator, whatever
    ''' culture the caller uses.
    ''' </summary>
    Public ReadOnly Property inches() As String
        Get
            Return mInches
        End Get
    End Property
    Public ReadOnly Property feet() As String
        Get
            Return mFeet
        End Get
    End Property
    Public ReadOnly Property yard() As String
        Get
            Return mYard
        End Get
    End Property
    Public ReadOnly Property chains() As String
        Get
            Return mChains
        End Get
    End Property
    Public ReadOnly Property furlongs() As String
        Get
            Return mFurlongs
        End Get
    End Property
    Public ReadOnly Property miles() As String
        Get
            Return mMiles
        End Get
    End Property
    Public ReadOnly Property milli() As String
        Get
            Return mMm
        End Get
    End Property
    Public ReadOnly Property cm() As String
        Get
            Return mCm
        End Get
    End Property
    Public ReadOnly Property dm() As String
        Get
            Return mDm
        End Get
    End Property
    Public ReadOnly Property m() As String
        Get
            Return mM
        End Get
    End Property
    Public ReadOnly Property dam() As String
        Get
            Return mDam
        End Get
    End Property
    Public ReadOnly Property hm() As String
        Get
            Return mHm
        End Get
    End Property
    Public ReadOnly Property km() As String
        Get
            Return mKm
        End Get
    End Property

End Class
