''' <summary>
''' Converts a temperature given as text in Fahrenheit, Celsius or Kelvin into the other two scales,
''' keeping all three as strings. The constructor stores the input in the field chosen by the option
''' (0 Fahrenheit, 1 Celsius, 2 Kelvin) and runs the matching routine while the culture is
''' invariant, restoring the caller's culture in Finally. Any other option leaves every field
''' Nothing.
''' </summary>
Public Class CTemp


    Private mFahren As String
    Private mCelsius As String
    Private mKelvin As String
    Private mOption As Integer

    Public Sub New(ByVal numValue As String, ByVal OptionValue As Integer)
        mOption = OptionValue
        ' Val reads only a point as the decimal separator, so the results are written as text
        ' in the invariant culture while they are worked out.
        Dim culture As CultureInfo = CultureInfo.CurrentCulture
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Try
            Select Case mOption
                Case 0
                    mFahren = numValue
                    op0()
                Case 1
                    mCelsius = numValue
                    op1()
                Case 2
                    mKelvin = numValue
                    op2()

            End Select
        Finally
            CultureInfo.CurrentCulture = culture
        End Try
    End Sub
    Private Sub op0()
        ' For 212: (212 - 32) * 5 / 9 = 100 Celsius, then Kelvin is 100 + 273.15 = 373.15, read
        ' back from the Celsius text.
        mCelsius = CStr((Val(mFahren) - 32) * 5 / 9)
        mKelvin = CStr(Val(mCelsius) + 273.15)
    End Sub
    Private Sub op1()
        mFahren = CStr(Val(mCelsius) * 9 / 5 + 32)
        mKelvin = CStr(Val(mCelsius) + 273.15)
    End Sub
    Private Sub op2()
        ' Reads the Kelvin property, which already holds the input set in the constructor; 300
        ' gives about 26.85 Celsius and about 80.33 Fahrenheit.
        mCelsius = CStr(Val(Kelvin) - 273.15)
        mFahren = CStr(Val(mCelsius) * 9 / 5 + 32)
    End Sub
    ReadOnly Property Fahrenheit() As String
        Get
            Fahrenheit = mFahren
        End Get
    End Property
    ReadOnly Property Celsius() As String
        Get
            Celsius = mCelsius
        End Get
    End Property

    ReadOnly Property Kelvin() As String
        Get
            Kelvin = mKelvin
        End Get
    End Property
End Class
