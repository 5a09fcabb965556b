Imports System.Runtime.CompilerServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Prepares what the start command prepares: a fresh stand-in Windows folder that SystemRoot and
''' WINDIR point at, the registry keys that the program opens, and the command processor stand-in
''' first on PATH. The folder is also the working folder, where the branding scripts are written.
''' </summary>
Module Standin
    Function FreshWindows(<CallerFilePath> Optional source As String = "") As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "lp-" & Guid.NewGuid().ToString("N"))
        Dim windir As String = root & "/Windows"
        Directory.CreateDirectory(root)
        Directory.SetCurrentDirectory(root)
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI")
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System")
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion").SetValue("SystemRoot", windir)
        SavePicture(windir & "\System32\oobe\background.bmp", 32, 18, Imaging.ImageFormat.Bmp)
        File.WriteAllText(windir & "\Branding\Basebrd\basebrd.dll", "")
        Environment.SetEnvironmentVariable("WINDIR", windir)
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(Path.GetDirectoryName(source), "..", "stubs", "bin")) & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Return windir
    End Function

    Sub SavePicture(file As String, width As Integer, height As Integer, format As Imaging.ImageFormat)
        Using picture As New Bitmap(width, height)
            picture.Save(file, format)
        End Using
    End Sub

    Function Start() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Runs an action that opens a modal dialog, and hands the dialog to answer as soon as it shows.
    ''' Returns whether a dialog showed.
    ''' </summary>
    Function WhileModal(open As Action, answer As Action(Of Form)) As Boolean
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim shown As Boolean = False
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not known.Contains(f))
                    If dialog IsNot Nothing Then
                        timer.Stop()
                        shown = True
                        answer(dialog)
                    End If
                End Sub
            timer.Start()
            open()
        End Using
        Return shown
    End Function
End Module
