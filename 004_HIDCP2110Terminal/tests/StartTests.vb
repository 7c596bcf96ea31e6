''' <summary>
''' Checks how the program starts. The first test runs the built program under mono as a separate
''' process and looks for the terminal's window among that process's X windows. The second test
''' gives the application a command line through reflection and runs only its startup handler, then
''' reads the mode it leaves in Variabili.tipoFunzionamento.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_OpensTheTerminalWindow()
        Dim exe As String = GetType(HID_CP2110_Terminal.Form1).Assembly.Location
        Using p As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Dim found As Boolean = False
            Dim watch As Stopwatch = Stopwatch.StartNew()
            ' The loop ends once the window is found, after 30 seconds, or when the program exits.
            Do While Not found AndAlso watch.ElapsedMilliseconds < 30000 AndAlso Not p.HasExited
                Threading.Thread.Sleep(300)
                ' Mono names each control's X window after its text: the terminal's "Data Transfer" box.
                Using x As Process = Process.Start(New ProcessStartInfo("xdotool", "search --pid " & p.Id & " --name ""^Data Transfer$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    found = x.StandardOutput.ReadToEnd().Trim() <> ""
                End Using
            Loop
            ' The window must be found and the program must still be running after that; the
            ' process is killed either way.
            Dim running As Boolean = Not p.HasExited
            If running Then p.Kill()
            Assert.True(found)
            Assert.True(running)
        End Using
    End Sub

    ''' <summary>
    ''' Arguments are separated by "|". tipoFunzionamento is preset to "DNT", so an expected ""
    ''' shows that startup clears it. "DNT|GNT" is two arguments, and the last one, GNT, decides the
    ''' mode.
    ''' </summary>
    <Theory>
    <InlineData("", "")>
    <InlineData("FIW", "FIW")>
    <InlineData("DNT|GNT", "GNT")>
    <InlineData("DNT|other", "")>
    Public Sub Startup_TheLastArgumentDecidesTheMode(ByVal args As String, ByVal mode As String)
        Dim app As HID_CP2110_Terminal.My.MyApplication = HID_CP2110_Terminal.My.MyProject.Application
        Dim commandLine As New ObjectModel.ReadOnlyCollection(Of String)(args.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries))
        ' Sets the non-public command line on the application object, so startup reads these
        ' arguments.
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(app, commandLine)
        HID_CP2110_Terminal.Variabili.tipoFunzionamento = "DNT"

        ' OnStartup is protected, so it is invoked through reflection, without running the
        ' application's message loop.
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnStartup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, {New ApplicationServices.StartupEventArgs(commandLine)})

        Assert.Equal(mode, HID_CP2110_Terminal.Variabili.tipoFunzionamento)
    End Sub
End Class
