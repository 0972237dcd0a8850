''' <summary>
''' Main menu form. When autoupdate is set, Load runs the update check on a background worker; the
''' buttons open the connection form or show the settings.
''' </summary>
Public Class MainMenu

    Private Sub MainMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Settings.autoupdate = True Then
            updateCheck.RunWorkerAsync()
        End If
    End Sub
    'Conectar al servidor de imagenes
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        connectDB.Show()
    End Sub
    'Ajustes
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hiding before ShowDialog and showing again after it leaves only settings visible until
        ' it closes.
        Me.Hide()
        ajustes.ShowDialog()
        Me.Show()
    End Sub

    Private Sub updateCheck_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles updateCheck.DoWork
        autoupdate.comprobarUpdate()
    End Sub
End Class
