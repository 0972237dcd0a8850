Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's forms as a person would. Every test runs on one thread, which owns the forms it
' opens; dialogs that the program shows on other threads are answered on their own threads.
Module UI
    Public ReadOnly Servidores As String = If(Environment.GetEnvironmentVariable("CYVEMEX_SERVERS"), "/tmp/cyvemex-servers")
    Public ReadOnly Cuentas As String = Path.Combine(Servidores, "web/public_html/GPM/accounts")
    Public ReadOnly Nuevos As String = Path.Combine(Servidores, "imagenes/NUEVOS")
    Private ReadOnly trabajos As New BlockingCollection(Of Action)
    Private ReadOnly atendidas As New HashSet(Of Form)
    ' Counts the tests run, so that a test's unanswered watchers stop when the next test starts.
    Private ronda As Integer

    ReadOnly Property Config As CyveMex.My.MySettings
        Get
            Return CyveMex.My.MySettings.Default
        End Get
    End Property

    ' The forms' default instances, as the program's own code names them (ajustes, MainMenu, ...).
    ReadOnly Property Formas As CyveMex.My.MyProject.MyForms
        Get
            Return CyveMex.My.MyProject.Forms
        End Get
    End Property

    ' Runs a test's steps on the UI thread, after closing the forms the last test left open and resetting
    ' the settings, the state the forms share and the servers' files.
    Sub Ejecutar(pasos As Action)
        Dim fallo As Exception = Nothing
        Dim hecho As New ManualResetEventSlim()
        trabajos.Add(Sub()
                         Try
                             Preparar()
                             pasos()
                         Catch ex As Exception
                             fallo = ex
                         End Try
                         hecho.Set()
                     End Sub)
        If Not hecho.Wait(TimeSpan.FromSeconds(120)) Then
            ' A dialog that nobody answers holds the UI thread: close every window to free it.
            CerrarTodo()
            hecho.Wait(TimeSpan.FromSeconds(30))
            Throw New TimeoutException("La prueba se quedó esperando en una ventana.")
        End If
        If fallo IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fallo).Throw()
    End Sub

    Sub New()
        Dim ui As New Thread(Sub()
                                 For Each trabajo In trabajos.GetConsumingEnumerable()
                                     trabajo()
                                 Next
                             End Sub) With {.IsBackground = True}
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
    End Sub

    Private Sub Preparar()
        ronda += 1
        SyncLock atendidas
            atendidas.Clear()
        End SyncLock
        CerrarTodo()
        ' A dialog closed after ShowDialog is hidden, not disposed, and its default instance would come back.
        Formas.perfil_create = Nothing
        Formas.perfil_new = Nothing
        Formas.perfil_sync = Nothing
        ' Every setting back to the value a first start gives it (ApplicationSettingsBase.Reset under
        ' Mono keeps what user.config holds when it is the first thing a process does with them).
        For Each propiedad As Configuration.SettingsProperty In Config.Properties
            Config(propiedad.Name) = New Configuration.SettingsPropertyValue(propiedad).PropertyValue
        Next
        ' No update check in the background, and no start-up shortcut, unless a test asks for them.
        Config.autoupdate = False
        Config.pgrm_srv = False
        CyveMex.FtpHelper.DBLISTA = New List(Of String)
        CyveMex.FtpHelper.user = Nothing
        CyveMex.FtpHelper.creation_cancelled = True
        CyveMex.FtpHelper.upload_mode = 0
        CyveMex.FtpHelper.login_enabled = False
        CyveMex.FtpHelper.UsePassive = False
        For Each carpeta In Directory.GetDirectories(Path.Combine(Servidores, "imagenes"))
            Directory.Delete(carpeta, True)
        Next
        Directory.CreateDirectory(Nuevos)
        If Directory.Exists(Cuentas) Then Directory.Delete(Cuentas, True)
        Directory.CreateDirectory(Cuentas)
        Version(GetType(CyveMex.ajustes).Assembly.GetName().Version.ToString)
    End Sub

    ' Disposes the forms of this thread and closes those that other threads show.
    Private Sub CerrarTodo()
        For Each f In Abiertas()
            If Not f.InvokeRequired Then
                f.Dispose()
            ElseIf f.IsHandleCreated Then
                f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
            End If
        Next
    End Sub

    ' Writes the newest version that the update check reads.
    Sub Version(numero As String)
        File.WriteAllText(Path.Combine(Servidores, "web/public_html/GPM/ver.txt"), numero)
    End Sub

    ' Pumps this thread's messages until the condition holds.
    Sub Esperar(condicion As Func(Of Boolean), Optional segundos As Integer = 30)
        Dim limite = Date.Now.AddSeconds(segundos)
        Do Until condicion()
            If Date.Now > limite Then Throw New TimeoutException("La condición no se cumplió a tiempo. Abiertas: " & String.Join(", ", Abiertas().Select(Function(f) f.Name & " [" & f.Text & "]")))
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    Function Abiertas() As List(Of Form)
        Try
            Return Application.OpenForms.Cast(Of Form)().ToList()
        Catch ex As InvalidOperationException
            Return New List(Of Form)
        End Try
    End Function

    Function Visible(Of T As Form)() As T
        Return Abiertas().OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ' What a window said, once Responder has answered it.
    Class Dialogo
        Public Mensaje As String
        Public Respondido As Boolean
        Public Forma As Form
    End Class

    ' Answers the next window named or titled `nombre`, on the thread that shows it: types `texto` into
    ' its text box, then presses its button `boton` ("" closes it). Returns what the window said.
    Function Responder(nombre As String, boton As String, Optional texto As String = Nothing) As Dialogo
        Dim d As New Dialogo
        Dim vigilante As New Thread(
            Sub()
                Dim mia = ronda
                Do While ronda = mia
                    For Each f In Abiertas()
                        If (f.Name = nombre OrElse f.Text = nombre) AndAlso f.Visible AndAlso f.IsHandleCreated Then
                            SyncLock atendidas
                                If Not atendidas.Add(f) Then Continue For
                            End SyncLock
                            f.BeginInvoke(Sub() Contestar(f, d, boton, texto))
                            Return
                        End If
                    Next
                    Thread.Sleep(50)
                Loop
            End Sub) With {.IsBackground = True}
        vigilante.Start()
        Return d
    End Function

    Private Sub Contestar(f As Form, d As Dialogo, boton As String, texto As String)
        Dim controles = Todos(f)
        Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        d.Mensaje = If(campo IsNot Nothing, CStr(campo.GetValue(f)), String.Join(vbLf, controles.OfType(Of Label)().Select(Function(l) l.Text)))
        If texto IsNot Nothing Then controles.OfType(Of TextBox)().First().Text = texto
        d.Respondido = True
        d.Forma = f
        If boton = "" Then
            f.Close()
        Else
            ' A click through OnClick: a form shown again from a worker thread is that thread's default
            ' instance, which may still hide the button from the last time it was shown.
            Disparar(controles.OfType(Of Button)().First(Function(b) b.Text = boton), "OnClick", EventArgs.Empty)
        End If
    End Sub

    Private Function Todos(control As Control) As List(Of Control)
        Dim lista As New List(Of Control)
        For Each hijo As Control In control.Controls
            lista.Add(hijo)
            lista.AddRange(Todos(hijo))
        Next
        Return lista
    End Function

    ' Clicks a button once it can be clicked: shown, enabled and on the tab page in view.
    Sub Pulsar(boton As Button)
        Esperar(Function() boton.CanSelect)
        boton.PerformClick()
    End Sub

    ' Raises a control's event as a click or a key press does, e.g. Disparar(label, "OnClick", EventArgs.Empty).
    Sub Disparar(control As Control, metodo As String, e As EventArgs)
        GetType(Control).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ' A small real PNG image.
    Function Imagen() As Byte()
        Using bmp As New Bitmap(4, 4), datos As New MemoryStream()
            bmp.Save(datos, Imaging.ImageFormat.Png)
            Return datos.ToArray()
        End Using
    End Function
End Module
