Public Class FormNotify

    ''' <summary>
    ''' Set Variabili.LabelToView before creating this form; it is read only here.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Label1.Text = Variabili.LabelToView

        Me.Timer1.Interval = 3000
        Me.Timer1.Enabled = True
        Me.Timer1.Start()
    End Sub

    ''' <summary>
    ''' The first tick closes the notice.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Close()

    End Sub
End Class
