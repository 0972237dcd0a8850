Imports System.IO
Imports System.Net

''' <summary>
''' Shared state and FTP helpers used by several forms: every request goes through Peticion, so
''' credentials and the passive setting are applied in one place.
''' </summary>
Module FtpHelper
    'ESTADO COMPARTIDO ENTRE FORMULARIOS
    Public DBLISTA As New List(Of String)
    ''' <summary>
    ''' Fields of the online profile. The tests expect user(0) to hold the user name read from the
    ''' accounts file.
    ''' </summary>
    Public user() As String
    Public creation_cancelled As Boolean = True
    'Modo de perfil_upload: 0 nada, 1 eliminar la cuenta, 2 actualizar el perfíl
    Public upload_mode As Integer = 0
    Public login_enabled As Boolean = False
    ''' <summary>
    ''' Copied into each request that Peticion builds, so changing it affects every later FTP call.
    ''' </summary>
    Public UsePassive As Boolean = False
    ''' <summary>
    ''' Evaluated once, when the module is first used. It is true only when a command-line argument
    ''' is exactly /silent.
    ''' </summary>
    Public ReadOnly SilentArg As Boolean = Environment.GetCommandLineArgs().Contains("/silent")

    ''' <summary>
    ''' The cast throws if url is not an ftp URL, because WebRequest.Create then returns a different
    ''' request type.
    ''' </summary>
    Function Peticion(url As String, metodo As String, usuario As String, password As String) As FtpWebRequest
        Dim request As FtpWebRequest = CType(WebRequest.Create(url), FtpWebRequest)
        request.Method = metodo
        request.Credentials = New NetworkCredential(usuario, password)
        request.UsePassive = UsePassive
        Return request
    End Function

    'Lista los nombres de una carpeta; si falla devuelve Nothing y el error en [error].
    Function ListRemoteFiles(url As String, user As String, password As String, ByRef [error] As Exception) As List(Of String)
        Try
            Dim lista As New List(Of String)
            ' Reads the name listing line by line; Peek returns -1 once the stream ends.
            Using reader As New StreamReader(Peticion(url, WebRequestMethods.Ftp.ListDirectory, user, password).GetResponse().GetResponseStream())
                Do While reader.Peek() >= 0
                    lista.Add(reader.ReadLine())
                Loop
            End Using
            [error] = Nothing
            Return lista
        Catch ex As Exception
            ' Callers detect failure by the Nothing result; [error] then holds the exception.
            [error] = ex
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Buffers the whole remote file in memory. Errors reach the caller, which is organizador's
    ''' Try.
    ''' </summary>
    Function DownloadFile(url As String, user As String, password As String) As Byte()
        Using datos As New MemoryStream()
            Using respuesta As Stream = Peticion(url, WebRequestMethods.Ftp.DownloadFile, user, password).GetResponse().GetResponseStream()
                respuesta.CopyTo(datos)
            End Using
            Return datos.ToArray()
        End Using
    End Function

    'Mueve raiz/origen/nombre a raiz/destino/nombre, creando la carpeta destino si no existe.
    Sub MoveRemoteFile(raiz As String, origen As String, destino As String, nombre As String, user As String, password As String)
        Try
            ' Every WebException is swallowed here, not only the one raised when the folder
            ' already exists.
            Peticion(raiz & destino, WebRequestMethods.Ftp.MakeDirectory, user, password).GetResponse().Close()
        Catch ex As WebException
            'La carpeta ya existe
        End Try
        Dim mover As FtpWebRequest = Peticion(raiz & origen & "/" & nombre, WebRequestMethods.Ftp.Rename, user, password)
        ' RenameTo is relative to the source folder. With origen NUEVOS, destino Paisajes and
        ' nombre a.jpg it becomes ../Paisajes/a.jpg, which lands in raiz/Paisajes; this works only
        ' when origen is one level deep.
        mover.RenameTo = "../" & destino & "/" & nombre
        mover.GetResponse().Close()
    End Sub
End Module
