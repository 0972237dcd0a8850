Imports System.ComponentModel
Imports System.IO
Imports System.Net

Public Class perfil_new
    ''' <summary>
    ''' Starts account creation only when a name has been entered. It hides the text box and button
    ''' so the name can't be edited or resubmitted while BackgroundWorker1 runs.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text <> "" Then
            TextBox1.Visible = False
            Button1.Visible = False
            ProgressBar1.Visible = True
            Label2.Text = "Creando nueva cuenta de CyveMex Online ...

Estado: Componiendo perfíl local ..."
            ' RunWorkerAsync throws if the worker is already busy. Hiding Button1 above keeps a
            ' second click from starting another run.
            BackgroundWorker1.RunWorkerAsync()
        Else
            MsgBox("Debes introducir un nombre.", MsgBoxStyle.Exclamation, "Advertencia")
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Builds the profile as 17 fields joined by "#/#": the entered name, the eight btn_sel
        ' values, then eight more settings turned into strings. The same string is later compared
        ' with the server's copy.
        Dim file_content As String = TextBox1.Text + "#/#" + My.Settings.btn_sel1 + "#/#" + My.Settings.btn_sel2 + "#/#" + My.Settings.btn_sel3 + "#/#" + My.Settings.btn_sel4 + "#/#" + My.Settings.btn_sel5 + "#/#" + My.Settings.btn_sel6 + "#/#" + My.Settings.btn_sel7 + "#/#" + My.Settings.btn_sel8 + "#/#" + My.Settings.ntf_enable.ToString + "#/#" + My.Settings.ntf_content.ToString + "#/#" + My.Settings.ntf_minimize.ToString + "#/#" + My.Settings.ntf_update.ToString + "#/#" + My.Settings.pgrm_srv.ToString + "#/#" + My.Settings.debug_mode.ToString + "#/#" + My.Settings.autoupdate.ToString + "#/#" + My.Settings.stat_ordenada.ToString
        Invoke(Sub() ProgressBar1.Value = 25)
        Invoke(Sub() Label2.Text = "Subiendo perfíl local a la nube...")
        ' ContentLength must be the UTF-8 byte count, not the character count. An accented name
        ' such as "José" is 4 characters but 5 bytes.
        Dim b() As Byte = System.Text.Encoding.UTF8.GetBytes(file_content)
        Dim stream As Stream = Nothing
        Try
            ' The remote file name comes from My.Settings.ftp_usr, not from the name typed in
            ' TextBox1.
            With CType(WebRequest.Create("ftp://files.000webhost.com/public_html/GPM/accounts/" + My.Settings.ftp_usr + ".txt"), FtpWebRequest)
                .Credentials = New Net.NetworkCredential("<FTP_USER>", "<FTP_PASSWORD>")
                .Method = WebRequestMethods.Ftp.UploadFile
                .ContentLength = b.Length
                Using requestStream As Stream = .GetRequestStream()
                    requestStream.Write(b, 0, b.Length)
                End Using
                ' GetResponse finishes the FTP upload after the request stream is closed. Closing
                ' the response releases the connection.
                .GetResponse().Close()
            End With
            Invoke(Sub() ProgressBar1.Value = 50)
            Invoke(Sub() Label2.Text = "Esperando a que el servidor procese la solicitud...")
            ' Fixed three-second pause before reading the file back, giving the server time to
            ' make the upload visible over HTTP.
            System.Threading.Thread.Sleep(3000)
            Invoke(Sub() Label2.Text = "Comprobando que el perfíl online esta disponible...")
            Invoke(Sub() ProgressBar1.Value = 75)
            ' Fetches the same ftp_usr file over HTTP to confirm the uploaded profile can be read.
            Dim request As WebRequest = WebRequest.Create("http://profiles.example/GPM/accounts/" + My.Settings.ftp_usr + ".txt")
            Dim response As WebResponse = request.GetResponse()
            stream = response.GetResponseStream()
            Dim sr As StreamReader = New StreamReader(stream)
            Dim data As String = sr.ReadToEnd()
            stream.Close()
            ' The outcome is chosen from the response body. Text of a not-found page means the
            ' profile isn't there yet, an exact match with file_content means success, and
            ' anything else is a mismatch.
            If data.Contains("Page Not Found - error 404") Then
                MsgBox("A ocurrido un error fatal:

El servidor reporta que no existe el perfíl creado.
Es posible que todavia se este creando el perfíl, espere unos segundos y pulse OK.

Pulsa OK para salir al menú.", MsgBoxStyle.Critical, "Error catastrofico")
                ' Every exit path of DoWork sets creation_cancelled to False and closes the form
                ' through Invoke.
                FtpHelper.creation_cancelled = False
                Invoke(Sub() Me.Close())
            ElseIf data = file_content Then
                Invoke(Sub() Label2.Text = "Comprobación correcta, cuenta creada correctamente.

Pulse OK para finalizar.")
                Invoke(Sub() ProgressBar1.Value = 100)
                ' The username setting is saved only after the read-back matches the uploaded
                ' content exactly.
                My.Settings.username = TextBox1.Text
                MsgBox("Su cuenta se a creado correctamente." + vbNewLine + "Bienvenido a CyveMex Online, " + TextBox1.Text, MsgBoxStyle.Information, "CyveMex Online")
                FtpHelper.creation_cancelled = False
                Invoke(Sub() Me.Close())
            Else
                MsgBox("A ocurrido un error fatal:

El perfíl online no concuerda con el perfíl local.
Por favor, contacte con un administrador del programa.

Pulsa OK para salir al menú.", MsgBoxStyle.Critical, "Error catastrofico")
                FtpHelper.creation_cancelled = False
                Invoke(Sub() Me.Close())
            End If
        Catch ex As Exception
            ' Exceptions from either the FTP upload or the HTTP read land here. A message
            ' containing "404" is reported like the not-found page, and any other error is
            ' reported as a connection or timeout failure.
            If ex.Message.Contains("404") Then
                MsgBox("A ocurrido un error fatal:

El servidor reporta que no existe el perfíl creado.
Es posible que todavia se este creando el perfíl, espere unos segundos y pulse OK.

Pulsa OK para salir al menú.", MsgBoxStyle.Critical, "Error catastrofico")
                FtpHelper.creation_cancelled = False
                Invoke(Sub() Me.Close())
            Else
                MsgBox("A ocurrido un error fatal:

No se a podido conectar al servidor o el servidor a tardado mucho en responder a tu solicitud.
Es posible de que se trate de un error de tiempo, le recomendamos que vuelva a intentarlo una segunda vez.
Si esto vuelve a ocurrir, intente reiniciar su dispositivo o router.

Pulsa OK para salir al menú.", MsgBoxStyle.Critical, "Error catastrofico")
                FtpHelper.creation_cancelled = False
                Invoke(Sub() Me.Close())
            End If
        End Try
    End Sub

    Private Sub perfil_new_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With this check off, DoWork can read TextBox1.Text and show MsgBox from the worker
        ' thread without throwing. Progress and label updates still go through Invoke.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub
End Class
