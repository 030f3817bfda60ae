Option Strict On
Option Explicit On 
Public Class Form1
    ''' <summary>
    ''' Tick counter. The splash moves on when it reaches the progress bar's Maximum.
    ''' </summary>
    Private ticks As Integer = 0
    ''' <summary>
    ''' Stays -1 when the licence is already valid, so frmMain shows no countdown.
    ''' </summary>
    Private daysLeft As Integer = -1
    Public Const PD_PRODUCT_ID As Integer = 21298
    ''' <summary>
    ''' Declare loads PlimWare.dll only at the first call. A missing DLL therefore shows up as an
    ''' exception inside Form1_Load.
    ''' </summary>
    Declare Function PlimusInit Lib "PlimWare.dll" (ByVal productId As Long) As Long
    Declare Function PlimusInitSilent Lib "PlimWare.dll" (ByVal productId As Long) As Long
    Declare Function PlimusUserLogin Lib "PlimWare.dll" () As Long
    Declare Function PlimusForgetLoginInfo Lib "PlimWare.dll" () As Long
    Declare Function PlimusChargeRequest Lib "PlimWare.dll" (ByVal actionId As Long) As Long
    Declare Function PlimusAuthRequest Lib "PlimWare.dll" (ByVal actionId As Long) As Long
    Declare Function PlimusConfirmRequest Lib "PlimWare.dll" (ByVal authCode As Long) As Long
    Declare Function PlimusIsAppValid Lib "PlimWare.dll" () As Long
    Declare Function PlimusDaysLeft Lib "PlimWare.dll" () As Long
    Declare Function PlimusCheckTrialPeriod Lib "PlimWare.dll" () As Long
    Declare Function PlimusEnterRegisterKey Lib "PlimWare.dll" () As Long
    Declare Function PlimusPurchaseSharewareContract Lib "PlimWare.dll" () As Long

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The bar moves one step a tick, so it is full (Maximum 20) at tick 20, when the switch comes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ticks = ticks + 1

        ProgressBar1.Increment(1)
        If ticks >= ProgressBar1.Maximum Then
            ' The splash is hidden rather than closed, so it stays alive while frmMain runs.
            Dim nextform As New frmMain(daysLeft)
            nextform.Show()
            Timer1.Enabled = False
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' End stops the whole process at once, without running the rest of this handler.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' end this app if PlimusInitSilent() returns 0
        If (PlimusInitSilent(PD_PRODUCT_ID) <= 0) Then
            End
        End If
        ' PlimusCheckTrialPeriod function checks/activates your 
        ' application trial period. Do not forget to set it in your
        ' Plimus workshop product
        If (PlimusIsAppValid() <= 0) Then
            ' The nag form is created on every unlicensed start, but it is shown only when the
            ' trial check fails.
            Dim keyForm As New nag1
            If (PlimusCheckTrialPeriod() <= 0) Then
                ' here we set shareware contract expired                   
                Timer1.Enabled = False
                keyForm.Show()
                ' A Hide during Load is undone when the showing ends, so it is queued until then.
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.Hide))
                Exit Sub
            Else
                ' Only trial users get a day count. CType throws OverflowException if the returned
                ' Long is outside the Integer range.
                daysLeft = CType(PlimusDaysLeft(), Integer)
            End If
        End If
        Timer1.Enabled = True
    End Sub

End Class
