' Shows a connection splash while a background thread checks the FTP server, reads the user's
' account record over HTTP and downloads the list of new images to sort. The worker thread sets
' the shared mode field, and Timer1 on the UI thread reads it to animate Label1 with cycling dots.
' On success the filtered list goes into FtpHelper and salir hands over to the organizador form.
' On failure the thread shows the error icon and sets unsafe, so salir does nothing and the form
' stays open with its close box. FtpHelper holds state shared across the steps: passive mode,
' login flag, account fields and the list.
Imports System.IO, System.Net, System.Net.Mail, System.Net.NetworkInformation, System.Threading

Public Class connectDB
    ''' <summary>
    ''' Dot counter shared by every mode, so a mode change keeps the current count; if i is 2 when
    ''' mode becomes 1, the next tick shows "Inciando sesión ..".
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Stage shown by Timer1_Tick: 0 connecting, 1 logging in, 2 downloading lists, 3 syncing;
    ''' conectar sets it.
    ''' </summary>
    Dim mode As Integer = 0
    ''' <summary>
    ''' Set by the worker thread on a connection failure; while True, salir leaves the forms as they
    ''' are.
    ''' </summary>
    Dim unsafe As Boolean = False

    ''' <summary>
    ''' Each tick adds one dot, up to three; at the fourth tick the text has three dots and i
    ''' returns to 0, so tick five starts again with no dots.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If mode = 0 Then
            i += 1
            Select Case i
                Case 1
                    Label1.Text = "Conectando a base de datos"
                Case 2
                    Label1.Text = "Conectando a base de datos ."
                Case 3
                    Label1.Text = "Conectando a base de datos .."
                Case 4
                    Label1.Text = "Conectando a base de datos ..."
                    i = 0
            End Select
        ElseIf mode = 1 Then
            i += 1
            Select Case i
                Case 1
                    Label1.Text = "Inciando sesión"
                Case 2
                    Label1.Text = "Iniciando sesión ."
                Case 3
                    Label1.Text = "Inciando sesión .."
                Case 4
                    Label1.Text = "Inciando sesión ..."
                    i = 0
            End Select
        ElseIf mode = 2 Then
            i += 1
            Select Case i
                Case 1
                    Label1.Text = "Descargando listas"
                Case 2
                    Label1.Text = "Descargando listas ."
                Case 3
                    Label1.Text = "Descargando listas .."
                Case 4
                    Label1.Text = "Descargando listas ..."
                    i = 0
            End Select
        ElseIf mode = 3 Then
            i += 1
            Select Case i
                Case 1
                    Label1.Text = "Sincronizando"
                Case 2
                    Label1.Text = "Sincronizando ."
                Case 3
                    Label1.Text = "Sincronizando .."
                Case 4
                    Label1.Text = "Sincronizando ..."
                    i = 0
            End Select
        End If
    End Sub

    Private Sub connectDB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The worker thread hands its changes to Label1, Timer1 and the picture boxes to this
        ' form's thread through Invoke, and drops them if the form is gone; it shows its dialogs
        ' itself.
        CheckForIllegalCrossThreadCalls = False

        ' The FTP and HTTP calls run on this thread so they do not block the form's message loop
        ' or the dot animation.
        Dim hilo_conexion As New System.Threading.Thread(AddressOf conectar)
        hilo_conexion.Start()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through Invoke at the end of conectar; it opens organizador and closes
    ''' MainMenu and this form only after a successful load.
    ''' </summary>
    Public Sub salir()
        If Not unsafe = True Then
            organizador.Show()
            MainMenu.Close()
            Me.Close()
        End If
    End Sub

    Sub conectar()
        ' Counts only failures of the NUEVOS listing; failures of the first listing are handled by
        ' the branches below.
        Dim intentar_reconectar As Integer = 0
        Do

            Try
                Invoke(Sub() Timer1.Enabled = True)
            Catch ex As Exception

            End Try
            Dim connection_error As Exception = Nothing
#Region "Conectar al FTP"

            ' The root listing is a connection test; its result is discarded and only
            ' connection_error is checked.
            FtpHelper.ListRemoteFiles(My.Settings.ftp_ip, My.Settings.ftp_usr, My.Settings.ftp_pass, connection_error)

            If connection_error Is Nothing Then
