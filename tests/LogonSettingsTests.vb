''' <summary>
''' Opens the startup message, button style and about windows from Form1 and checks what they write
''' to and read back from HKEY_LOCAL_MACHINE. Each settings test writes through the window's Set
''' button, closes the window, then opens a new instance to check that its load handler shows the
''' stored value. Open expects exactly one window of the requested type right after the click, so
''' these windows must open without blocking.
''' </summary>
Public Class LogonSettingsTests
    Private Shared Function Open(Of T As Form)(button As Button) As T
        button.PerformClick()
        ' Single throws when no window or several windows of that type are open, so a window left
        ' open by an earlier step fails the test.
        Return Application.OpenForms.OfType(Of T).Single()
    End Function

    <Fact>
    Public Sub StartupMessageIsWrittenShownAndTurnedOff()
        FreshWindows()
        Dim policies As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"
        Using form As Form1 = Start()
            form.TabControl1.SelectedTab = form.TabPage2
            Dim message As FrmMessage = Open(Of FrmMessage)(form.Button3)
            message.TxtCaption.Text = "Notice"
            message.TxtText.Text = "Line one" & vbCrLf & "Line two"
            ' The confirmation message box is closed as soon as it shows; without that the click
            ' would not return.
            Assert.True(WhileModal(AddressOf message.BtnSetMessage.PerformClick, Sub(box) box.Close()))
            Assert.Equal("Notice", Registry.LocalMachine.OpenSubKey(policies).GetValue("legalnoticecaption"))
            Assert.Equal("Line one" & vbCrLf & "Line two", Registry.LocalMachine.OpenSubKey(policies).GetValue("legalnoticetext"))
            message.Close()

            message = Open(Of FrmMessage)(form.Button3)
            Assert.Equal("Notice", message.TxtCaption.Text)
            message.TxtCaption.Text = ""
            message.TxtText.Text = ""
            Assert.True(WhileModal(AddressOf message.BtnSetMessage.PerformClick, Sub(box) box.Close()))
            ' Empty strings, not deleted values, are expected, because clearing both boxes writes
            ' empty text.
            Assert.Equal("", Registry.LocalMachine.OpenSubKey(policies).GetValue("legalnoticecaption"))
            Assert.Equal("", Registry.LocalMachine.OpenSubKey(policies).GetValue("legalnoticetext"))
            message.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ButtonStyleIsWrittenAndShownAgain()
        FreshWindows()
        Dim logonUI As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI"
        Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(logonUI, True)
            ' Removing ButtonSet makes the form fall back to its default of 0, which checks
            ' RadioButton1.
            key.DeleteValue("ButtonSet", False)
        End Using
        Using form As Form1 = Start()
            form.TabControl1.SelectedTab = form.TabPage2
            Dim style As FrmButtonSet = Open(Of FrmButtonSet)(form.Button4)
            Assert.True(style.RadioButton1.Checked)
            style.RadioButton3.Checked = True
            Assert.True(WhileModal(AddressOf style.BtnSetStyle.PerformClick, Sub(box) box.Close()))
            Assert.Equal(2, Registry.LocalMachine.OpenSubKey(logonUI).GetValue("ButtonSet"))
            style.Close()

            style = Open(Of FrmButtonSet)(form.Button4)
            Assert.True(style.RadioButton3.Checked)
            style.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheVersionAndClosesOnOK()
        FreshWindows()
        Using form As Form1 = Start()
            ' PictureBox has no PerformClick, so the protected OnClick is invoked by reflection to
            ' raise its Click event.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.PictureBox3, {EventArgs.Empty})
            Dim about As FrmAbout = Application.OpenForms.OfType(Of FrmAbout).Single()
            Assert.Equal("Logon Personalization", about.LblTitle.Text)
            Assert.Contains(GetType(Form1).Assembly.GetName().Version.ToString(), about.LblVersion.Text)
            about.BtnOK.PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub
End Class
