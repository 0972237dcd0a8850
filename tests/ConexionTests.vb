Imports System.IO

Public Class ConexionTests
    ' A CyveMex Online profile of the community login: 17 fields, the first the user name.
    Private Const Perfil As String = "ana#/#Paisajes#/##/##/##/##/##/##/##/#True#/#True#/#False#/#True#/#False#/#False#/#True#/#3"

    ''' <summary>
    ''' Fixed community credentials; the accounts file used below is named after this user.
    ''' </summary>
    Private Shared Sub Comunidad()
        Config.ftp_usr = "communityuser"
        Config.ftp_pass = "<COMMUNITY_PASSWORD>"
    End Sub

    <Fact>
    Public Sub ConectarGuardaLaListaSinLoQueNoEsImagenYAbreElOrganizador()
        Ejecutar(
            Sub()
                ' Three images, one with an upper-case extension, plus one file whose name only
                ' contains .jpg. Only that last file should be left out.
                File.WriteAllBytes(Path.Combine(Nuevos, "a.jpg"), Imagen())
                File.WriteAllBytes(Path.Combine(Nuevos, "b.png"), Imagen())
                File.WriteAllBytes(Path.Combine(Nuevos, "c.JPG"), Imagen())
                File.WriteAllText(Path.Combine(Nuevos, "notas.jpg.txt"), "no es una imagen")
                Comunidad()
                Config.no_ask_account = True
                Dim aviso = Responder("Elementos incompatibles encontrados", "OK")
                Formas.connectDB.Show()
                Esperar(Function() Visible(Of CyveMex.organizador)() IsNot Nothing)
                ' The incompatible-items notice counts the one dropped file.
                Assert.Contains("1 elemento/s", aviso.Mensaje)
                ' Sorted first, so the check does not depend on listing order.
                Assert.Equal({"a.jpg", "b.png", "c.JPG"}, CyveMex.FtpHelper.DBLISTA.OrderBy(Function(n) n))
                ' db_maxcnt takes the number of kept files, which organizador shows as the total.
                Assert.Equal(3, Config.db_maxcnt)
                Assert.True(CyveMex.FtpHelper.login_enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnBotonMueveLaImagenASuCategoriaYLaCuenta()
        Ejecutar(
            Sub()
                File.WriteAllBytes(Path.Combine(Nuevos, "a.jpg"), Imagen())
                File.WriteAllBytes(Path.Combine(Nuevos, "b.png"), Imagen())
                Comunidad()
                Config.btn_sel1 = "Paisajes"
                ' The list and total are set directly, skipping the connect step.
                CyveMex.FtpHelper.DBLISTA = New List(Of String) From {"a.jpg", "b.png"}
                Config.db_maxcnt = 2
                Dim organizador = Formas.organizador
                organizador.Show()
                Assert.Equal("1 de 2", organizador.Label1.Text)
                Assert.NotNull(organizador.PictureBox1.Image)
                ' Only btn_sel1 is set, so organizador's load loop is expected to disable Button2
                ' for its empty category.
                Assert.False(organizador.Button2.Enabled)
                Pulsar(organizador.Button1)
                ' MoveRemoteFile's ../Paisajes rename puts the file in a sibling folder of NUEVOS
                ' under imagenes.
                Assert.True(File.Exists(Path.Combine(Servidores, "imagenes/Paisajes/a.jpg")))
                Assert.False(File.Exists(Path.Combine(Nuevos, "a.jpg")))
                ' A successful move increments stat_ordenada and advances to the next image.
                Assert.Equal(1, Config.stat_ordenada)
                Assert.Equal("2 de 2", organizador.Label1.Text)
                Dim fin = Responder("Información", "OK")
                Pulsar(organizador.Button9)
                Assert.True(File.Exists(Path.Combine(Servidores, "imagenes/Generico/b.png")))
                ' After moving the last image, mostrarImagen finds the list exhausted, shows this
                ' notice and returns to MainMenu.
                Assert.Contains("No quedan nuevas imagenes", fin.Mensaje)
                Assert.NotNull(Visible(Of CyveMex.MainMenu)())
            End Sub)
    End Sub

    <Fact>
    Public Sub UnErrorDelServidorAlMoverSeMuestraYLaImagenSeQueda()
        Ejecutar(
            Sub()
                File.WriteAllBytes(Path.Combine(Nuevos, "a.jpg"), Imagen())
                Comunidad()
                CyveMex.FtpHelper.DBLISTA = New List(Of String) From {"a.jpg"}
                Config.db_maxcnt = 1
                Dim organizador = Formas.organizador
                organizador.Show()
                ' Deleting the file after it was shown makes the rename fail on the server.
                File.Delete(Path.Combine(Nuevos, "a.jpg"))
                Dim error_ftp = Responder("Error al mover la imagen", "OK")
                Pulsar(organizador.Button9)
                Assert.True(error_ftp.Respondido)
                Assert.Equal(0, Config.stat_ordenada)
                ' On error, organizador keeps actual, so the count stays 0 and the label still
                ' reads 1 de 1.
                Assert.Equal("1 de 1", organizador.Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnLoginRechazadoSeMuestraYNoAbreElOrganizador()
        Ejecutar(
            Sub()
                File.WriteAllBytes(Path.Combine(Nuevos, "a.jpg"), Imagen())
                Config.ftp_usr = "communityuser"
                ' Wrong password: the server's 530 reply is expected in the status label.
                Config.ftp_pass = "incorrecta"
                Dim conexion = Formas.connectDB
                conexion.Show()
                Esperar(Function() conexion.Label1.Text.StartsWith("Error al conectar a base de datos"))
                Assert.True(conexion.PictureBox2.Visible)
                Assert.Contains("530", conexion.Label1.Text)
                ' A rejected login leaves login_enabled false, and no organizador opens.
                Assert.False(CyveMex.FtpHelper.login_enabled)
                Assert.Null(Visible(Of CyveMex.organizador)())
            End Sub)
    End Sub

    <Fact>
    Public Sub LaCuentaEnLineaSeBuscaAlConectar()
        Ejecutar(
            Sub()
                File.WriteAllBytes(Path.Combine(Nuevos, "a.jpg"), Imagen())
                Comunidad()
                ' Missing (404): perfil_create offers to make one.
                Dim crear = Responder("perfil_create", "No, no me interesa ahora, pero lo mas seguro es que vuelva pronto.")
                Formas.connectDB.Show()
                Esperar(Function() Visible(Of CyveMex.organizador)() IsNot Nothing)
                ' Respondido shows that the create-profile form appeared and was answered.
                Assert.True(crear.Respondido)
                Formas.organizador.Close()
                ' Present: its fields are kept and perfil_sync offers them.
                File.WriteAllText(Path.Combine(Cuentas, "communityuser.txt"), Perfil)
                Dim sincronizar = Responder("perfil_sync", "Desconectar")
                Formas.connectDB.Show()
                Esperar(Function() Visible(Of CyveMex.organizador)() IsNot Nothing)
                Assert.True(sincronizar.Respondido)
                Assert.Equal("ana", CyveMex.FtpHelper.user(0))
                ' user(0) holds the first profile field, and answering Desconectar is expected to
                ' leave offline set.
                Assert.True(Config.offline)
            End Sub)
    End Sub

    <Fact>
    Public Sub TresConexionesEnUnaEjecucionAbrenElOrganizadorCadaVez()
        Ejecutar(
            Sub()
                ' Each connect reads the profile from the web host; an unclosed read holds one of the
                ' host's two connections, and the third connect then waits out the timeout.
                File.WriteAllBytes(Path.Combine(Nuevos, "a.jpg"), Imagen())
                Comunidad()
                Config.username = "ana"
                File.WriteAllText(Path.Combine(Cuentas, "communityuser.txt"), Perfil)
                For vez = 1 To 3
                    Formas.connectDB.Show()
                    Esperar(Function() Visible(Of CyveMex.organizador)() IsNot Nothing)
                    ' Closing organizador lets the next pass show it again and wait for it from
                    ' scratch.
                    Formas.organizador.Close()
                Next
            End Sub)
    End Sub
End Class
