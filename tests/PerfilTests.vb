Imports System.IO

Public Class PerfilTests
    ''' <summary>
    ''' Server-side profile of the account named by ftp_usr; Preparar recreates the accounts folder
    ''' empty, so this file exists only when a test writes it.
    ''' </summary>
    Private Shared ReadOnly Cuenta As String = Path.Combine(Cuentas, "communityuser.txt")

    ''' <summary>
    ''' Gives btn_sel1 and stat_ordenada known values so that a written profile can be compared
    ''' field by field.
    ''' </summary>
    Private Shared Function Ajustes() As CyveMex.ajustes
        Config.ftp_usr = "communityuser"
        Config.btn_sel1 = "Paisajes"
        Config.stat_ordenada = 7
        Dim formulario = Formas.ajustes
        formulario.Show()
        ' Pulsar waits for CanSelect, which stays false for a button on a tab page that is not in
        ' view.
        formulario.TabControl1.SelectedTab = formulario.TabPageONLINE
        Return formulario
    End Function

    ' perfil_new open, with the name typed in.
    Private Shared Function PerfilNuevo(nombre As String) As CyveMex.perfil_new
        Config.ftp_usr = "communityuser"
        Dim formulario = Formas.perfil_new
        formulario.Show()
        formulario.TextBox1.Text = nombre
        Return formulario
    End Function

    <Fact>
    Public Sub IniciarSesionSinPerfilLoCreaYLoSincroniza()
        Ejecutar(
            Sub()
                ' Preparar turns login off before each test, so this test must turn it back on to
                ' get the login path.
                CyveMex.FtpHelper.login_enabled = True
                Dim formulario = Ajustes()
                ' Watchers are started before the click, because the dialogs they answer appear
                ' during it.
                Responder("perfil_create", "Crear nueva cuenta ahora")
                Responder("perfil_new", "Crear cuenta", "ana")
                Dim bienvenida = Responder("CyveMex Online", "OK")
                Responder("perfil_sync", "Sincronizar")
                Pulsar(formulario.Button18)
                ' Creating and then syncing the profile runs on the worker, so this wait is longer
                ' than the default.
                Esperar(Function() Not formulario.BackgroundWorker1.IsBusy, 60)
                Assert.Contains("Bienvenido a CyveMex Online, ana", bienvenida.Mensaje)
                ' Fields are joined by "#/#": the typed name "ana", then btn_sel1 "Paisajes", then
                ' empty fields, then flags, and stat_ordenada 7 last.
                Assert.Equal("ana#/#Paisajes#/##/##/##/##/##/##/##/#True#/#True#/#False#/#True#/#False#/#False#/#False#/#7", File.ReadAllText(Cuenta))
                Assert.Equal("ana", Config.username)
            End Sub)
    End Sub

    <Fact>
    Public Sub IniciarSesionConPerfilLoSincroniza()
        Ejecutar(
            Sub()
                ' Values differ from those Ajustes sets ("Retratos" against "Paisajes", 12 against
                ' 7), so the asserts show they came from this file.
                File.WriteAllText(Cuenta, "ana#/#Retratos#/#Mar#/##/##/##/##/##/##/#False#/#False#/#False#/#False#/#False#/#False#/#False#/#12")
                CyveMex.FtpHelper.login_enabled = True
                Dim formulario = Ajustes()
                Dim sincronizar = Responder("perfil_sync", "Sincronizar")
                ' Then Application.Restart, which can't restart the test runner and says so.
                Responder("CyveMex", "OK")
                Pulsar(formulario.Button18)
                Esperar(Function() Not formulario.BackgroundWorker1.IsBusy)
                ' The answered dialog must be the default perfil_sync instance and not a separate
                ' copy.
                Assert.Same(Formas.perfil_sync, sincronizar.Forma)
                Assert.Equal(12, Config.stat_ordenada)
                Assert.Equal("ana", Config.username)
                Assert.Equal("Retratos", Config.btn_sel1)
                Assert.Equal("Mar", Config.btn_sel2)
                ' Every flag in the written profile is False, so a flag that was synced reads as
                ' False here.
                Assert.False(Config.ntf_enable)
            End Sub)
    End Sub

    <Fact>
    Public Sub CerrarSesionOlvidaAlUsuario()
        Ejecutar(
            Sub()
                Config.username = "ana"
                Dim formulario = Ajustes()
                ' With username already set the form shows as connected, and Button18 logs out at
                ' once, without dialogs or the worker.
                Assert.Equal("CONECTADO", formulario.Label26.Text)
                Pulsar(formulario.Button18)
                Assert.Equal("", Config.username)
                Assert.Equal("DESCONECTADO", formulario.Label26.Text)
                Assert.Equal("Iniciar sesión", formulario.Button18.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AceptarActualizaElPerfilDelUsuario()
        Ejecutar(
            Sub()
                File.WriteAllText(Cuenta, "perfil anterior")
                Config.username = "Íñigo"
                ' The accept button overwrites "perfil anterior" with the current settings and
                ' goes back to the main menu.
                Pulsar(Ajustes().Button13)
                Assert.Equal("Íñigo#/#Paisajes#/##/##/##/##/##/##/##/#True#/#True#/#False#/#True#/#False#/#False#/#False#/#7", File.ReadAllText(Cuenta))
                Assert.NotNull(Visible(Of CyveMex.MainMenu)())
            End Sub)
    End Sub

    <Fact>
    Public Sub EliminarCuentaBorraElPerfilYGuardaLoLocal()
        Ejecutar(
            Sub()
                File.WriteAllText(Cuenta, "ana#/#Paisajes")
                Config.username = "ana"
                Dim formulario = Ajustes()
                ' Two confirmations come one after the other; the shared atendidas set keeps each
                ' watcher from answering the same window.
                Responder("Atención - ¿Estas seguro?", "Yes")
                Responder("Atención - ¿Estas seguro?", "Yes")
                Try
                    Pulsar(formulario.Button21)
                Catch ex As NotSupportedException
                    ' Application.Restart, which can't restart the test runner.
                End Try
                Assert.False(File.Exists(Cuenta))
                Assert.Equal("", Config.username)
                ' The local settings survive after the account is deleted.
                Assert.Equal("Paisajes", Config.btn_sel1)
                Assert.Equal(7, Config.stat_ordenada)
            End Sub)
    End Sub

    <Fact>
    Public Sub SincronizarSinPerfilEnElServidorAvisaYNoCambiaNada()
        Ejecutar(
            Sub()
                Config.ftp_usr = "communityuser"
                Config.btn_sel1 = "Paisajes"
                Dim sincronizar = Formas.perfil_sync
                sincronizar.Show()
                ' The accounts folder is empty, so the server has no profile to send, and the
                ' error text must carry 404.
                Dim fallo = Responder("Error catastrofico", "OK")
                Pulsar(sincronizar.Button1)
                Assert.Contains("404", fallo.Mensaje)
                Assert.Equal("", Config.username)
                Assert.Equal("Paisajes", Config.btn_sel1)
            End Sub)
    End Sub

    <Fact>
    Public Sub CrearPerfilReemplazaElAnteriorYGuardaLasTildes()
        Ejecutar(
            Sub()
                File.WriteAllText(Cuenta, "perfil anterior")
                Dim nuevo = PerfilNuevo("Íñigo")
                Dim bienvenida = Responder("CyveMex Online", "OK")
                Pulsar(nuevo.Button1)
                Esperar(Function() Not nuevo.Visible)
                Assert.Contains("Bienvenido a CyveMex Online, Íñigo", bienvenida.Mensaje)
                ' PerfilNuevo leaves btn_sel1 and stat_ordenada at the values Preparar resets them
                ' to, which gives the empty second field and the final 0. The accented name must
                ' come back unchanged.
                Assert.Equal("Íñigo#/##/##/##/##/##/##/##/##/#True#/#True#/#False#/#True#/#False#/#False#/#False#/#0", File.ReadAllText(Cuenta))
                Assert.Equal("Íñigo", Config.username)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnPerfilLeidoQueNoCoincideNoIniciaSesion()
        Ejecutar(
            Sub()
                Dim nuevo = PerfilNuevo("ana")
                Dim fallo = Responder("Error catastrofico", "OK")
                Pulsar(nuevo.Button1)
                ' Another copy of the program writes its profile while this one waits for the server.
                Esperar(Function() nuevo.ProgressBar1.Value >= 50)
                File.WriteAllText(Cuenta, "perfil de otro equipo")
                Esperar(Function() Not nuevo.Visible)
                Assert.Contains("no concuerda", fallo.Mensaje)
                Assert.Equal("", Config.username)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnaSubidaRechazadaSeMuestraYCierraElFormulario()
        Ejecutar(
            Sub()
                ' Without the accounts folder the upload has nowhere to go and fails.
                Directory.Delete(Cuentas)
                Dim nuevo = PerfilNuevo("ana")
                Dim fallo = Responder("Error catastrofico", "OK")
                Pulsar(nuevo.Button1)
                Esperar(Function() Not nuevo.Visible)
                Assert.Contains("No se a podido conectar al servidor", fallo.Mensaje)
                Assert.Equal("", Config.username)
            End Sub)
    End Sub

    <Fact>
    Public Sub CrearPerfilPideUnNombreYRecuerdaNoPreguntar()
        Ejecutar(
            Sub()
                Dim crear = Formas.perfil_create
                crear.Show()
                ' Ticking the box stores no_ask_account right away, with no button press needed.
                crear.CheckBox1.Checked = True
                Assert.True(Config.no_ask_account)
                Dim nuevo = Formas.perfil_new
                nuevo.Show()
                Dim aviso = Responder("Advertencia", "OK")
                ' An empty name is refused with a warning, and the name box stays visible so the
                ' user can try again.
                Pulsar(nuevo.Button1)
                Assert.Equal("Debes introducir un nombre.", aviso.Mensaje)
                Assert.True(nuevo.TextBox1.Visible)
            End Sub)
    End Sub
End Class
