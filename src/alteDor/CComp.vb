''' <summary>
''' Converts one data-size figure into bits, bytes and binary multiples up to petabytes, keeping
''' every result as text. The constructor stores the given text in the field chosen by the option
''' index (0 for bit up to 6 for petabyte) and calls the matching op method. That method fills the
''' other six fields by stepping outward from that unit, each step parsing the previous field with
''' Val and multiplying or dividing by 1024, or by 8 between bit and byte. The read-only properties
''' then hand back those strings. An option outside 0 to 6 sets no field, so every property returns
''' Nothing.
''' </summary>
Public Class CComp
    Private mBit As String
    Private mByte As String
    Private mKB As String
    Private mMB As String
    Private mGB As String
    Private mTB As String
    Private mPB As String
    ''' <summary>
    ''' Unit index chosen at construction; it is stored but read only by the Select Case in the
    ''' constructor.
    ''' </summary>
    Private mOption As Integer
    Public Sub New(ByVal numValue As String, ByVal optionValue As Integer)
        mOption = optionValue
        ' Val reads only a point as the decimal separator, so the results are written as text
        ' in the invariant culture while they are worked out.
        Dim culture As CultureInfo = CultureInfo.CurrentCulture
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Try
            ' For example, option 2 with "1" makes kilobyte "1", byte "1024", bit "8192" and
            ' megabyte "0.0009765625".
            Select Case mOption
                Case 0 : mBit = numValue : op0()
                Case 1 : mByte = numValue : op1()
                Case 2 : mKB = numValue : op2()
                Case 3 : mMB = numValue : op3()
                Case 4 : mGB = numValue : op4()
                Case 5 : mTB = numValue : op5()
                Case 6 : mPB = numValue : op6()
            End Select
        Finally
            ' Runs even if a conversion throws, so the caller's culture is always put back.
            CultureInfo.CurrentCulture = culture
        End Try
    End Sub
    Public Sub op0()
        mByte = Val(mBit) / 8
        mKB = Val(mByte) / 1024
        mMB = Val(mKB) / 1024
        mGB = Val(mMB) / 1024
        mTB = Val(mGB) / 1024
        mPB = Val(mTB) / 1024
    End Sub
    Public Sub op1()
        mBit = Val(mByte) * 8
        mKB = Val(mByte) / 1024
        mMB = Val(mKB) / 1024
        mGB = Val(mMB) / 1024
        mTB = Val(mGB) / 1024
        mPB = Val(mTB) / 1024
    End Sub
    Public Sub op2()
        ' Each step reads the field just written, so any rounding in the text form of one unit
        ' carries into the next.
        mByte = Val(mKB) * 1024
        mBit = Val(mByte) * 8
        mMB = Val(mKB) / 1024
        mGB = Val(mMB) / 1024
        mTB = Val(mGB) / 1024
        mPB = Val(mTB) / 1024
    End Sub
    Public Sub op3()
        mKB = Val(mMB) * 1024
        mByte = Val(mKB) * 1024
        mBit = Val(mByte) * 8
        mGB = Val(mMB) / 1024
        mTB = Val(mGB) / 1024
        mPB = Val(mTB) / 1024
    End Sub
    Public Sub op4()
        mMB = Val(mGB) * 1024
        mKB = Val(mMB) * 1024
        mByte = Val(mKB) * 1024
        mBit = Val(mByte) * 8
        mTB = Val(mGB) / 1024
        mPB = Val(mTB) / 1024
    End Sub
    Public Sub op5()
        mGB = Val(mTB) * 1024
        mMB = Val(mGB) * 1024
        mKB = Val(mMB) * 1024
        mByte = Val(mKB) * 1024
        mBit = Val(mByte) * 8
        mPB = Val(mTB) / 1024
    End Sub
    Public Sub op6()
        mTB = Val(mPB) * 1024
        mGB = Val(mTB) * 1024
        mMB = Val(mGB) * 1024
        mKB = Val(mMB) * 1024
        mByte = Val(mKB) * 1024
        mBit = Val(mByte) * 8
    End Sub
    Public ReadOnly Property bit() As String
        Get
            Return mBit
        End Get
    End Property
    Public ReadOnly Property byt() As String
        Get
            Return mByte
        End Get
    End Property
    Public ReadOnly Property kilobyte() As String
        Get
            Return mKB
        End Get
    End Property
    Public ReadOnly Property megabyte() As String
        Get
            Return mMB
        End Get
    End Property
    Public ReadOnly Property gigabyte() As String
        Get
            Return mGB
        End Get
    End Property
    Public ReadOnly Property terabyte() As String
        Get
            Return mTB
        End Get
    End Property
    Public ReadOnly Property petabyte() As String
        Get
            Return mPB
        End Get
    End Property
End Class
