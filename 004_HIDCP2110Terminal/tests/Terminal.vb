<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The one UI thread that all the terminal tests share: under Mono, WinForms posts its asynchronous
''' work to the first UI thread. It ends with the tests.
''' </summary>
<CollectionDefinition("Terminal")>
Public NotInheritable Class UiThread
    Implements ICollectionFixture(Of UiThread), IDisposable

    Public ReadOnly Dispatcher As Form
    Private ReadOnly thread As Threading.Thread

    Public Sub New()
        ' The terminal listens on a port that is free on this machine, not on the fixed 1470.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        HID_CP2110_Terminal.Variabili.TcpPort = CType(free.LocalEndpoint, Net.IPEndPoint).Port.ToString()
        free.Stop()
        Dim ready As New Threading.ManualResetEvent(False)
        Dim created As Form = Nothing
        thread = New Threading.Thread(Sub()
                                          created = New Form() With {.ShowInTaskbar = False, .Opacity = 0}
                                          AddHandler created.Load, Sub() ready.Set()
                                          Application.Run(created)
                                      End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        Assert.True(ready.WaitOne(30000))
        Dispatcher = created
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispatcher.Invoke(New MethodInvoker(AddressOf Application.ExitThread))
        thread.Join(10000)
    End Sub
End Class

''' <summary>
''' The program's terminal window, Form1's default instance, shown on the shared UI thread. Do runs
''' code on that thread.
''' </summary>
Friend NotInheritable Class Terminal
    Implements IDisposable

    Private ReadOnly ui As Form
    Public Form As HID_CP2110_Terminal.Form1

    Public Sub New(ByVal thread As UiThread)
        ui = thread.Dispatcher
        Dim shown As New Threading.ManualResetEvent(False)
        ui.Invoke(New MethodInvoker(Sub()
                                        Form = HID_CP2110_Terminal.My.MyProject.Forms.Form1
                                        AddHandler Form.Shown, Sub() shown.Set()
                                        Form.Show()
                                    End Sub))
        Assert.True(shown.WaitOne(30000))
    End Sub

    Public Function [Do](Of T)(ByVal work As Func(Of T)) As T
        Return DirectCast(ui.Invoke(work), T)
    End Function

    Public Sub [Do](ByVal work As Action)
        ui.Invoke(work)
    End Sub

    ''' <summary>Waits until the condition, checked on the UI thread, holds.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 10000) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until [Do](condition)
            If watch.ElapsedMilliseconds > milliseconds Then Return False
            Threading.Thread.Sleep(50)
        Loop
        Return True
    End Function

    ''' <summary>Clicks a menu item whose handler opens a modal dialog; returns the dialog.</summary>
    Public Function OpenDialog(Of T As Form)(ByVal item As ToolStripMenuItem) As T
        Form.BeginInvoke(New MethodInvoker(AddressOf item.PerformClick))
        Dim dialog As T = Nothing
        Assert.True(WaitFor(Function()
                                dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                Return dialog IsNot Nothing AndAlso dialog.Visible
                            End Function))
        Return dialog
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        [Do](Sub() If Not Form.IsDisposed Then Form.Close())
    End Sub
End Class
