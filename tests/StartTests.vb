''' <summary>
''' Checks what Form1 sets up on load. On a first start it writes OEMBackground, creates the picture
''' folders and selects the default picture. After a saved custom picture and a renamed branding
''' file, it shows that picture, selects the custom option and enables only the On button.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub FirstStartSetsOemBackgroundAndMakesTheFolders()
        Dim windir As String = FreshWindows()
        ' Deleting the Background key checks that the form creates it and sets OEMBackground to 1.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\Background", False)
        Using form As Form1 = Start()
            Assert.Equal(1, Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\Background").GetValue("OEMBackground"))
            Assert.True(Directory.Exists(windir & "\Logon Personalization"))
            Assert.True(Directory.Exists(windir & "\System32\oobe\info\backgrounds"))
            Assert.Equal(New Size(32, 18), form.PictureBox1.Image.Size)
            Assert.True(form.RadioButton1.Checked)
            Assert.True(form.BtnBrandOff.Enabled)
            Assert.False(form.BtnBrandOn.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartAfterASavedPictureAndBrandingOff()
        Dim windir As String = FreshWindows()
        Directory.CreateDirectory(windir & "\Logon Personalization")
        Directory.CreateDirectory(windir & "\System32\oobe\info\backgrounds")
        ' The custom pictures are 110 by 73, so the preview can be told apart from the 32 by 18
        ' default.
        SavePicture(windir & "\System32\oobe\info\backgrounds\backgroundDefault.jpg", 110, 73, Imaging.ImageFormat.Jpeg)
        SavePicture(windir & "\Logon Personalization\image.jpg", 110, 73, Imaging.ImageFormat.Jpeg)
        File.Move(windir & "\Branding\Basebrd\basebrd.dll", windir & "\Branding\Basebrd\basebrd.off")
        Using form As Form1 = Start()
            Assert.Equal(New Size(110, 73), form.PictureBox1.Image.Size)
            Assert.True(form.RadioButton2.Checked)
            Assert.True(form.BtnBrandOn.Enabled)
            Assert.False(form.BtnBrandOff.Enabled)
        End Using
    End Sub
End Class
