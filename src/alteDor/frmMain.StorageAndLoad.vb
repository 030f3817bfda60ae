Option Strict On
Option Explicit On 
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index of the last unit clicked, 0 to 6 in the order bit, byte, kilo, mega, giga, tera, peta.
    ''' It is passed to CComp together with the text of that unit's box.
    ''' </summary>
    Private opt As Integer
    ''' <summary>
    ''' Set once by the constructor in the other partial, after InitializeComponent, and read only
    ''' by frmMain_Load, so its value is in place before the caption is built.
    ''' </summary>
    Private daysLeft As Integer

    ''' <summary>
    ''' These seven boxes are both input and output: the clicked unit's box is read, then every
    ''' handler writes all seven, so whatever was typed is replaced with CComp's value for that
    ''' unit.
    ''' </summary>
    Friend WithEvents txtBit As System.Windows.Forms.TextBox
    Friend WithEvents txtByte As System.Windows.Forms.TextBox
    Friend WithEvents txtKilo As System.Windows.Forms.TextBox
    Friend WithEvents txtMega As System.Windows.Forms.TextBox
    Friend WithEvents txtGiga As System.Windows.Forms.TextBox
    Friend WithEvents txtTera As System.Windows.Forms.TextBox
    Friend WithEvents txtPeta As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each unit handler highlights its own box and converts from that box's text. It then rewrites
    ''' all seven boxes, its own included, from the CComp result.
    ''' </summary>
    Private Sub btBit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btBit.Click
        ' Exactly one box is PaleTurquoise at a time and every other box is reset to White, so the
        ' highlight always marks the unit of the last conversion.
        txtBit.BackColor = Color.PaleTurquoise
        txtByte.BackColor = Color.White
        txtKilo.BackColor = Color.White
        txtMega.BackColor = Color.White
        txtGiga.BackColor = Color.White
        txtTera.BackColor = Color.White
        txtPeta.BackColor = Color.White

        ' CComp receives only the text and this code, so the code must name the same unit as the
        ' box read on the next line, here bit at index 0.
        opt = 0
        Dim v As New CComp(txtBit.Text, opt)
        ' Unlike the area handlers in the other partial, the source box is rewritten as well, with
        ' CComp's own bit result.
        txtBit.Text = v.bit
        txtByte.Text = v.byt
        txtKilo.Text = v.kilobyte
        txtMega.Text = v.megabyte
        txtGiga.Text = v.gigabyte
        txtTera.Text = v.terabyte
        txtPeta.Text = v.petabyte
        ' Clearing v and forcing a collection come last, after all seven values are copied out; if
        ' this moved above the assignments, reading v.bit from Nothing would throw.
        v = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Same steps as btBit_Click with code 1 and txtByte as the source; only the highlighted box,
    ''' the code and the box read differ between these seven handlers.
    ''' </summary>
    Private Sub btByte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btByte.Click
        txtBit.BackColor = Color.White
        txtByte.BackColor = Color.PaleTurquoise
        txtKilo.BackColor = Color.White
        txtMega.BackColor = Color.White
        txtGiga.BackColor = Color.White
        txtTera.BackColor = Color.White
        txtPeta.BackColor = Color.White

        opt = 1
        Dim v As New CComp(txtByte.Text, opt)
        txtBit.Text = v.bit
        txtByte.Text = v.byt
        txtKilo.Text = v.kilobyte
        txtMega.Text = v.megabyte
        txtGiga.Text = v.gigabyte
        txtTera.Text = v.terabyte
        txtPeta.Text = v.petabyte
        v = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Code 2, kilo: highlights and reads txtKilo, then rewrites all seven boxes.
    ''' </summary>
    Private Sub btKilo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btKilo.Click
        txtBit.BackColor = Color.White
        txtByte.BackColor = Color.White
        txtKilo.BackColor = Color.PaleTurquoise
        txtMega.BackColor = Color.White
        txtGiga.BackColor = Color.White
        txtTera.BackColor = Color.White
        txtPeta.BackColor = Color.White

        opt = 2
        Dim v As New CComp(txtKilo.Text, opt)
        txtBit.Text = v.bit
        txtByte.Text = v.byt
        txtKilo.Text = v.kilobyte
        txtMega.Text = v.megabyte
        txtGiga.Text = v.gigabyte
        txtTera.Text = v.terabyte
        txtPeta.Text = v.petabyte
        v = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Code 3, mega: highlights and reads txtMega.
    ''' </summary>
    Private Sub btMega_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMega.Click
        txtBit.BackColor = Color.White
        txtByte.BackColor = Color.White
        txtKilo.BackColor = Color.White
        txtMega.BackColor = Color.PaleTurquoise
        txtGiga.BackColor = Color.White
        txtTera.BackColor = Color.White
        txtPeta.BackColor = Color.White

        opt = 3
        Dim v As New CComp(txtMega.Text, opt)
        txtBit.Text = v.bit
        txtByte.Text = v.byt
        txtKilo.Text = v.kilobyte
        txtMega.Text = v.megabyte
        txtGiga.Text = v.gigabyte
        txtTera.Text = v.terabyte
        txtPeta.Text = v.petabyte
        v = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Code 4, giga: highlights and reads txtGiga.
    ''' </summary>
    Private Sub btGiga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btGiga.Click
        txtBit.BackColor = Color.White
        txtByte.BackColor = Color.White
        txtKilo.BackColor = Color.White
        txtMega.BackColor = Color.White
        txtGiga.BackColor = Color.PaleTurquoise
        txtTera.BackColor = Color.White
        txtPeta.BackColor = Color.White

        opt = 4
        Dim v As New CComp(txtGiga.Text, opt)
        txtBit.Text = v.bit
        txtByte.Text = v.byt
        txtKilo.Text = v.kilobyte
        txtMega.Text = v.megabyte
        txtGiga.Text = v.gigabyte
        txtTera.Text = v.terabyte
        txtPeta.Text = v.petabyte
        v = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Code 5, tera: highlights and reads txtTera.
    ''' </summary>
    Private Sub btTera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btTera.Click
        txtBit.BackColor = Color.White
        txtByte.BackColor = Color.White
        txtKilo.BackColor = Color.White
        txtMega.BackColor = Color.White
        txtGiga.BackColor = Color.White
        txtTera.BackColor = Color.PaleTurquoise
        txtPeta.BackColor = Color.White

        opt = 5
        Dim v As New CComp(txtTera.Text, opt)
        txtBit.Text = v.bit
        txtByte.Text = v.byt
        txtKilo.Text = v.kilobyte
        txtMega.Text = v.megabyte
        txtGiga.Text = v.gigabyte
        txtTera.Text = v.terabyte
        txtPeta.Text = v.petabyte
        v = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Code 6, peta, is the highest index in opt's 0 to 6 range; the steps match the other unit
    ''' handlers.
    ''' </summary>
    Private Sub btPeta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPeta.Click
        txtBit.BackColor = Color.White
        txtByte.BackColor = Color.White
        txtKilo.BackColor = Color.White
        txtMega.BackColor = Color.White
        txtGiga.BackColor = Color.White
        txtTera.BackColor = Color.White
        txtPeta.BackColor = Color.PaleTurquoise
        opt = 6
        Dim v As New CComp(txtPeta.Text, opt)
        txtBit.Text = v.bit
        txtByte.Text = v.byt
        txtKilo.Text = v.kilobyte
        txtMega.Text = v.megabyte
        txtGiga.Text = v.gigabyte
        txtTera.Text = v.terabyte
        txtPeta.Text = v.petabyte
        v = Nothing
        GC.Collect()


    End Sub
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A negative count means no trial countdown, so the caption is left as it is. Zero still
        ' shows. With daysLeft = 12 the caption gains "  ***12 days left***".
        If daysLeft >= 0 Then
            ' title is the field declared in the other partial, and += reassigns that field
            ' itself, so each run of this handler appends another countdown suffix to it.
            title += "  ***" + daysLeft.ToString + " days left***"
            ' The caption is set only inside this branch, so with a negative count the form keeps
            ' the caption it already has.
            Me.Text = title
        End If
    End Sub

End Class
