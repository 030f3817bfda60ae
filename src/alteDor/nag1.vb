Public Class nag1

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The splash is only hidden behind this window, so closing it ends the program.
    ''' </summary>
    Private Sub nag1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Application.Exit()
    End Sub

End Class
