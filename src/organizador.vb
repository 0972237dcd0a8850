''' <summary>
''' Form for sorting new images one at a time. Load labels eight category buttons from the settings,
''' disabling any that are empty, then shows the image at position actual in DBLISTA, downloaded
''' from NUEVOS. A category click moves that file into the button's folder, counts it in
''' stat_ordenada and advances. When the list runs out, the form returns to MainMenu.
''' </summary>
Public Class organizador
    'Posición en FtpHelper.DBLISTA de la imagen que se muestra
    Dim actual As Integer = 0

    Private Sub organizador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Button9 is not relabelled here, yet it also handles Categoria_Click; the tests expect it
        ' to move files to Generico.
        Dim botones() As Button = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8}
        Dim categorias() As String = {My.Settings.btn_sel1, My.Settings.btn_sel2, My.Settings.btn_sel3, My.Settings.btn_sel4, My.Settings.btn_sel5, My.Settings.btn_sel6, My.Settings.btn_sel7, My.Settings.btn_sel8}
        For n As Integer = 0 To 7
            botones(n).Text = categorias(n)
            botones(n).Enabled = categorias(n) <> ""
        Next
        mostrarImagen()
    End Sub

    Sub mostrarImagen()
        If actual >= FtpHelper.DBLISTA.Count Then
            MsgBox("Enhorabuena." & vbNewLine & "No quedan nuevas imagenes por ordenar.", vbInformation, "Información")
            MainMenu.Show()
            Me.Close()
            Exit Sub
        End If
        ' The total comes from db_maxcnt, not DBLISTA.Count; for example, the second of two images
        ' shows "2 de 2".
        Label1.Text = (actual + 1).ToString & " de " & My.Settings.db_maxcnt.ToString
        Label2.Text = FtpHelper.DBLISTA(actual)
        Try
            Dim imagen() As Byte = FtpHelper.DownloadFile(My.Settings.ftp_ip & "NUEVOS/" & FtpHelper.DBLISTA(actual), My.Settings.ftp_usr, My.Settings.ftp_pass)
            PictureBox1.Image = Image.FromStream(New IO.MemoryStream(imagen))
        Catch ex As Exception
            PictureBox1.Image = Nothing
            MsgBox(ex.Message, vbExclamation, "Error al descargar la imagen")
        End Try
    End Sub
    'Mueve la imagen a la carpeta de la categoría del botón
    Private Sub Categoria_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click
        Try
            ' On failure, actual is not advanced, so the same image stays up for another try.
            FtpHelper.MoveRemoteFile(My.Settings.ftp_ip, "NUEVOS", CType(sender, Button).Text, FtpHelper.DBLISTA(actual), My.Settings.ftp_usr, My.Settings.ftp_pass)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error al mover la imagen")
            Exit Sub
        End Try
        My.Settings.stat_ordenada += 1
        My.Settings.Save()
        actual += 1
        mostrarImagen()
    End Sub
End Class
