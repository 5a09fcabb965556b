''' <summary>
''' Checks that the branding buttons on the second tab rename basebrd.dll to basebrd.off and back in
''' a fresh temporary Windows folder, and that only the button for the opposite action stays
''' enabled. The rename completes after the click returns, so each test waits through Appears before
''' checking files.
''' </summary>
Public Class BrandingTests
    ''' <summary>Shell does not wait for the script, so wait a bounded time for the file.</summary>
    Private Shared Function Appears(file As String) As Boolean
        ' Ten seconds bounds the wait, so a rename that never happens makes Appears return False
        ' and fails the test instead of hanging it.
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do Until IO.File.Exists(file) OrElse Date.Now > deadline
            Threading.Thread.Sleep(100)
        Loop
        Return IO.File.Exists(file)
    End Function

    <Fact>
    Public Sub OffRenamesTheBrandingFileAndSwapsTheButtons()
        Dim brand As String = FreshWindows() & "\Branding\Basebrd\basebrd"
        Using form As Form1 = Start()
            form.TabControl1.SelectedTab = form.TabPage2
            form.BtnBrandOff.PerformClick()
            Assert.True(Appears(brand & ".off"))
            Assert.False(File.Exists(brand & ".dll"))
            Assert.False(form.BtnBrandOff.Enabled)
            Assert.True(form.BtnBrandOn.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OnBringsTheBrandingFileBack()
        Dim brand As String = FreshWindows() & "\Branding\Basebrd\basebrd"
        ' Puts branding in the off state before the form loads, the state that On must undo.
        File.Move(brand & ".dll", brand & ".off")
        Using form As Form1 = Start()
            form.TabControl1.SelectedTab = form.TabPage2
            form.BtnBrandOn.PerformClick()
            Assert.True(Appears(brand & ".dll"))
            Assert.False(File.Exists(brand & ".off"))
            Assert.True(form.BtnBrandOff.Enabled)
            Assert.False(form.BtnBrandOn.Enabled)
        End Using
    End Sub
End Class
