''' <summary>
''' The splash screen shown while Form1 searches the ports for the modem.
''' </summary>
Public Class Startup

    Private Sub Startup_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Title_label.Text = My.Application.Info.Title
    End Sub

End Class
