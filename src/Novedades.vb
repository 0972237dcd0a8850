''' <summary>
''' Release-notes form whose label shows the running major.minor.build version; its button closes
''' it.
''' </summary>
Public Class Novedades

    Private Sub Novedades_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = "Versión: " + My.Application.Info.Version.Major.ToString + "." + My.Application.Info.Version.Minor.ToString + "." + My.Application.Info.Version.Build.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
