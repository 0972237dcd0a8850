Imports System.Net

''' <summary>
''' Compares a remote version file with the running version and, when the remote one is newer,
''' downloads a replacement executable and restarts. comprobarUpdate drives the flow,
''' mostrarStatusForm shows progress on its own thread, and the downloader events end the wait by
''' setting leaving.
''' </summary>
Module autoupdate

    Public WithEvents downloader As New WebClient
    Dim version As String
    ''' <summary>
    ''' Set by DownloadFileCompleted. comprobarUpdate spins on it after starting the status thread,
    ''' so it gates the restart.
    ''' </summary>
    Dim leaving = False
    Dim splt As String() = Split(Application.ExecutablePath, "\")
    ''' <summary>
    ''' Last path segment of the running executable. The download is written under this name and the
    ''' restart launches it.
    ''' </summary>
    Dim NombreDelEjecutable = splt(splt.Count - 1)

    Dim updateForm As New Form
    Dim Label1 As New Label
    Dim Label2 As New Label
    Dim GroupBox1 As New GroupBox
    Dim ProgressBar1 As New ProgressBar
    Dim ctrlArray As Array = {Label1, Label2, ProgressBar1}

    Sub comprobarUpdate(Optional mostrarMensaje As Boolean = False)
        Dim responseStream As System.IO.Stream = Nothing
        Dim fileReader As System.IO.StreamReader = Nothing
        Try
            ' Removes a GPM_OLD.exe left by an earlier update; any failure is ignored.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\GPM_OLD.exe") Then
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\GPM_OLD.exe")
            End If
        Catch ex As Exception

        End Try
        Try
            Dim objReq As WebRequest = WebRequest.Create("http://updates.example/GPM/ver.txt")
            Dim objResp As WebResponse = objReq.GetResponse()
            responseStream = objResp.GetResponseStream()
            fileReader = New System.IO.StreamReader(responseStream)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' fileReader is still Nothing when the request failed and its message was shown, so the
        ' check stops here.
        If fileReader Is Nothing Then
            Exit Sub
        End If
        ' Trim drops the trailing line break a text file ends with; System.Version would otherwise
        ' reject it.
        version = fileReader.ReadToEnd.Trim 'Lo almacenamos en la variable version
        If New System.Version(version) > My.Application.Info.Version Then
            ' Under /silent with update notifications off, no offer is shown and nothing is
            ' downloaded.
            If FtpHelper.SilentArg = True And My.Settings.ntf_update = False Then

            Else
                If MsgBox("Se ha encontrado nuevos datos de actualización v" & version & " para " & Application.ProductName & "." & vbCrLf & vbCrLf &
                          "La aplicación descargara la actualización en segundo plano." & vbCrLf &
                          "Cuando la actualización se descargue, la aplicación se reiniciara." & vbCrLf & vbCrLf &
                          "¿Deseas actualizar ahora?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Actualización " & version & " " & Application.ProductName) = MsgBoxResult.Yes Then
                    Try
                        System.IO.File.Delete(My.Application.Info.DirectoryPath & "/GPM_OLD.exe")
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    Finally
                        ' Runs even if the delete failed. Renaming the running executable frees
                        ' its file name for the new download.
                        My.Computer.FileSystem.RenameFile(Application.ExecutablePath, "GPM_OLD.exe")
                    End Try


                    ' The status form runs its own modal loop on this new thread while this thread
                    ' waits for leaving.
                    Dim UpdateThread As New System.Threading.Thread(AddressOf mostrarStatusForm)
                    UpdateThread.Start()

                    Do

                    Loop While leaving = False

                    ' A hidden cmd waits 4 seconds before deleting GPM_OLD.exe. The sleeps below
                    ' total 3 seconds before End, so the deletion comes after this process exits.
                    Process.Start(New ProcessStartInfo("cmd.exe", "/c timeout 4 /nobreak & del """ & My.Application.Info.DirectoryPath & "\GPM_OLD.exe""") With {.WindowStyle = ProcessWindowStyle.Hidden})
                    ' Invoke runs these updates on the status form's thread, which owns the
                    ' controls.
                    updateForm.Invoke(Sub() ProgressBar1.Value = 0)
                    System.Threading.Thread.Sleep(1000)
                    updateForm.Invoke(Sub() ProgressBar1.Value = 100)
                    updateForm.Invoke(Sub() Label1.Text = "Reiniciar")
                    updateForm.Invoke(Sub() Label2.Text = "Reiniciando " & Application.ProductName & " ...")
                    System.Threading.Thread.Sleep(2000)
                    ' End follows immediately, so the old process exits right after starting the
                    ' new executable.
                    Process.Start(My.Application.Info.DirectoryPath + "/" + NombreDelEjecutable)
                    End
                End If
            End If
        ElseIf mostrarMensaje = True Then
            ' Shown only for a manual check when the remote version is not newer.
            MessageBox.Show("No hay nuevas actualizaciones.", "Actualizador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Reached when there is no update or the offer is declined; the Yes path ends the process
        ' before this point.
        Try
            fileReader.Close()
            responseStream.Close()
        Catch ex As Exception

        End Try

    End Sub

    Sub mostrarStatusForm()
        updateForm.Size = New Size(375, 134)
        updateForm.FormBorderStyle = FormBorderStyle.FixedDialog
        updateForm.StartPosition = FormStartPosition.CenterScreen
        updateForm.MinimizeBox = False
        updateForm.MaximizeBox = False
        updateForm.Text = "Descargando " & Application.ProductName & " v" & version & " ..."

        Label1.Text = "Actualizando " & Application.ProductName
        Label1.Size = New Size(313, 20)
        Label1.Location = New Point(3, 15)
        Label1.Font = New Font("Microsoft Sans Serif", 12)

        Label2.Text = "Descargando datos de actualización v" & version & " para " & Application.ProductName & " ..."
        Label2.Size = New Size(323, 13)
        Label2.Location = New Point(6, 40)

        GroupBox1.Text = ""
        GroupBox1.Size = New Size(343, 87)
        GroupBox1.Location = New Point(7, 1)

        ProgressBar1.Size = New Size(320, 13)
        ProgressBar1.Location = New Point(11, 57)

        updateForm.Controls.Add(GroupBox1)
        For Each c In ctrlArray
            GroupBox1.Controls.Add(c)
        Next


        ' With a Windows Forms context on this thread, the WebClient raises its progress and
        ' completion events here, where the form's controls live.
        System.Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        downloader.DownloadFileAsync(New Uri("http://updates.example/GPM/GPM.exe"), My.Application.Info.DirectoryPath + "/" + NombreDelEjecutable)
        updateForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' ProgressPercentage runs from 0 to 100, matching the bar's default Maximum; at 100 the labels
    ''' switch to installing.
    ''' </summary>
    Sub Downloader_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles downloader.DownloadProgressChanged
        ProgressBar1.Value = e.ProgressPercentage

        If ProgressBar1.Value = ProgressBar1.Maximum Then
            Label1.Text = "Instalando " & Application.ProductName
            Label2.Text = "Instalando actualización v" & version & " para " & Application.ProductName & " ..."
        End If
    End Sub

    Sub Downloader_DownloadFileCompleted(sender As Object, e As ComponentModel.AsyncCompletedEventArgs) Handles downloader.DownloadFileCompleted
        ' On a failed download, GPM_OLD.exe is moved back over the executable path, overwriting
        ' any partial file, so the old version is what restarts.
        If e.Error IsNot Nothing Then My.Computer.FileSystem.MoveFile(My.Application.Info.DirectoryPath & "\GPM_OLD.exe", Application.ExecutablePath, True)
        ' Set whether the download succeeded or failed, which releases the wait in
        ' comprobarUpdate.
        leaving = True
    End Sub


End Module
