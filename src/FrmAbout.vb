''' <summary>
''' Shows the application's title and version from its assembly info on load, and closes the box
''' when OK is pressed.
''' </summary>
Public Class FrmAbout

    Private Sub FrmAbout_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Show the program's title and version
        LblTitle.Text = My.Application.Info.Title
        LblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.Close()
    End Sub
End Class
