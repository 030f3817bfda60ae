''' <summary>
''' Converts a volume given as text in one of seven cubic units into all the others, keeping each as
''' a string. The constructor puts the input in the field picked by the option and calls the
''' matching routine, which fills the other six fields in a chain, each step reading an earlier
''' result back with Val. The current culture is invariant during the work and restored in Finally.
''' An option outside 0 to 6 leaves every field Nothing.
''' </summary>
Public Class CVolume
    ''' <summary>
    ''' Cubic inches, feet, yards, millimeters, centimeters, decimeters and meters, in that order.
    ''' </summary>
    Private mci, mcf, mcy, mcmm, mccm, mcdm, mcm As String
    Private moption As Integer

    Public Sub New(ByVal numValue As String, ByVal optionValue As Integer)
        moption = optionValue
        ' Val reads only a point as the decimal separator, so the results are written as text
        ' in the invariant culture while they are worked out.
        Dim culture As CultureInfo = CultureInfo.CurrentCulture
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Try
            ' Option 0 is cubic inches, 1 feet, 2 yards, 3 millimeters, 4 centimeters, 5
            ' decimeters and 6 meters.
            Select Case moption
                Case 0
                    mci = numValue
                    op0()
                Case 1
                    mcf = numValue
                    op1()
                Case 2
                    mcy = numValue
                    op2()
                Case 3
                    mcmm = numValue
                    op3()
                Case 4
                    mccm = numValue
                    op4()
                Case 5
                    mcdm = numValue
                    op5()
                Case 6
                    mcm = numValue
                    op6()
            End Select
        Finally
            CultureInfo.CurrentCulture = culture
        End Try
    End Sub
    ''' <summary>
    ''' Imperial units come from the input, metric ones from cubic centimeters: 1728 in³ gives 1
    ''' ft³, 1/27 yd³ and 28316.9088 cm³.
    ''' </summary>
    Private Sub op0()
        mcf = CStr(Val(mci) / 1728)
        mcy = CStr(Val(mcf) / 27)
        mccm = CStr(Val(mci) * 16.3871)
        mcmm = CStr(Val(mccm) * 1000)
        mcdm = CStr(Val(mccm) / 1000)
        mcm = CStr(Val(mcdm) / 1000)
    End Sub
    Private Sub op1()
        ' 1 ft³ gives 1728 in³ and 1/27 yd³, and the metric chain then starts from the inch text.
        mci = CStr(Val(mcf) * 1728)
        mcy = CStr(Val(mcf) / 27)
        mccm = CStr(Val(mci) * 16.3871)
        mcmm = CStr(Val(mccm) * 1000)
        mcdm = CStr(Val(mccm) / 1000)
        mcm = CStr(Val(mcdm) / 1000)
    End Sub
    Private Sub op2()
        ' Yards reach inches through feet, so 1 yd³ gives 27 ft³ and 46656 in³.
        mcf = CStr(Val(mcy) * 27)
        mci = CStr(Val(mcf) * 1728)
        mccm = CStr(Val(mci) * 16.3871)
        mcmm = CStr(Val(mccm) * 1000)
        mcdm = CStr(Val(mccm) / 1000)
        mcm = CStr(Val(mcdm) / 1000)
    End Sub
    Private Sub op3()
        mccm = CStr(Val(mcmm) / 1000)
        mcdm = CStr(Val(mccm) / 1000)
        mcm = CStr(Val(mcdm) / 1000)
        ' Going back to inches uses 0.061 per cm³, so 16.3871 cm³ gives 0.9996131 in³ rather than
        ' exactly 1.
        mci = CStr(Val(mccm) * 0.061)
        mcf = CStr(Val(mci) / 1728)
        mcy = CStr(Val(mcf) / 27)
    End Sub

    Private Sub op4()
        mcmm = CStr(Val(mccm) * 1000)
        mcdm = CStr(Val(mccm) / 1000)
        mcm = CStr(Val(mcdm) / 1000)
        mci = CStr(Val(mccm) * 0.061)
        mcf = CStr(Val(mci) / 1728)
        mcy = CStr(Val(mcf) / 27)
    End Sub
    Private Sub op5()
        mccm = CStr(Val(mcdm) * 1000)
        mcmm = CStr(Val(mccm) * 1000)
        ' Cubic meters come straight from the decimeter input, while millimeters come through the
        ' centimeter text.
        mcm = CStr(Val(mcdm) / 1000)
        mci = CStr(Val(mccm) * 0.061)
        mcf = CStr(Val(mci) / 1728)
        mcy = CStr(Val(mcf) / 27)
    End Sub

    Private Sub op6()
        ' 1 m³ gives 1000 dm³, 1000000 cm³, 1000000000 mm³ and 61000 in³.
        mcdm = CStr(Val(mcm) * 1000)
        mccm = CStr(Val(mcdm) * 1000)
        mcmm = CStr(Val(mccm) * 1000)
        mci = CStr(Val(mccm) * 0.061)
        mcf = CStr(Val(mci) / 1728)
        mcy = CStr(Val(mcf) / 27)
    End Sub

    ReadOnly Property cubicInches() As String
        Get
            cubicInches = mci
        End Get
    End Property
    ReadOnly Property cubicFoot() As String
        Get
            cubicFoot = mcf
        End Get
    End Property

    ReadOnly Property cubicYard() As String
        Get
            cubicYard = mcy
        End Get
    End Property
    ReadOnly Property cubicMillimeter() As String
        Get
            cubicMillimeter = mcmm
        End Get
    End Property
    ReadOnly Property cubicCentimeter() As String
        Get
            cubicCentimeter = mccm
        End Get
    End Property
    ReadOnly Property cubicDecimeter() As String
        Get
            cubicDecimeter = mcdm
        End Get
    End Property
    ReadOnly Property cubicMeter() As String
        Get
            cubicMeter = mcm
        End Get
    End Property

End Class
