''' <summary>
''' Converts one area, given as text, into eleven units of area. The constructor stores the input in
''' the field chosen by the option number and runs the matching conversion routine. That routine
''' fills every other field by multiplying or dividing fields that were already filled. Results are
''' kept as text and read back with Val at each step, so the culture stays invariant while the
''' routine runs. The read-only properties then return the stored text, and nothing changes after
''' construction.
''' </summary>
Public Class CArea

#Region "Declare Variables"
    ''' <summary>
    ''' All values are held as text, and each step reads an earlier field with Val, so a field must
    ''' be filled before any later line reads it.
    ''' </summary>
    Private mSi, mSf, mSy, mAcre, mSm, mSmm, mScm, mSmeter, mAre, mHectare, mSk As String
    ''' <summary>
    ''' Picks the input unit in the order of the Select Case: 0 square inch to 4 square mile, 5
    ''' square mm, 6 square cm, 7 square meter, 8 are, 9 hectare, 10 square km.
    ''' </summary>
    Private mOption As Integer
#End Region

#Region "Legend"
    'Square Inch  = mSi
    'Square Feet  = mSf
    'Square yards = mSy
    'Acre         = mAcre
    'Square Mile  = mSm
    'Square mm    = mSmm
    'Square cm    = mScm
    'Square meter = mSmeter
    'Square km    = mSk
