' Handles the main window's lifetime and its area-conversion buttons. Closing the window ends the
' whole application. Each area button marks its own text box as the input by tinting it pale
' turquoise and whitening the other ten boxes. It then stores an index from 0 to 4 in opt and
' passes the input text with that index to CArea. The handler copies the CArea results into every
' box except the input one, so the typed value is left as entered.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before anything touches the controls. The day count is only
    ''' stored in daysLeft here and is not read in this file.
    ''' </summary>
    Public Sub New(ByVal days As Integer)
        MyBase.New()
        Me.InitializeComponent()
        Me.daysLeft = days
    End Sub

    ''' <summary>
    ''' The child components are released only on an explicit dispose (disposing True), not from a
    ''' finalizer. The base call runs in both cases, so the form's own resources are freed too.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private title As String = "Northwind Tools - Calc JaldeVik"

    ''' <summary>
    ''' The splash is only hidden behind this window, so closing it ends the program.
    ''' </summary>
    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Application.Exit stops the message loop for every open form, including the hidden
        ' splash, not just this one.
        Application.Exit()
    End Sub

#Region " Click Events "

    Private Sub lnkAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
     Handles lnkAbout.LinkClicked
        ' This only shows the panel; nothing in this file hides it again.
        Panel1.Visible = True
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
     Handles LinkLabel1.LinkClicked
        ' The link is marked visited before the launch, so its colour changes even if the launch
        ' that follows fails. Process.Start hands the address to whatever handler the system
        ' offers for it.
        LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.calcitconverter.example")
    End Sub

    Private Sub btSi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles btSi.Click

        ' The tint shows which box is the input. All eleven boxes are set every time, so a
        ' highlight left by an earlier button is cleared.
        Me.txtSi.BackColor = Color.PaleTurquoise
        Me.txtSf.BackColor = Color.White
        Me.txtSy.BackColor = Color.White
        Me.txtAcre.BackColor = Color.White
        Me.txtSm.BackColor = Color.White
        Me.txtSmm.BackColor = Color.White
        Me.txtScm.BackColor = Color.White
        Me.txtSmeter.BackColor = Color.White
        Me.txtAre.BackColor = Color.White
        Me.txtHectare.BackColor = Color.White
        Me.txtSk.BackColor = Color.White

        ' Index 0 tells CArea the value came from txtSi. The other buttons here use 1 to 4 for
        ' txtSf, txtSy, txtAcre and txtSm.
        opt = 0
        Dim cls = New CArea(Me.txtSi.Text, opt)

        ' Every box except txtSi receives a result, so the entered text is not replaced by a
        ' converted value.
        Me.txtSf.Text = cls.sf
        Me.txtSy.Text = cls.sy
        Me.txtAcre.Text = cls.acre
        Me.txtSm.Text = cls.sm
        Me.txtScm.Text = cls.scm
        Me.txtSmm.Text = cls.smm
        Me.txtSmeter.Text = cls.smeter
        Me.txtAre.Text = cls.are
        Me.txtHectare.Text = cls.hectare
        Me.txtSk.Text = cls.sk

        cls = Nothing
        GC.Collect()

    End Sub

    Private Sub btSf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles btSf.Click

        Me.txtSi.BackColor = Color.White
        Me.txtSf.BackColor = Color.PaleTurquoise
        Me.txtSy.BackColor = Color.White
        Me.txtAcre.BackColor = Color.White
        Me.txtSm.BackColor = Color.White
        Me.txtSmm.BackColor = Color.White
        Me.txtScm.BackColor = Color.White
        Me.txtSmeter.BackColor = Color.White
        Me.txtAre.BackColor = Color.White
        Me.txtHectare.BackColor = Color.White
        Me.txtSk.BackColor = Color.White

        ' Index 1 marks txtSf as the source. CArea's si output now goes into txtSi, while txtSf
        ' keeps what was typed.
        opt = 1
        Dim cls = New CArea(Me.txtSf.Text, opt)

        Me.txtSi.Text = cls.si
        Me.txtSy.Text = cls.sy
        Me.txtAcre.Text = cls.acre
        Me.txtSm.Text = cls.sm
        Me.txtScm.Text = cls.scm
        Me.txtSmm.Text = cls.smm
        Me.txtSmeter.Text = cls.smeter
        Me.txtAre.Text = cls.are
        Me.txtHectare.Text = cls.hectare
        Me.txtSk.Text = cls.sk

        cls = Nothing
        GC.Collect()

    End Sub

    Private Sub btSy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles btSy.Click

        Me.txtSi.BackColor = Color.White
        Me.txtSf.BackColor = Color.White
        Me.txtSy.BackColor = Color.PaleTurquoise
        Me.txtAcre.BackColor = Color.White
        Me.txtSm.BackColor = Color.White
        Me.txtSmm.BackColor = Color.White
        Me.txtScm.BackColor = Color.White
        Me.txtSmeter.BackColor = Color.White
        Me.txtAre.BackColor = Color.White
        Me.txtHectare.BackColor = Color.White
        Me.txtSk.BackColor = Color.White

        ' Me.opt and opt name the same field, so code 2 reaches CArea just as in the other
        ' handlers.
        Me.opt = 2
        Dim cls = New CArea(Me.txtSy.Text, opt)

        Me.txtSf.Text = cls.sf
        Me.txtSi.Text = cls.si
        Me.txtAcre.Text = cls.acre
        Me.txtSm.Text = cls.sm
        Me.txtScm.Text = cls.scm
        Me.txtSmm.Text = cls.smm
        Me.txtSmeter.Text = cls.smeter
        Me.txtAre.Text = cls.are
        Me.txtHectare.Text = cls.hectare
        Me.txtSk.Text = cls.sk

        cls = Nothing
        GC.Collect()

    End Sub

    Private Sub btAcre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles btAcre.Click

        Me.txtSi.BackColor = Color.White
        Me.txtSf.BackColor = Color.White
        Me.txtSy.BackColor = Color.White
        Me.txtAcre.BackColor = Color.PaleTurquoise
        Me.txtSm.BackColor = Color.White
        Me.txtSmm.BackColor = Color.White
        Me.txtScm.BackColor = Color.White
        Me.txtSmeter.BackColor = Color.White
        Me.txtAre.BackColor = Color.White
        Me.txtHectare.BackColor = Color.White
        Me.txtSk.BackColor = Color.White

        ' Code 3 sends the acre text, and txtSi takes cls.si where it was the input for btSi.
        Me.opt = 3
        Dim cls = New CArea(Me.txtAcre.Text, opt)

        Me.txtSf.Text = cls.sf
        Me.txtSy.Text = cls.sy
        Me.txtSi.Text = cls.si
        Me.txtSm.Text = cls.sm
        Me.txtScm.Text = cls.scm
        Me.txtSmm.Text = cls.smm
        Me.txtSmeter.Text = cls.smeter
        Me.txtAre.Text = cls.are
        Me.txtHectare.Text = cls.hectare
        Me.txtSk.Text = cls.sk

        cls = Nothing
        GC.Collect()

    End Sub

    Private Sub btSm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles btSm.Click

        Me.txtSi.BackColor = Color.White
        Me.txtSf.BackColor = Color.White
        Me.txtSy.BackColor = Color.White
        Me.txtAcre.BackColor = Color.White
        Me.txtSm.BackColor = Color.PaleTurquoise
        Me.txtSmm.BackColor = Color.White
        Me.txtScm.BackColor = Color.White
        Me.txtSmeter.BackColor = Color.White
        Me.txtAre.BackColor = Color.White
        Me.txtHectare.BackColor = Color.White
        Me.txtSk.BackColor = Color.White

        ' Code 4 uses txtSm as the input. txtSm is the only box not written, and the other ten
        ' receive CArea's values.
        Me.opt = 4
        Dim cls = New CArea(Me.txtSm.Text, opt)

        Me.txtSf.Text = cls.sf
        Me.txtSy.Text = cls.sy
        Me.txtAcre.Text = cls.acre
        Me.txtSi.Text = cls.si
        Me.txtScm.Text = cls.scm
        Me.txtSmm.Text = cls.smm
        Me.txtSmeter.Text = cls.smeter
        Me.txtAre.Text = cls.are
        Me.txtHectare.Text = cls.hectare
        Me.txtSk.Text = cls.sk

        cls = Nothing
        GC.Collect()

    End Sub

#End Region

End Class
