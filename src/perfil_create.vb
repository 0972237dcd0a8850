''' <summary>
''' Asks whether to create a new profile: Button1 hides this dialog, shows perfil_new modally and
''' closes once that returns, while Button2 only closes.
''' </summary>
Public Class perfil_create

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
        perfil_new.ShowDialog()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the no_ask_account setting equal to the box, which Load first fills from that same
    ''' setting.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            My.Settings.no_ask_account = True
        Else
            My.Settings.no_ask_account = False
        End If
    End Sub

    Private Sub perfil_create_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Settings.no_ask_account Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
    End Sub
End Class
