Public Class About

    ' Shows the program's title and version as the assembly gives them
    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Info_LB.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
