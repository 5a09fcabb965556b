Imports Microsoft.Win32

''' <summary>
''' Windows shows legalnoticecaption and legalnoticetext before logon; empty values show nothing.
''' </summary>
Public Class FrmMessage

    Private Sub FrmMessage_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim regkey As Microsoft.Win32.RegistryKey

        'Set key value to open the Registry
        regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", True)
        'Show the message that is set now
        TxtCaption.Text = regkey.GetValue("legalnoticecaption", "")
        TxtText.Text = regkey.GetValue("legalnoticetext", "")
        regkey.Close()
    End Sub

    Private Sub BtnSetMessage_Click(sender As Object, e As EventArgs) Handles BtnSetMessage.Click
        Dim regkey As Microsoft.Win32.RegistryKey

        'Set key value to open the Registry
        regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", True)
        'Empty boxes turn the message off
        regkey.SetValue("legalnoticecaption", TxtCaption.Text)
        regkey.SetValue("legalnoticetext", TxtText.Text)
        regkey.Close()
        MsgBox("Startup logon message has now been set!", MsgBoxStyle.Information, "")
    End Sub
End Class
