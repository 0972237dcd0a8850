Imports System.IO
Imports System.Net
Public Class perfil_sync
    ''' <summary>
    ''' Marks the profile online, fetches the account text file named after ftp_usr, splits it on
    ''' "#/#" and copies fields 0 to 16 into settings in that fixed order, then saves. Finally
    ''' closes the form on success and on error alike.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Cleared before the request, so offline stays False even if the download fails.
        My.Settings.offline = False
        Label2.Text = "Sincronizando con el servidor..." + vbNewLine + vbNewLine + "Aplicando ajustes y estadisticas de la nube..."
        Button1.Visible = False
        Button2.Visible = False
        ProgressBar1.Visible = True
        ProgressBar1.Enabled = True
        Try
            Dim sync_request = WebRequest.Create("http://profiles.example/GPM/accounts/" + My.Settings.ftp_usr + ".txt")
            Dim sync_download As Stream = sync_request.GetResponse().GetResponseStream()
            Dim sync_file_str As New StreamReader(sync_download)
            ' The text needs at least 17 fields; with fewer, indexing throws partway through, so
            ' earlier settings are already changed in memory but Save is skipped and the error box
            ' appears.
            Dim sync_data = Split(sync_file_str.ReadToEnd, "#/#")
            sync_download.Close()
            My.Settings.username = sync_data(0)
            My.Settings.btn_sel1 = sync_data(1)
            My.Settings.btn_sel2 = sync_data(2)
            My.Settings.btn_sel3 = sync_data(3)
            My.Settings.btn_sel4 = sync_data(4)
            My.Settings.btn_sel5 = sync_data(5)
            My.Settings.btn_sel6 = sync_data(6)
            My.Settings.btn_sel7 = sync_data(7)
            My.Settings.btn_sel8 = sync_data(8)
            My.Settings.ntf_enable = sync_data(9)
            My.Settings.ntf_content = sync_data(10)
            My.Settings.ntf_minimize = sync_data(11)
            My.Settings.ntf_update = sync_data(12)
            My.Settings.pgrm_srv = sync_data(13)
            My.Settings.debug_mode = sync_data(14)
            My.Settings.autoupdate = sync_data(15)
            My.Settings.stat_ordenada = sync_data(16)
            My.Settings.Save()
        Catch ex As Exception
            MsgBox("A ocurrido un error fatal:" + vbNewLine + vbNewLine + ex.Message + vbNewLine + vbNewLine + "Pulsa OK para salir al menú.", MsgBoxStyle.Critical, "Error catastrofico")
        Finally
            Me.Close()
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Declines syncing: records offline mode and closes without any request, so local settings
        ' stay as they are.
        My.Settings.offline = True
        Me.Close()
    End Sub

    Private Sub perfil_sync_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
