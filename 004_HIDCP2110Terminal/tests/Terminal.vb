<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's terminal window, Form1's default instance, run on a UI thread of its own as the
''' program runs it. Do runs code on that thread.
''' </summary>
Friend NotInheritable Class Terminal
    Implements IDisposable

    Public Form As HID_CP2110_Terminal.Form1
    Private ReadOnly ui As Threading.Thread

    Public Sub New()
        Dim ready As New Threading.ManualResetEvent(False)
        ui = New Threading.Thread(Sub()
                                      Form = HID_CP2110_Terminal.My.MyProject.Forms.Form1
                                      AddHandler Form.Shown, Sub() ready.Set()
                                      Application.Run(Form)
                                  End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        Assert.True(ready.WaitOne(30000))
    End Sub

    Public Function [Do](Of T)(ByVal work As Func(Of T)) As T
        Return DirectCast(Form.Invoke(work), T)
    End Function

    Public Sub [Do](ByVal work As Action)
        Form.Invoke(work)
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

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then [Do](Sub() Form.Close())
        ui.Join(10000)
    End Sub
End Class
