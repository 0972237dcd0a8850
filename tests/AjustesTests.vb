''' <summary>
''' Drives the settings form through its tabs and checks what reaches the settings store: category
''' buttons, FTP credentials, login and debug toggles, notifications, statistics, and the repair and
''' factory-reset actions. Each test opens a shown form through Abrir, changes controls or raises
''' events through the shared helpers, answers the expected dialogs by title, and asserts on Config
''' and on control state.
''' </summary>
Public Class AjustesTests
    ''' <summary>
    ''' Ctrl+Shift+E as a single key event. Two tests use this chord to confirm developer mode after
    ''' five label clicks.
    ''' </summary>
    Private Shared ReadOnly CtrlShiftE As New KeyEventArgs(Keys.E Or Keys.Control Or Keys.Shift)

    ''' <summary>
    ''' Showing the form makes its Load run before the test touches any control.
    ''' </summary>
    Private Shared Function Abrir() As CyveMex.ajustes
        Dim formulario = Formas.ajustes
        formulario.Show()
        Return formulario
    End Function

    <Fact>
    Public Sub LosBotonesGuardanSuCategoriaYLaMuestranAlAbrir()
        Ejecutar(
            Sub()
                Dim formulario = Abrir()
                ' Listed in settings-slot order: Button11 feeds btn_sel1 and Button9 feeds
                ' btn_sel8, as the asserts below check.
                Dim botones = {formulario.Button11, formulario.Button10, formulario.Button3, formulario.Button5, formulario.Button6, formulario.Button7, formulario.Button8, formulario.Button9}
                For n = 1 To 8
                    ' Each press is answered with the category name typed into the "Crear nuevo
                    ' botón" prompt.
                    Responder("Crear nuevo botón", "OK", "Categoria " & n)
                    Pulsar(botones(n - 1))
                Next
                Assert.Equal({"Categoria 1", "Categoria 2", "Categoria 3", "Categoria 4", "Categoria 5", "Categoria 6", "Categoria 7", "Categoria 8"},
                             {Config.btn_sel1, Config.btn_sel2, Config.btn_sel3, Config.btn_sel4, Config.btn_sel5, Config.btn_sel6, Config.btn_sel7, Config.btn_sel8})
                ' Closing and reopening checks that the names are loaded back into the buttons,
                ' not just kept on the open form.
                formulario.Close()
                formulario = Abrir()
                Assert.Equal("Categoria 1", formulario.Button11.Text)
                Assert.Equal("Categoria 8", formulario.Button9.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LasCredencialesSeGuardanAlEscribirlas()
        Ejecutar(
            Sub()
                Dim formulario = Abrir()
                formulario.TabControl1.SelectedTab = formulario.TabPage1
                formulario.TextBox2.Text = "ana"
                formulario.TextBox3.Text = "clave"
                ' Credentials are expected to be stored as they are typed, with no Accept press.
                Assert.Equal("ana", Config.ftp_usr)
                Assert.Equal("clave", Config.ftp_pass)
                ' The IP box stays disabled until Button17's warning is confirmed with Yes.
                Dim aviso = Responder("Cambiar IP del Servidor FTP maestro", "Yes")
                Pulsar(formulario.Button17)
                Assert.True(formulario.TextBox1.Enabled)
                formulario.TextBox1.Text = "ftp://otro.example/"
                Assert.Equal("ftp://otro.example/", Config.ftp_ip)
                ' Five clicks on "Dirección IP:", then Ctrl+Shift+E.
                For n = 1 To 5
                    ' Clicks are raised through OnClick directly; five of them on Label15 arm
                    ' developer mode.
                    Disparar(formulario.Label15, "OnClick", EventArgs.Empty)
                Next
                Responder("Modo desarrollador", "OK", "ftp://files.example:2299/")
                ' The chord opens a prompt whose answer becomes ftp_ip; Label15's border is then
                ' expected back to none.
                Disparar(formulario, "OnKeyDown", CtrlShiftE)
                Assert.Equal("ftp://files.example:2299/", Config.ftp_ip)
                Assert.Equal(BorderStyle.None, formulario.Label15.BorderStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub ElBotonDeLoginCambiaEntreComunidadYAdministrador()
        Ejecutar(
            Sub()
                Dim formulario = Abrir()
                formulario.TabControl1.SelectedTab = formulario.TabPage1
                ' The first press switches to the fixed community login and locks the user box;
                ' the button then offers the other mode.
                Pulsar(formulario.Button16)
                Assert.Equal("communityuser", Config.ftp_usr)
                Assert.Equal("<COMMUNITY_PASSWORD>", Config.ftp_pass)
                Assert.False(formulario.TextBox2.Enabled)
                Assert.Equal("Iniciar sesión como Comunidad", formulario.Button16.Text)
                ' The second press clears both credentials and unlocks the box again.
                Pulsar(formulario.Button16)
                Assert.Equal("", Config.ftp_usr)
                Assert.Equal("", Config.ftp_pass)
                Assert.True(formulario.TextBox2.Enabled)
                Assert.Equal("Iniciar sesión como Administrador", formulario.Button16.Text)
                ' Typing the community user switches too.
                formulario.TextBox2.Text = "communityuser"
                Assert.Equal("Iniciar sesión como Comunidad", formulario.Button16.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConMayusculasElBotonDeLoginCambiaElModoDeDepuracion()
        Ejecutar(
            Sub()
                Dim formulario = Abrir()
                formulario.TabControl1.SelectedTab = formulario.TabPage1
                ' Holding Shift through OnKeyDown makes the following presses toggle debug mode
                ' instead of the login.
                Disparar(formulario.Button16, "OnKeyDown", New KeyEventArgs(Keys.ShiftKey Or Keys.Shift))
                Pulsar(formulario.Button16)
                Assert.True(Config.debug_mode)
                Assert.Equal("Modo de depuración activado.", formulario.Label16.Text)
                Pulsar(formulario.Button16)
                Assert.False(Config.debug_mode)
                Disparar(formulario.Button16, "OnKeyUp", New KeyEventArgs(Keys.ShiftKey))
                ' After Shift is released, the toggling must not have changed the credentials.
                Assert.Equal("", Config.ftp_usr)
            End Sub)
    End Sub

    <Fact>
    Public Sub AceptarGuardaLasNotificacionesYVuelveAlMenu()
        Ejecutar(
            Sub()
                Dim formulario = Abrir()
                formulario.TabControl1.SelectedTab = formulario.TabPage2
                formulario.CheckBox2.Checked = True
                ' CheckBox4 is left as it is, yet ntf_update is still expected true after Aceptar.
                formulario.CheckBox3.Checked = False
                Pulsar(formulario.Button13)
                Assert.True(Config.ntf_minimize)
                Assert.False(Config.ntf_content)
                Assert.True(Config.ntf_update)
                ' Aceptar disposes the settings form and brings MainMenu back.
                Assert.True(formulario.IsDisposed)
                Assert.NotNull(Visible(Of CyveMex.MainMenu)())
            End Sub)
    End Sub

    <Fact>
    Public Sub QuitarLasNotificacionesQuitaLasTresDeDentro()
        Ejecutar(
            Sub()
                ' Set beforehand so that clearing CheckBox1 has something to turn off.
                Config.ntf_minimize = True
                Dim formulario = Abrir()
                formulario.TabControl1.SelectedTab = formulario.TabPage2
                formulario.CheckBox1.Checked = False
                ' Unticking the master box disables the group and unticks all three boxes inside
                ' it.
                Assert.False(formulario.GroupBox1.Enabled)
                Assert.False(formulario.CheckBox2.Checked Or formulario.CheckBox3.Checked Or formulario.CheckBox4.Checked)
                Pulsar(formulario.Button13)
                Assert.False(Config.ntf_enable)
                Assert.False(Config.ntf_minimize Or Config.ntf_content Or Config.ntf_update)
            End Sub)
    End Sub

    <Fact>
    Public Sub EstadisticasMuestraElTotalYSeEditaEnModoDesarrollador()
        Ejecutar(
            Sub()
                Config.stat_ordenada = 5
                Dim formulario = Abrir()
                ' The statistics label shows the stored count as text on load.
                Assert.Equal("5", formulario.Label8.Text)
                formulario.TabControl1.SelectedTab = formulario.TabPage3
                For n = 1 To 5
                    Disparar(formulario.Label8, "OnClick", EventArgs.Empty)
                Next
                ' The answer 40 is expected to become both the stored count and the label's text.
                Responder("Modo desarrollador", "OK", "40")
                Disparar(formulario, "OnKeyDown", CtrlShiftE)
                Assert.Equal(40, Config.stat_ordenada)
                Assert.Equal("40", formulario.Label8.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub InformacionMuestraElCopyrightRestableceYRepara()
        Ejecutar(
            Sub()
                Dim formulario = Abrir()
                formulario.TabControl1.SelectedTab = formulario.TabPage5
                Dim copyright = Responder("Información", "OK")
                Pulsar(formulario.Button1)
                Assert.Contains("NMB cyveMex v", copyright.Mensaje)
                Config.btn_sel1 = "Paisajes"
                ' Saved first, so repair and factory reset have a stored value to keep or wipe.
                Config.Save()
                Dim reparar = Responder("Reparar configuración de usuario", "Yes")
                Try
                    Pulsar(formulario.Button14)
                Catch ex As NotSupportedException
                    ' Application.Restart, which can't restart the test runner.
                End Try
                Assert.True(reparar.Respondido)
                ' Repair is answered Yes, yet btn_sel1 stays Paisajes, so repair keeps user
                ' values.
                Assert.Equal("Paisajes", Config.btn_sel1)
                Responder("Restablecer de fabrica", "Yes")
                Try
                    Pulsar(formulario.Button4)
                Catch ex As NotSupportedException
                End Try
                ' Factory reset empties the category that repair kept.
                Assert.Equal("", Config.btn_sel1)
            End Sub)
    End Sub
End Class