#Region "Conexión establecida"

                mode = 1
                FtpHelper.login_enabled = True
                Dim respuesta_server As Stream = Nothing

                '__________________Obtenemos los datos de la cuenta__________________________
                Try

                    ' The account file is named after the FTP user, so each FTP account maps to
                    ' one record.
                    respuesta_server = WebRequest.Create("http://accounts.example/GPM/accounts/" & My.Settings.ftp_usr & ".txt").GetResponse.GetResponseStream
                    Dim information_found_in_server As String = New StreamReader(respuesta_server).ReadToEnd
                    respuesta_server.Close()

                    ' A missing account is detected either from this page text in the response or,
                    ' below, from a 404 in the exception message; either way perfil_create opens
                    ' unless no_ask_account is set.
                    If information_found_in_server.Contains("Page Not Found - error 404") Then

                        If Not My.Settings.no_ask_account = True Then perfil_create.ShowDialog()
                    Else

                        ' Fields are separated by "#/#"; index 0 is compared with the stored
                        ' username, and the check below reads index 16, so it expects at least 17
                        ' fields.
                        Dim information_found_in_server_splited() As String = Split(information_found_in_server, "#/#")
                        FtpHelper.user = information_found_in_server_splited

                        'Verificar si no está vacio (se supone que por error)
                        If Not information_found_in_server_splited(0) Is "" And Not information_found_in_server_splited(16) Is "" Then
                            If My.Settings.username = information_found_in_server_splited(0) Then
                                If Not My.Settings.offline = True Then
                                End If
                            ElseIf My.Settings.username = "" Then
                                ' With no stored username, perfil_sync opens to link this account.
                                perfil_sync.ShowDialog()
                            End If
                        End If
                    End If
                Catch ex As Exception


                    If ex.Message.Contains("404") Then
                        If Not My.Settings.no_ask_account = True Then
                            perfil_create.ShowDialog()
                        End If
                    End If

                End Try
#End Region

                '__________________Obtenemos la lista_____________________________

#Region "Obtener lista del servidor"

                ' The images to sort are listed from the NUEVOS folder under the same FTP address.
                Dim lista As List(Of String) = FtpHelper.ListRemoteFiles(My.Settings.ftp_ip & "NUEVOS", My.Settings.ftp_usr, My.Settings.ftp_pass, connection_error)
                If connection_error Is Nothing Then
#Region "Conexión establecida"

                    Dim items_incompatibles As New List(Of String)
                    For Each elemento In lista
                        ' The extension is lower-cased, so "FOTO.JPG" passes while ".bmp" or
                        ' extensionless names are collected and removed after one warning.
                        If Not {".jpeg", ".jpg", ".png", ".gif"}.Contains(Path.GetExtension(elemento).ToLower) Then
                            items_incompatibles.Add(elemento)
                        End If
                    Next

                    If items_incompatibles.Count > 0 Then
                        MsgBox("Atención." & vbNewLine & "Se han encontrado " & items_incompatibles.Count.ToString & " elemento/s que no son imagenes." & vbNewLine & "Estos elementos seran saltados puesto que no son compatibles." & vbNewLine & vbNewLine & "Contacta con un administrador para eliminar este mensaje.", vbExclamation, "Elementos incompatibles encontrados")
                        For Each elemento In items_incompatibles
                            lista.Remove(elemento)
                        Next
                    End If

                    ' Leaving the loop with mode 2 hands the list to FtpHelper; db_maxcnt records
                    ' how many images there are to sort.
                    If lista.Count > 0 Then
                        FtpHelper.DBLISTA = lista
                        My.Settings.db_maxcnt = lista.Count
                        mode = 2
                        Exit Do
                    Else
                        ' An empty list after filtering means nothing is left to sort: Yes ends
                        ' the process, No restarts the application.
                        If MsgBox("Enhorabuena." & vbNewLine & "No quedan nuevas imagenes por ordenar." & vbNewLine & vbNewLine & "¿Quiere salir del programa?", vbYesNo + vbInformation, "Información") = vbYes Then
                            End
                            Exit Do
                        Else
                            Application.Restart()
                            Exit Do
                        End If
                    End If

#End Region
                Else

                    ' Each failure turns on passive mode and goes round the whole loop again,
                    ' repeating the root listing and the account fetch; the third failure stops.
                    intentar_reconectar += 1
                    FtpHelper.UsePassive = True

                    If intentar_reconectar = 3 Then


                        Try
                            Invoke(Sub()
                                       Timer1.Enabled = False
                                       PictureBox1.Visible = False
                                       PictureBox2.Visible = True
                                       Me.ControlBox = True

                                       Label1.Text = "Error al conectar a base de datos" & vbNewLine & "No se puede iniciar sesión"

                                       ' Set inside the UI-thread delegate before the loop exits,
                                       ' so salir already sees it when it runs.
                                       unsafe = True

                                       PictureBox2.Refresh()
                                   End Sub)
                        Catch ex As Exception

                        End Try

                        Exit Do
                    End If
                End If
#End Region

            ElseIf connection_error.Message.Contains("Passive") And Not FtpHelper.UsePassive Then
                ' A passive-mode error switches to passive mode and loops again, once; a second one
                ' stops like any other error.
                FtpHelper.UsePassive = True
            Else

                Try
                    Invoke(Sub()
                               Timer1.Enabled = False
                               PictureBox1.Visible = False
                               PictureBox2.Visible = True
                               Me.ControlBox = True

                               Label1.Text = "Error al conectar a base de datos" & vbNewLine & connection_error.Message

                               unsafe = True
                           End Sub)
                Catch ex As Exception

                End Try

                ' Leaving the loop here still reaches the salir call below, which does nothing
                ' because unsafe is now True.
                Exit Do
            End If
        Loop
#End Region

#Region "Actions"

        'Review de la cuenta
        Try
            ' Both the success and failure paths end here; only the value of unsafe decides
            ' whether the forms change.
            Me.Invoke(New MethodInvoker(AddressOf salir))
        Catch ex As Exception

        End Try


#End Region
    End Sub

End Class
