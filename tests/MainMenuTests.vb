''' <summary>
''' Starts the program the way it starts at launch, and drives its main menu from Application.Idle,
''' because the menu only appears once the message loop is running. The first button must make a
''' connection form visible. The second button must bring up a window named or titled "ajustes",
''' which the watcher closes. Closing every open form afterwards lets Run return, so the asserts run
''' after the loop ends.
''' </summary>
Public Class MainMenuTests
    <Fact>
    Public Sub ElProgramaAbreElMenuYSusBotonesAbrenConexionYAjustes()
        Ejecutar(
            Sub()
                Dim conexion As CyveMex.connectDB = Nothing
                Dim ajustes = Responder("ajustes", "")
                Dim menu As CyveMex.MainMenu = Nothing
                AddHandler Application.Idle, Sub()
                                                 ' Idle fires again and again; once menu is set, this
                                                 ' guard stops the clicks from repeating.
                                                 If menu IsNot Nothing Then Return
                                                 menu = Visible(Of CyveMex.MainMenu)()
                                                 If menu Is Nothing Then Return
                                                 Pulsar(menu.Button1)
                                                 conexion = Visible(Of CyveMex.connectDB)()
                                                 Pulsar(menu.Button2)
                                                 For Each f In Abiertas()
                                                     f.Close()
                                                 Next
                                             End Sub
                ' As the program starts: My.Application runs until its last form closes.
                CyveMex.My.MyProject.Application.Run(New String() {})
                Assert.NotNull(menu)
                Assert.NotNull(conexion)
                Assert.True(ajustes.Respondido)
            End Sub)
    End Sub
End Class
