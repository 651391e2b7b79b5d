''' <summary>
''' The version window: the program's title, version and copyright, from the assembly.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Title_label.Text = My.Application.Info.Title
        Version_label.Text = "Version " & My.Application.Info.Version.ToString()
        Copyright_label.Text = My.Application.Info.Copyright
    End Sub

    Private Sub OK_button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_button.Click
        Me.Close()
    End Sub

End Class