#End Region

    ''' <summary>
    ''' An option outside 0 to 10 matches no case, so every field stays Nothing. The input text is
    ''' stored unchanged, so the property for the input unit returns exactly what was passed. Text
    ''' that is not a number is read by Val as its leading number, or 0.
    ''' </summary>
    Sub New(ByVal numValue As String, ByVal optionValue As Integer)
        mOption = optionValue

        ' Val reads only a point as the decimal separator, so the results are written as text
        ' in the invariant culture while they are worked out.
        Dim culture As CultureInfo = CultureInfo.CurrentCulture
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Try
            Select Case mOption
                Case 0
                    mSi = numValue
                    op0()
                Case 1
                    mSf = numValue
                    op1()
                Case 2
                    mSy = numValue
                    op2()
                Case 3
                    mAcre = numValue
                    op3()
                Case 4
                    mSm = numValue
                    op4()
                Case 5
                    mSmm = numValue
                    op5()
                Case 6
                    mScm = numValue
                    op6()
                Case 7
                    mSmeter = numValue
                    op7()
                Case 8
                    mAre = numValue
                    op8()
                Case 9
                    mHectare = numValue
                    op9()
                Case 10
                    mSk = numValue
                    op10()
            End Select
        Finally
            ' Restoring in Finally gives the caller back its culture even if a routine throws.
            CultureInfo.CurrentCulture = culture
        End Try

    End Sub

#Region "Define Calculations"
    'Square Inch
    Private Sub op0()
        ' The imperial chain runs inch, foot, yard, acre, mile. For example, "144" gives mSf 1 and
        ' mSy 1/9.
        mSf = Val(mSi) / 144
        mSy = Val(mSf) / 9

        mAcre = Val(mSy) / 4840
        mSm = Val(mAcre) / 640

        ' The metric chain starts from square inches at 6.4516 cm² per in², so 144 in² gives
        ' 929.0304 cm², 92903.04 mm² and 0.09290304 m².
        mScm = Val(mSi) * 6.4516
        mSmm = Val(mScm) * 100
        mSmeter = Val(mScm) / 10000
        ' From square meter to are, to hectare and to square km, each step divides by 100.
        mAre = Val(mSmeter) / 100
        mHectare = Val(mAre) / 100
        mSk = Val(mHectare) / 100

    End Sub
    'Square Feet
    Private Sub op1()
        ' Square feet feeds both chains: square inches for the metric values and square yards for
        ' acres and miles.
        mSi = Val(mSf) * 144
        mSy = Val(mSf) / 9

        mAcre = Val(mSy) / 4840
        mSm = Val(mAcre) / 640

        mScm = Val(mSi) * 6.4516
        mSmm = Val(mScm) * 100
        mSmeter = Val(mScm) / 10000
        mAre = Val(mSmeter) / 100
        mHectare = Val(mAre) / 100
        mSk = Val(mHectare) / 100
    End Sub
    'Square Yards
    Private Sub op2()
        mSf = Val(mSy) * 9
        mSi = Val(mSf) * 144

        ' Acres come straight from square yards, not from mSf or mSi.
        mAcre = Val(mSy) / 4840
        mSm = Val(mAcre) / 640

        mScm = Val(mSi) * 6.4516
        mSmm = Val(mScm) * 100
        mSmeter = Val(mScm) / 10000
        mAre = Val(mSmeter) / 100
        mHectare = Val(mAre) / 100
        mSk = Val(mHectare) / 100
    End Sub

    'Acre
    Private Sub op3()
        mSy = Val(mAcre) * 4840
        mSf = Val(mSy) * 9
        ' mSi must be set here, before the metric chain reads it.
        mSi = Val(mSf) * 144

        mSm = Val(mAcre) / 640

        mScm = Val(mSi) * 6.4516
        mSmm = Val(mScm) * 100
        mSmeter = Val(mScm) / 10000
        mAre = Val(mSmeter) / 100
        mHectare = Val(mAre) / 100
        mSk = Val(mHectare) / 100


    End Sub

    'Square Mile
    Private Sub op4()
        ' 1 square mile gives 640 acres, 3,097,600 yd² and 27,878,400 ft².
        mAcre = Val(mSm) * 640
        mSy = Val(mAcre) * 4840
        mSf = Val(mSy) * 9
        mSi = Val(mSf) * 144

        mScm = Val(mSi) * 6.4516
        mSmm = Val(mScm) * 100
        mSmeter = Val(mScm) / 10000
        mAre = Val(mSmeter) / 100
        mHectare = Val(mAre) / 100
        mSk = Val(mHectare) / 100


    End Sub
    'Square mm
    Private Sub op5()
        ' 100 mm² gives 1 cm², and then 0.155 in².
        mScm = Val(mSmm) / 100
        ' 0.155 is 1/6.4516 rounded, so the imperial values from metric inputs differ slightly
        ' from the factor that op0 to op4 use the other way.
        mSi = Val(mScm) * 0.155
        mSmeter = Val(mScm) / 10000
        mAre = Val(mSmeter) / 100
        mHectare = Val(mAre) / 100
        mSk = Val(mHectare) / 100

        mSf = Val(mSi) / 144
        mSy = Val(mSf) / 9
        mAcre = Val(mSy) / 4840
        mSm = Val(mAcre) / 640

    End Sub
    'Square cm
    Private Sub op6()
        mSmm = Val(mScm) * 100
        mSi = Val(mScm) * 0.155
        mSmeter = Val(mScm) / 10000
        mAre = Val(mSmeter) / 100
        mHectare = Val(mAre) / 100
        mSk = Val(mHectare) / 100

        mSf = Val(mSi) / 144
        mSy = Val(mSf) / 9
        mAcre = Val(mSy) / 4840
        mSm = Val(mAcre) / 640

    End Sub
    'Square meter
    Private Sub op7()
        ' 1 m² gives 10000 cm², then 1550 in², then about 10.764 ft².
        mScm = Val(mSmeter) * 10000
        mSmm = Val(mScm) * 100
        mSi = Val(mScm) * 0.155
        mAre = Val(mSmeter) / 100
        mHectare = Val(mAre) / 100
        mSk = Val(mHectare) / 100

        mSf = Val(mSi) / 144
        mSy = Val(mSf) / 9
        mAcre = Val(mSy) / 4840
        mSm = Val(mAcre) / 640


    End Sub
    'Are
    Private Sub op8()
        mSmeter = Val(mAre) * 100
        mScm = Val(mSmeter) * 10000
        mSmm = Val(mScm) * 100
        mSi = Val(mScm) * 0.155
        ' Hectares come straight from the input in ares, not from square meters.
        mHectare = Val(mAre) / 100
        mSk = Val(mHectare) / 100

        mSf = Val(mSi) / 144
        mSy = Val(mSf) / 9
        mAcre = Val(mSy) / 4840
        mSm = Val(mAcre) / 640

    End Sub
    'Hectare
    Private Sub op9()
        mAre = Val(mHectare) * 100
        mSmeter = Val(mAre) * 100
        mScm = Val(mSmeter) * 10000
        mSmm = Val(mScm) * 100
        mSi = Val(mScm) * 0.155
        ' Square km comes straight from the input in hectares, without the longer chain.
        mSk = Val(mHectare) / 100

        mSf = Val(mSi) / 144
        mSy = Val(mSf) / 9
        mAcre = Val(mSy) / 4840
        mSm = Val(mAcre) / 640


    End Sub
    'Square km
    Private Sub op10()
        ' 1 km² gives 100 ha, 10000 are, 1,000,000 m² and 10^10 cm².
        mHectare = Val(mSk) * 100
        mAre = Val(mHectare) * 100
        mSmeter = Val(mAre) * 100
        mScm = Val(mSmeter) * 10000
        mSmm = Val(mScm) * 100
        mSi = Val(mScm) * 0.155

        mSf = Val(mSi) / 144
        mSy = Val(mSf) / 9
        mAcre = Val(mSy) / 4840
        mSm = Val(mAcre) / 640

    End Sub

#End Region

    'Properties
#Region "Get Properties"
    ''' <summary>
    ''' Computed values are written with invariant formatting, so they use a point as the decimal
    ''' separator. The input unit's value is returned as it was passed.
    ''' </summary>
    Public ReadOnly Property si() As String
        Get
            Return Me.mSi
        End Get
    End Property

    Public ReadOnly Property sf() As String
        Get
            Return Me.mSf
        End Get
    End Property

    Public ReadOnly Property sy() As String
        Get
            Return Me.mSy
        End Get
    End Property

    Public ReadOnly Property acre() As String
        Get
            Return Me.mAcre
        End Get
    End Property

    Public ReadOnly Property sm() As String
        Get
            Return Me.mSm
        End Get
    End Property

    Public ReadOnly Property smm() As String
        Get
            Return Me.mSmm
        End Get
    End Property

    Public ReadOnly Property scm() As String
        Get
            Return Me.mScm
        End Get
    End Property

    Public ReadOnly Property smeter() As String
        Get
            Return Me.mSmeter
        End Get
    End Property

    Public ReadOnly Property are() As String
        Get
            Return Me.mAre
        End Get
    End Property

    Public ReadOnly Property hectare() As String
        Get
            Return Me.mHectare
        End Get
    End Property

    Public ReadOnly Property sk() As String
        Get
            Return Me.mSk
        End Get
    End Property
#End Region

End Class
