Imports System.IO

Public Class ActualizacionTests
    <Fact>
    Public Sub AceptarCreaYQuitaElAccesoDeInicio()
        Ejecutar(
            Sub()
                ' Startup-folder shortcut that Aceptar is expected to write when CheckBox5 is
                ' ticked and remove when it is unticked.
                Dim acceso = Environment.GetFolderPath(Environment.SpecialFolder.Startup) + "/cyvemex.lnk"
                Dim formulario = Formas.ajustes
                formulario.Show()
                formulario.TabControl1.SelectedTab = formulario.TabPage2
                formulario.CheckBox5.Checked = True
                Pulsar(formulario.Button13)
                ' Reading the link back as text gives its target path, expected to be the
                ' executable's file name.
                Assert.Equal(Path.GetFileName(Application.ExecutablePath), File.ReadAllText(acceso))
                Assert.True(Config.pgrm_srv)
                formulario = Formas.ajustes
                formulario.Show()
                ' Reopening must show the box ticked again, from the stored pgrm_srv.
                Assert.True(formulario.CheckBox5.Checked)
                formulario.CheckBox5.Checked = False
                Pulsar(formulario.Button13)
                Assert.False(File.Exists(acceso))
            End Sub)
    End Sub

    <Fact>
    Public Sub ComprobarActualizacionesOfreceLaNuevaYAvisaSiNoHay()
        Ejecutar(
            Sub()
                Dim formulario = Formas.ajustes
                formulario.Show()
                formulario.TabControl1.SelectedTab = formulario.TabPage4
                Version("9.9.9.9")
                ' Answering No to comprobarUpdate's offer stops before anything is renamed or
                ' downloaded.
                Dim oferta = Responder("Actualización 9.9.9.9 CyveMex", "No")
                Pulsar(formulario.Button2)
                ' The check runs on the form's worker, so the test waits for it to finish before
                ' reading the message.
                Esperar(Function() Not formulario.updateCheck.IsBusy)
                Assert.Contains("nuevos datos de actualización v9.9.9.9", oferta.Mensaje)
                ' The same version, as a text file ends it.
                Version(GetType(CyveMex.ajustes).Assembly.GetName().Version.ToString & vbLf)
                Dim ninguna = Responder("Actualizador", "OK")
                Pulsar(formulario.Button2)
                ' A second press while the check runs.
                Pulsar(formulario.Button2)
                Esperar(Function() Not formulario.updateCheck.IsBusy)
                Assert.Equal("No hay nuevas actualizaciones.", ninguna.Mensaje)
            End Sub)
    End Sub

    <Fact>
    Public Sub NovedadesMuestraLaVersionQueCorre()
        Ejecutar(
            Sub()
                Dim version = GetType(CyveMex.ajustes).Assembly.GetName().Version
                Dim formulario = Formas.ajustes
                formulario.Show()
                formulario.TabControl1.SelectedTab = formulario.TabPage4
                Dim novedades = Responder("Novedades", "Cerrar")
                Pulsar(formulario.Button15)
                ' Novedades joins only major, minor and build, so the revision is left out of the
                ' expected text.
                Assert.Contains("Versión: " & version.Major & "." & version.Minor & "." & version.Build, novedades.Mensaje)
            End Sub)
    End Sub
End Class
