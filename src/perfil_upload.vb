Imports System.ComponentModel
Imports System.IO
Imports System.Net

Public Class perfil_upload
    Private Sub perfil_upload_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Lets DoWork set Label2 and ProgressBar1 from the worker thread without the cross-thread
        ' check throwing.
        Control.CheckForIllegalCrossThreadCalls = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' The account file is named after ftp_usr, for example communityuser.txt. It is
            ' reached with the host's own credentials, not the user's.
            With CType(WebRequest.Create("ftp://files.000webhost.com/public_html/GPM/accounts/" + My.Settings.ftp_usr + ".txt"), FtpWebRequest)
                .Credentials = New Net.NetworkCredential("<FTP_USER>", "<FTP_PASSWORD>")
                ' With upload_mode 0 no request is sent, and the bar simply jumps to 100.
                Select Case upload_mode
                    Case 1
                        Label2.Text = "Eliminando cuenta de CyveMex Online..."
                        ProgressBar1.Value = 50
                        .Method = WebRequestMethods.Ftp.DeleteFile
                        .GetResponse().Close()
                        ' username is cleared only after the delete succeeded.
                        My.Settings.username = ""
                    Case 2
                        Label2.Text = "Subiendo perfíl local a la nube..."
                        ProgressBar1.Value = 50
                        ' Seventeen settings joined with #/#, username first; Booleans become True
                        ' or False. This is the layout the connection tests read back.
                        Dim b() As Byte = System.Text.Encoding.UTF8.GetBytes(String.Join("#/#", New Object() {My.Settings.username, My.Settings.btn_sel1, My.Settings.btn_sel2, My.Settings.btn_sel3, My.Settings.btn_sel4, My.Settings.btn_sel5, My.Settings.btn_sel6, My.Settings.btn_sel7, My.Settings.btn_sel8, My.Settings.ntf_enable, My.Settings.ntf_content, My.Settings.ntf_minimize, My.Settings.ntf_update, My.Settings.pgrm_srv, My.Settings.debug_mode, My.Settings.autoupdate, My.Settings.stat_ordenada}))
                        .Method = WebRequestMethods.Ftp.UploadFile
                        .ContentLength = b.Length
                        Using requestStream As Stream = .GetRequestStream()
                            requestStream.Write(b, 0, b.Length)
                        End Using
                        .GetResponse().Close()
                End Select
            End With
            ProgressBar1.Value = 100
        Catch ex As Exception
            MsgBox("A ocurrido un error:" + vbNewLine + vbNewLine + ex.Message, MsgBoxStyle.Critical, "CyveMex Online")
        End Try
        ' Reached after success and after any error box alike.
        Me.Close()
    End Sub
End Class
