''' <summary>
''' Drives Form1's logon picture controls against a fresh temporary Windows folder and checks the
''' preview, labels and saved files. Choosing the default picture must delete the custom JPEG and
''' fall back to background.bmp. Choosing a custom picture enables Browse, and picking a file
''' enables Set. Set must write two 1100 by 733 JPEGs. Browse answers the open-file dialog through
''' WhileModal, which runs the click while polling for the new window.
''' </summary>
Public Class LogonScreenTests
    ''' <summary>
    ''' Presses Browse... and answers the file dialog as a user would: types the file's path and
    ''' presses Open, or presses Cancel when file is Nothing.
    ''' </summary>
    Private Shared Function Browse(form As Form1, file As String) As Boolean
        ' The result only says whether a dialog appeared, not whether a file was accepted.
        Return WhileModal(AddressOf form.Button1.PerformClick,
            Sub(dialog)
                If file IsNot Nothing Then
                    ' The editable drop-down is the dialog's file name box, and Single fails the
                    ' test if the dialog has none or several.
                    dialog.Controls.OfType(Of ComboBox).Single(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                End If
                dialog.Controls.OfType(Of Button).Single(Function(button) button.Text = If(file Is Nothing, "Cancel", "Open")).PerformClick()
            End Sub)
    End Function

    <Fact>
    Public Sub DefaultPictureDeletesTheCustomOne()
        Dim windir As String = FreshWindows()
        Dim custom As String = windir & "\System32\oobe\info\backgrounds\backgroundDefault.jpg"
        Directory.CreateDirectory(windir & "\System32\oobe\info\backgrounds")
        SavePicture(custom, 110, 73, Imaging.ImageFormat.Jpeg)
        SavePicture(windir & "\Logon Personalization\image.jpg", 110, 73, Imaging.ImageFormat.Jpeg)
        Using form As Form1 = Start()
            Assert.True(form.RadioButton2.Checked)
            form.RadioButton1.PerformClick()
            Assert.False(File.Exists(custom))
            ' 32 by 18 is the size FreshWindows gives background.bmp, so this proves the preview
            ' switched back from the 110 by 73 custom picture.
            Assert.Equal(New Size(32, 18), form.PictureBox1.Image.Size)
            Assert.Equal("background.bmp", form.LblImageName.Text)
            Assert.Equal("Microsoft Corporation", form.lblOwner.Text)
            Assert.False(form.Button2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CustomPictureIsShownAndACancelledDialogChangesNothing()
        Dim picture As String = Path.Combine(Path.GetDirectoryName(FreshWindows()), "picked.jpg")
        SavePicture(picture, 64, 36, Imaging.ImageFormat.Jpeg)
        Using form As Form1 = Start()
            Assert.False(form.Button1.Enabled)
            form.RadioButton2.PerformClick()
            Assert.True(form.Button1.Enabled)
            ' The second pass cancels the dialog, and the same assertions must still hold, showing
            ' that a cancel keeps the file picked before.
            For Each answer As String In {picture, Nothing}
                Assert.True(Browse(form, answer))
                Assert.Equal(New Size(64, 36), form.PictureBox1.Image.Size)
                Assert.Equal(picture, form.txtPictureBox.Text)
                Assert.Equal(Environment.UserName, form.lblOwner.Text)
                Assert.Equal("picked.jpg", form.LblImageName.Text)
                Assert.True(form.Button2.Enabled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SetImageSavesBothJpegsAt1100x733()
        Dim windir As String = FreshWindows()
        Dim picture As String = Path.Combine(Path.GetDirectoryName(windir), "wide.jpg")
        SavePicture(picture, 1920, 1080, Imaging.ImageFormat.Jpeg)
        Using form As Form1 = Start()
            form.RadioButton2.PerformClick()
            Assert.True(Browse(form, picture))
            ' Set shows a message box, which is closed so the click can return.
            Assert.True(WhileModal(AddressOf form.Button2.PerformClick, Sub(box) box.Close()))
        End Using
        For Each saved As String In {windir & "\System32\oobe\info\backgrounds\backgroundDefault.jpg", windir & "\Logon Personalization\image.jpg"}
            Using image As Image = Image.FromFile(saved)
                Assert.Equal(New Size(1100, 733), image.Size)
                Assert.Equal(Imaging.ImageFormat.Jpeg, image.RawFormat)
            End Using
        Next
    End Sub
End Class
