Imports System.Net

Public Class ajustes
    'AREA DE VARIABLES Y PROPIEDADES
    Dim debug As Boolean = False
    Dim count As Integer = 0
    Dim count2 As Integer = 0
    Dim login As String = ""
    'PILA DE EVENTOS.
    'Boton 10 = ajustes de boton generico
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Clicking a category button asks for a new label with InputBox; a cancelled prompt
        ' returns an empty string, so the button text and its stored setting both become empty.
        ' Button10 is stored in btn_sel2.
        Dim txt As String = InputBox("Introduce una categoria:", "Crear nuevo botón")
        Button10.Text = txt
        My.Settings.btn_sel2 = txt
        My.Settings.Save()
    End Sub
    'Boton 3 = ajustes de boton generico
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim txt As String = InputBox("Introduce una categoria:", "Crear nuevo botón")
        ' Same prompt-and-save pattern as Button10, stored in btn_sel3; My.Settings.Save persists
        ' the label at once rather than waiting for Button13.
        Button3.Text = txt
        My.Settings.btn_sel3 = txt
        My.Settings.Save()
    End Sub
    'Boton 5 = ajustes de boton generico
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim txt As String = InputBox("Introduce una categoria:", "Crear nuevo botón")
        ' Button5 maps to btn_sel4, so the button number and the setting number do not line up;
        ' ajustes_Load reads the same mapping back.
        Button5.Text = txt
        My.Settings.btn_sel4 = txt
        My.Settings.Save()
    End Sub
    'Boton 6 = ajustes de boton generico
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim txt As String = InputBox("Introduce una categoria:", "Crear nuevo botón")
        ' Button6 maps to btn_sel5, matching the assignment in ajustes_Load.
        Button6.Text = txt
        My.Settings.btn_sel5 = txt
        My.Settings.Save()
    End Sub
    'FORMULARIO EN TIEMPO DE CARGA
    Private Sub ajustes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Turns off the WinForms check for control access from other threads, so the
        ' BackgroundWorker handlers below are not stopped by it when they touch controls.
        Control.CheckForIllegalCrossThreadCalls = False
        'CONFIGURACION GENERAL
        Button11.Text = My.Settings.btn_sel1
        Button10.Text = My.Settings.btn_sel2
        Button3.Text = My.Settings.btn_sel3
        Button5.Text = My.Settings.btn_sel4
        Button6.Text = My.Settings.btn_sel5
        Button7.Text = My.Settings.btn_sel6
        Button8.Text = My.Settings.btn_sel7
        Button9.Text = My.Settings.btn_sel8
        ' Assigning these text boxes raises their TextChanged handlers, which write the same
        ' values straight back into My.Settings.
        TextBox1.Text = My.Settings.ftp_ip
        TextBox2.Text = My.Settings.ftp_usr
        TextBox3.Text = My.Settings.ftp_pass
        Label8.Text = My.Settings.stat_ordenada
        ' Sets the login toggle state from the stored user: the fixed community user locks both
        ' credential boxes and sets login to "admin", so the next Button16 click clears them; any
        ' other user leaves them editable and sets login to "community".
        If TextBox2.Text = "communityuser" Then
            login = "admin"
            Button16.Text = "Iniciar sesión como Comunidad"
            TextBox2.Enabled = False
            TextBox3.Enabled = False
        Else
            login = "community"
            Button16.Text = "Iniciar sesión como Administrador"
            TextBox2.Enabled = True
            TextBox3.Enabled = True
        End If
        ' The check boxes start unchecked, so only True settings need to be applied here;
        ' CheckBox1 is the exception and also enables or disables the notification group.
        If My.Settings.autoupdate = True Then
            CheckBoxU.Checked = True
        End If
        If My.Settings.legacy = True Then
            CheckBox7.Checked = True
        End If
        If My.Settings.ntf_enable = True Then
            CheckBox1.Checked = True
            GroupBox1.Enabled = True
        Else
            CheckBox1.Checked = False
            GroupBox1.Enabled = False
        End If
        If My.Settings.ntf_minimize = True Then
            CheckBox2.Checked = True
        End If
        If My.Settings.ntf_content = True Then
            CheckBox3.Checked = True
        End If
        If My.Settings.ntf_update = True Then
            CheckBox4.Checked = True
        End If
        If My.Settings.pgrm_srv = True Then
            CheckBox5.Checked = True
        End If
        ' no_ask_account is copied directly because it is a Boolean, unlike the If blocks above.
        CheckBox6.Checked = My.Settings.no_ask_account
        ' Is compares String references rather than contents, so this branch is taken whenever
        ' username is not the same instance as the "" literal. When taken, it shows the signed-in
        ' state, switches Button18 to sign-out and enables sync (Button19) and account deletion
        ' (Button21).
        If Not My.Settings.username Is "" Then
            Label26.Text = "CONECTADO"
            Label26.ForeColor = Color.LimeGreen
            Label28.Text = My.Settings.username
            Button18.Text = "Cerrar sesión"
            Button19.Enabled = True
            Button21.Enabled = True
        ElseIf My.Settings.offline = True Then
            Label26.Text = "MODO OFFLINE"
            Label26.ForeColor = Color.Firebrick
        End If
        'ACTUALIZACION
        Label17.Text = "v" + My.Application.Info.Version.Major.ToString + "." + My.Application.Info.Version.Minor.ToString + "." + My.Application.Info.Version.Build.ToString
        Label24.Text = "Versión: " + My.Application.Info.Version.Major.ToString + "." + My.Application.Info.Version.Minor.ToString + "." + My.Application.Info.Version.Build.ToString
    End Sub

    ''' <summary>
    ''' Runs on every keystroke and also when code assigns TextBox2, including from Button16_Click
    ''' and ajustes_Load. Typing the community user name therefore switches the toggle and locks
    ''' both boxes immediately.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Text = "communityuser" Then
            login = "admin"
            Button16.Text = "Iniciar sesión como Comunidad"
            TextBox2.Enabled = False
            TextBox3.Enabled = False
        Else
            login = "community"
            Button16.Text = "Iniciar sesión como Administrador"
            TextBox2.Enabled = True
            TextBox3.Enabled = True
        End If
        ' The change goes into My.Settings in memory only; it is written to disk by a later Save,
        ' such as the one in Button13.
        My.Settings.ftp_usr = TextBox2.Text
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        ' Like ftp_usr, the password is held in memory until the next My.Settings.Save.
        My.Settings.ftp_pass = TextBox3.Text
    End Sub

    ''' <summary>
    ''' Save-and-close: copies every option check box into My.Settings, updates the Startup
    ''' shortcut, saves, pushes the profile if signed in, then returns to MainMenu.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        'Configuración general
        If CheckBox7.Checked = True Then
            My.Settings.legacy = True
        Else
            My.Settings.legacy = False
        End If
        If CheckBoxU.Checked = True Then
            My.Settings.autoupdate = True
        Else
            My.Settings.autoupdate = False
        End If
        ' When notifications are off, the three sub-options are unchecked before they are read
        ' below. As a result, ntf_minimize, ntf_content and ntf_update are all stored as False.
        If CheckBox1.Checked = True Then
            My.Settings.ntf_enable = True
        Else
            My.Settings.ntf_enable = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
        End If
        If CheckBox2.Checked = True Then
            My.Settings.ntf_minimize = True
        Else
            My.Settings.ntf_minimize = False
        End If
        If CheckBox3.Checked = True Then
            My.Settings.ntf_content = True
        Else
            My.Settings.ntf_content = False
        End If
        If CheckBox4.Checked = True Then
            My.Settings.ntf_update = True
        Else
            My.Settings.ntf_update = False
        End If
        If CheckBox5.Checked = True Then
            My.Settings.pgrm_srv = True
        Else
            My.Settings.pgrm_srv = False
        End If
        If CheckBox6.Checked = True Then
            My.Settings.no_ask_account = True
        Else
            My.Settings.no_ask_account = False
        End If
        ' The old Startup shortcut is deleted before a new one is created; File.Delete does not
        ' fail on a missing file, and any exception from the delete or CreateShortCut is
        ' swallowed, so saving continues.
        If CheckBox5.Checked = True Then
            Try
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.Startup) + "/cyvemex.lnk")
                ' Takes the text after the last "/" in the executable path as the shortcut target
                ' passed to CreateShortCut.
                Dim aSplit() As String = Split(Application.ExecutablePath, "/")
                CreateShortCut(aSplit(aSplit.Count - 1), Environment.GetFolderPath(Environment.SpecialFolder.Startup), "cyvemex")
            Catch ex As Exception

            End Try
        Else
            ' With autostart off, the shortcut is removed only if it exists.
            If My.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Startup) + "/cyvemex.lnk") Then
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.Startup) + "/cyvemex.lnk")
            End If
        End If
        ' Settings must be saved before perfil_upload opens, so the upload dialog sees the values
        ' just chosen.
        My.Settings.Save()
        'Actualizar perfil si se ha iniciado sesión
        If Not My.Settings.username Is "" Then
            ' upload_mode is set only while the dialog is open and is reset to 0 afterwards; this
            ' profile-update path uses 2, and account deletion in Button21 uses 1.
            upload_mode = 2
            perfil_upload.ShowDialog()
            upload_mode = 0
        End If
        MainMenu.Show()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The About text repeats the same Major.Minor.Build version string built in ajustes_Load.
        MsgBox("Admin. de cyretra es un programa creado por Estudio Nimbo, potenciado por NMB." + vbCrLf + "Utilizar este programa unicamente si se dispone de un permiso previo." + vbCrLf + vbCrLf + "Gracias a preloaders.net y TEXTANIM por los divertidos y satisfactorios GIFs." + vbCrLf + "La banda sonora incluida en este programa es propiedad legitima de Scott Cawthon, Mojang, Nintendo, SNK y Flipline Studios." + vbCrLf + vbCrLf + "Contacta en contacto@nimbo.example para solicitar permisos para modificar u obtener permisos de edición del programa y/o licencias de uso. " + vbCrLf + vbCrLf + "NMB cyveMex v" + My.Application.Info.Version.Major.ToString + "." + My.Application.Info.Version.Minor.ToString + "." + My.Application.Info.Version.Build.ToString + vbCrLf + vbCrLf + "Creado por Estudio Nimbo, potenciado por la red de NMB. / (9/9/2020 - CloseSource)", vbInformation, "Información")
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim o As MsgBoxResult = MsgBox("¿Estas seguro que quieres restablecer de fabrica el programa?" + vbCrLf + vbCrLf + "Esto borrara todas tus ajustes y estadisticas y lo restablecera por defecto." + vbCrLf + vbCrLf + "¿Quieres continuar?", vbYesNo + vbCritical + vbQuestion, "Restablecer de fabrica")
        ' Reset restores every setting to its default, Save writes the defaults to disk, and
        ' Restart reloads the whole application from them.
        If o = vbYes Then
            My.Settings.Reset()
            My.Settings.Save()
            Application.Restart()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' RunWorkerAsync throws if the worker is already running, so repeated clicks during a
        ' check are ignored.
        If Not updateCheck.IsBusy Then updateCheck.RunWorkerAsync()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim o As MsgBoxResult = MsgBox("Esta opción intentara reparar la configuración de usuario si esta rota o se a perdido." + vbCrLf + vbCrLf + "Usa este opción solo si tienes alguno de los problemas mencionados anteriormente." + vbCrLf + vbCrLf + "¿Continuar?", vbYesNo + vbInformation, "Reparar configuración de usuario")
        If o = vbYes Then
            ' Upgrade pulls in previously stored user settings; Save and Restart then make the
            ' whole application reload with them.
            My.Settings.Upgrade()
            My.Settings.Save()
            Application.Restart()
        End If
    End Sub
    'Activador Modo desarrollador (funciones ocultas)
    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        ' The fifth click gives Label8 a border, which arms the Ctrl+Shift+E edit in
        ' ajustes_KeyDown. Further clicks change nothing until an edit resets count to 0.
        count += 1
        Select Case count
            Case Is = 5
                Label8.BorderStyle = BorderStyle.FixedSingle
        End Select
    End Sub

    Private Sub ajustes_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Ctrl+Shift+E edits a setting only if the current tab's label was armed: tab index 4 with
        ' Label8 edits stat_ordenada, and tab index 1 with Label15 edits ftp_ip.
        Select Case e.KeyCode
            'Modo desarrollador (uso unicamente por programadores)
            Case Keys.E 'Presionar E si se quieren cambiar valores.
                If TabControl1.SelectedIndex = 4 Then
                    If e.Control = True Then
                        If e.Shift = True Then
                            If Label8.BorderStyle = BorderStyle.FixedSingle Then
                                ' A cancelled InputBox returns an empty string, which is stored as
                                ' the new value.
                                Label8.Text = InputBox("Editar valor de 'stat_ordenada':", "Modo desarrollador")
                                My.Settings.stat_ordenada = Label8.Text
                                My.Settings.Save()
                                ' Clearing the border and the counter disarms the edit, so another
                                ' five clicks are needed before the next one.
                                Label8.BorderStyle = BorderStyle.None
                                count = 0
                                Exit Sub
                            End If
                        End If
                    End If
                ElseIf TabControl1.SelectedIndex = 1 Then
                    If e.Control = True Then
                        If e.Shift = True Then
                            If Label15.BorderStyle = BorderStyle.FixedSingle Then
                                ' Writing TextBox1 also triggers TextBox1_TextChanged, which sets
                                ' ftp_ip before the explicit assignment and Save.
                                TextBox1.Text = InputBox("Editar valor de 'ftp_ip':", "Modo desarrollador")
                                My.Settings.ftp_ip = TextBox1.Text
                                My.Settings.Save()
                                Label15.BorderStyle = BorderStyle.None
                                count2 = 0
                                Exit Sub
                            End If
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Button11 is stored in btn_sel1; same prompt-and-save pattern as the other category
        ' buttons.
        Dim txt As String = InputBox("Introduce una categoria:", "Crear nuevo botón")
        Button11.Text = txt
        My.Settings.btn_sel1 = txt
        My.Settings.Save()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Button7 is stored in btn_sel6.
        Dim txt As String = InputBox("Introduce una categoria:", "Crear nuevo botón")
        Button7.Text = txt
        My.Settings.btn_sel6 = txt
        My.Settings.Save()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Button8 is stored in btn_sel7.
        Dim txt As String = InputBox("Introduce una categoria:", "Crear nuevo botón")
        Button8.Text = txt
        My.Settings.btn_sel7 = txt
        My.Settings.Save()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Button9 is stored in btn_sel8.
        Dim txt As String = InputBox("Introduce una categoria:", "Crear nuevo botón")
        Button9.Text = txt
        My.Settings.btn_sel8 = txt
        My.Settings.Save()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Novedades.ShowDialog()
    End Sub

    ''' <summary>
    ''' Keeps the group and its sub-options consistent while the form is open; Button13 applies the
    ''' same clearing rule before saving.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GroupBox1.Enabled = True
        Else
            GroupBox1.Enabled = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' The debug flag is True only while Shift was the last key pressed on Button16. In that
        ' case a click toggles debug_mode instead of switching credentials, and the method returns
        ' early.
        If debug = True Then
            If My.Settings.debug_mode = False Then
                My.Settings.debug_mode = True
                Console.Beep()
                Label16.Text = "Modo de depuración activado."
            Else
                My.Settings.debug_mode = False
                Console.Beep()
                Label16.Text = "Modo de depuración desactivado."
            End If
            Exit Sub
        End If
        ' login records what the next click applies: "community" fills the fixed community
        ' credentials and locks the boxes, while "admin" clears them for manual entry. Each branch
        ' flips login to the other value.
        If login = "community" Then
            ' Setting TextBox2 raises TextBox2_TextChanged, which already updates login, the
            ' button text and the lock state; the lines below then set the same values again.
            TextBox2.Text = "communityuser"
            TextBox3.Text = "<COMMUNITY_PASSWORD>"
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            Button16.Text = "Iniciar sesión como Comunidad"
            login = "admin"
        Else
            TextBox2.Text = ""
            TextBox3.Text = ""
            TextBox2.Enabled = True
            TextBox3.Enabled = True
            Button16.Text = "Iniciar sesión como Administrador"
            login = "community"
        End If
    End Sub

    Private Sub updateCheck_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles updateCheck.DoWork
        ' Runs on the worker thread started by Button2.
        autoupdate.comprobarUpdate(True)
    End Sub
    'ACTIVADOR Modo desarrollador (IP del servidor)
    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click
        ' Same five-click arming as Label8_Click, but it uses count2 and Label15, and it unlocks
        ' the ftp_ip edit on tab index 1.
        count2 += 1
        Select Case count2
            Case Is = 5
                Label15.BorderStyle = BorderStyle.FixedSingle
        End Select
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim o As MsgBoxResult = MsgBox("¿Estas seguro que quieres desbloquear los servidores personalizados?" + vbCrLf + vbCrLf + "CyretraAdmin es unicamente compatible con los servidores de NMB o servidores compatibles con el protocolo FTP basado en gpcore_v1 o mayor." + vbCrLf + "CyretraAdmin no puede ser utilizado como un cliente FTP estandar, solo con servidores compatibles con gpcore_v1 o mayor." + vbCrLf + vbCrLf + "¿Estas seguro que quieres modificar este ajuste?", vbYesNo + vbCritical + vbQuestion, "Cambiar IP del Servidor FTP maestro")
        ' After confirmation TextBox1 becomes editable and the unlock button is hidden for the
        ' rest of this form's lifetime.
        If o = vbYes Then
            Button17.Visible = False
            TextBox1.Enabled = True
            TextBox1.ReadOnly = False
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Every edit of the server address goes straight into My.Settings and is saved with the
        ' next Save.
        My.Settings.ftp_ip = TextBox1.Text
    End Sub

    Private Sub Button16_KeyDown(sender As Object, e As KeyEventArgs) Handles Button16.KeyDown
        ' Any key other than Shift clears the flag, and KeyUp clears it too.
        If e.KeyCode = Keys.ShiftKey Then
            debug = True
        Else
            debug = False
        End If
    End Sub

    Private Sub Button16_KeyUp(sender As Object, e As KeyEventArgs) Handles Button16.KeyUp
        debug = False
    End Sub
    'ONLINE, DESPUÉS WEB
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Signs in by fetching a text file named after the stored ftp_usr and runs off the UI
        ' thread. Dialogs and restarts are marshalled back with Invoke.
        Dim stream As IO.Stream = Nothing
        Try
            Dim request As WebRequest = WebRequest.Create("http://nmb.example/GPM/accounts/" + My.Settings.ftp_usr + ".txt")
            stream = request.GetResponse().GetResponseStream()
            ' Open the stream using a StreamReader for easy access.
            Dim readStream As IO.StreamReader = New IO.StreamReader(stream)
            ' Read the content.
            Dim responseFromServer As String = readStream.ReadToEnd
            stream.Close()
            ' A "not found" page returned as text means the account does not exist yet: the
            ' creation dialog runs, settings are saved and the application restarts. Unlike the
            ' exception path below, this branch does not open the sync dialog.
            If responseFromServer.Contains("Page Not Found - error 404") = True Then
                Invoke(Sub() perfil_create.ShowDialog())
                My.Settings.Save()
                Invoke(Sub() Application.Restart())
            Else
                ' The profile is one string with fields separated by "#/#". More than 16 pieces
                ' are required so that index 16 exists; for example, a response with 17 fields
                ' gives indexes 0 to 16.
                Dim aSplit() As String = Split(responseFromServer, "#/#")
                If aSplit.Length > 16 Then
                    ' The fields are stored in the shared user array before perfil_sync opens.
                    user = aSplit
                    ' Sync, save and restart happen only when fields 0 and 16 pass the Is "" test.
                    ' Otherwise the method ends with Button18 still disabled.
                    If Not aSplit(0) Is "" And Not aSplit(16) Is "" Then
                        Invoke(Sub() perfil_sync.ShowDialog())
                        My.Settings.Save()
                        Invoke(Sub() Application.Restart())
                    End If
                End If
            End If
        Catch ex As Exception
            ' An HTTP 404 raised as an exception leads to creation and then, unless
            ' creation_cancelled was set, to sync, followed by save and restart.
            If ex.Message.Contains("404") = True Then
                Invoke(Sub() perfil_create.ShowDialog())
                If creation_cancelled = False Then
                    Invoke(Sub() perfil_sync.ShowDialog())
                End If
                My.Settings.Save()
                Invoke(Sub() Application.Restart())
            Else
                ' Any other error is shown, and Button18 is re-enabled on the UI thread so the
                ' user can try again.
                MsgBox(ex.Message)
                Invoke(Sub() Button18.Enabled = True)
            End If
        End Try
    End Sub
    'Eliminación de cuenta
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Dim o As MsgBoxResult = MsgBox("Atención:" + vbCrLf + vbCrLf + "Estas a punto de borrar tu cuenta de CyveMex Online." + vbCrLf + "Al hacer esto, perderas toda la información guardada en la nube." + vbCrLf + vbCrLf + "Como comprenderas, no recomendamos hacer esto, pues nos ha llevado trabajo preparar esta función." + vbCrLf + "Nota: Tu progreso local se mantendra guardado." + vbCrLf + vbCrLf + "¿Estas seguro que desea continuar?", vbYesNo + vbCritical + vbQuestion, "Atención - ¿Estas seguro?")
        ' Deletion needs two separate Yes answers. It then runs perfil_upload with upload_mode 1,
        ' saves and restarts.
        If o = vbYes Then
            Dim o2 As MsgBoxResult = MsgBox("¿Estas totalmente seguro?" + vbCrLf + "SE PERDERAN TODOS LOS DATOS DE LA NUBE Y TODAS TUS FUNCIONES ONLINE" + vbCrLf + "Esto tambíen afecta a los marcadores online." + vbCrLf + vbCrLf + "¿Estas seguro que desea continuar?", vbYesNo + vbCritical + vbQuestion, "Atención - ¿Estas seguro?")
            If o2 = vbYes Then
                upload_mode = 1
                perfil_upload.ShowDialog()
                upload_mode = 0
                My.Settings.Save()
                Application.Restart()
            End If
        End If
    End Sub
    'Iniciar Sesión
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ' The button's text selects the action: "Iniciar sesión" starts the background sign-in,
        ' and any other text signs out.
        If Button18.Text = "Iniciar sesión" Then
            ' Button18 is disabled while the worker runs; BackgroundWorker1_DoWork re-enables it
            ' only on a non-404 error.
            If login_enabled = True Then
                Button18.Enabled = False
                BackgroundWorker1.RunWorkerAsync()
            Else
                Button18.Text = "Debes iniciar sesión en FTP"
                Button18.Enabled = False
            End If
        Else
            ' Signing out clears username first, so the reloaded form no longer takes the
            ' signed-in branch in ajustes_Load.
            My.Settings.username = ""
            ' The form is rebuilt by removing all controls and re-running InitializeComponent.
            ' ajustes_Load then refills them from My.Settings, and the Online tab is reselected.
            Me.Controls.Clear()
            Me.InitializeComponent()
            ajustes_Load(e, e)
            TabControl1.SelectedTab = TabPageONLINE
            My.Settings.Save()
        End If
    End Sub
    'Sincronizar progreso
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' Restart after sync makes the whole application reload the synced settings.
        perfil_sync.ShowDialog()
        Application.Restart()
    End Sub
End Class
