Imports Microsoft.Win32

''' <summary>
''' The logon screen reads ButtonSet: 0 lighter text shadows and darker buttons (the default),
''' 1 darker text shadows and lighter buttons, 2 no text shadows and opaque buttons.
''' </summary>
Public Class FrmButtonSet

    Private Sub FrmButtonSet_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim regkey As Microsoft.Win32.RegistryKey

        'Set key value to open the Registry
        regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI", True)
        'Check the style that is set now, the default when there is none
        Select Case regkey.GetValue("ButtonSet", 0)
            Case 1
                RadioButton2.Checked = True
            Case 2
                RadioButton3.Checked = True
            Case Else
                RadioButton1.Checked = True
        End Select
        regkey.Close()
    End Sub

    Private Sub BtnSetStyle_Click(sender As Object, e As EventArgs) Handles BtnSetStyle.Click
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim style As Integer = 0

        If RadioButton2.Checked = True Then
            style = 1
        ElseIf RadioButton3.Checked = True Then
            style = 2
        End If

        'Set key value to open the Registry
        regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI", True)
        regkey.SetValue("ButtonSet", style)
        regkey.Close()
        MsgBox("Logon button style has now been set! Lock PC to see results!", MsgBoxStyle.Information, "")
    End Sub
End Class
