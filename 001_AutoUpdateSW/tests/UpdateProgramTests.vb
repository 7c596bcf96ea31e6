''' <summary>
''' Runs a copy of the built updater in an application folder that each test makes, under the
''' display and MONO_IOMAP=all that test.sh sets, and dismisses its closing message box with xdotool.
''' </summary>
Public Class UpdateProgramTests
    Implements IDisposable
    Private ReadOnly root As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly app As String = Directory.CreateDirectory(Path.Combine(root, "app")).FullName
    Private ReadOnly remote As String = Path.Combine(root, "remote")

    Private Sub MakeRemote(ByVal updateText As String, ParamArray files() As String)
        Directory.CreateDirectory(Path.Combine(remote, "Update"))
        If updateText IsNot Nothing Then File.WriteAllText(Path.Combine(remote, "Update", "Update.txt"), updateText)
        For Each name As String In files
            File.WriteAllText(Path.Combine(remote, "Update", name), "new " & name)
        Next
    End Sub

    Private Function Xdotool(ByVal args As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ''' <summary>
    ''' Runs the program on the remote folder; returns whether its message box was shown. With a stopped
    ''' clock, faketime gives the program one time of day throughout, as if it all ran within one tick.
    ''' </summary>
    Private Function RunUpdater(Optional ByVal stoppedClock As Boolean = False) As Boolean
        Dim exe As String = Path.Combine(app, "AutoUpdateSW.exe")
        File.Copy(GetType(AutoUpdateSW.Form1).Assembly.Location, exe)
        Dim shown As Boolean = False
        Dim start As New ProcessStartInfo("mono", """" & exe & """ """ & remote & """") With {.UseShellExecute = False, .WorkingDirectory = app}
        If stoppedClock Then
            start.Arguments = "-f ""2026-12-15 10:00:00"" mono " & start.Arguments
            start.FileName = "faketime"
            start.EnvironmentVariables("FAKETIME_DONT_FAKE_MONOTONIC") = "1"
            ' libfaketime still hands mono's monotonic sleeps a negative deadline, so mono may abort as it
            ' exits, after the update: its crash dump must not land in the application folder.
            start.EnvironmentVariables("MONO_CRASH_NOFILE") = "1"
        End If
        Using p As Process = Process.Start(start)
            Dim watch As Stopwatch = Stopwatch.StartNew()
            ' Until the program ends: its message box is dismissed once it is on the screen.
            Do While Not p.HasExited AndAlso watch.ElapsedMilliseconds < 30000
                Dim window As String = Xdotool("search --onlyvisible --name ""^Update program$""")
                If window <> "" Then
                    shown = True
                    Xdotool("windowfocus --sync " & window.Split(ControlChars.Lf)(0))
                    Xdotool("key Return")
                End If
                Threading.Thread.Sleep(300)
            Loop
            If Not p.WaitForExit(15000) Then p.Kill()
        End Using
        File.Delete(exe)
        Return shown
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(root, True)
    End Sub

    ''' <summary>An empty assembly in the application folder whose version resource carries the file version.</summary>
    Private Sub WriteVersioned(ByVal name As String, ByVal version As String)
        Dim builder As AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName(Path.GetFileNameWithoutExtension(name)), AssemblyBuilderAccess.Save, app)
        builder.SetCustomAttribute(New CustomAttributeBuilder(GetType(AssemblyFileVersionAttribute).GetConstructor({GetType(String)}), {version}))
        builder.DefineDynamicModule(name, name)
        builder.DefineVersionInfoResource()
        builder.Save(name)
    End Sub

    Private Function AppFile(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(app, name))
    End Function

    <Fact>
    Public Sub Update_AppliesEveryKindOfLineAndCleansUp()
        MakeRemote("' update list" & vbCrLf & "a.txt ' always copied" & vbCrLf & vbCrLf & "b.txt;?" & vbCrLf & "c.txt;?" & vbCrLf & "del.txt;delete" & vbCrLf & "d.txt;1.0.0.0" & vbCrLf,
               "a.txt", "b.txt", "c.txt", "d.txt")
        For Each name As String In {"a.txt", "b.txt", "del.txt", "d.txt"}
            File.WriteAllText(Path.Combine(app, name), "old " & name)
        Next
        File.WriteAllText(Path.Combine(app, "left.ToDelete"), "from an earlier run")

        Assert.True(RunUpdater())

        Assert.Equal("new a.txt", AppFile("a.txt"))
        Assert.Equal("old b.txt", AppFile("b.txt"))
        Assert.Equal("new c.txt", AppFile("c.txt"))
        Assert.Equal("new d.txt", AppFile("d.txt"))
        Assert.False(File.Exists(Path.Combine(app, "del.txt")))
        Assert.Equal({"a.txt", "b.txt", "c.txt", "d.txt"}, Directory.GetFiles(app).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
    End Sub

    <Fact>
    Public Sub Update_FilesHandledWithinOneClockTickAllApply()
        MakeRemote("a.txt" & vbCrLf & "del.txt;delete" & vbCrLf, "a.txt")
        File.WriteAllText(Path.Combine(app, "a.txt"), "old a.txt")
        File.WriteAllText(Path.Combine(app, "del.txt"), "old del.txt")

        Assert.True(RunUpdater(stoppedClock:=True))

        Assert.Equal("new a.txt", AppFile("a.txt"))
        Assert.Single(Directory.GetFiles(app))
    End Sub

    <Fact>
    Public Sub Update_AVersionReplacesOnlyAnOlderFile()
        WriteVersioned("older.dll", "1.2.0.0")
        WriteVersioned("newer.dll", "1.10.0.0")
        WriteVersioned("same.dll", "1.2.0.0")
        MakeRemote("older.dll;1.10.0.0" & vbCrLf & "newer.dll;1.2.0.0" & vbCrLf & "same.dll;1.2.0.0" & vbCrLf, "older.dll", "newer.dll", "same.dll")

        Assert.True(RunUpdater())

        Assert.Equal("new older.dll", AppFile("older.dll"))
        Assert.Equal("1.10.0.0", FileVersionInfo.GetVersionInfo(Path.Combine(app, "newer.dll")).FileVersion)
        Assert.Equal("1.2.0.0", FileVersionInfo.GetVersionInfo(Path.Combine(app, "same.dll")).FileVersion)
    End Sub

    <Fact>
    Public Sub Update_WithoutUpdateTxtShowsTheWarningAndChangesNothing()
        MakeRemote(Nothing, "a.txt")
        File.WriteAllText(Path.Combine(app, "a.txt"), "old a.txt")

        Assert.True(RunUpdater())

        Assert.Equal("old a.txt", AppFile("a.txt"))
        Assert.Single(Directory.GetFiles(app))
    End Sub

    <Fact>
    Public Sub Update_RefusesAFileOutsideTheApplicationFolder()
        MakeRemote("..\x.txt" & vbCrLf)
        File.WriteAllText(Path.Combine(remote, "x.txt"), "new x.txt")

        Assert.True(RunUpdater())

        Assert.False(File.Exists(Path.Combine(root, "x.txt")))
        Assert.Empty(Directory.GetFiles(app))
    End Sub
End Class
