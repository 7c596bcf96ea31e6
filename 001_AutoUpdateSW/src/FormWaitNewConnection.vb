''' <summary>
''' Wait window shown while the update runs; AutoUpdate.updateProgram closes it.
''' </summary>
Public Class FormWaitNewConnection
    Inherits Form

    Public Sub New()
        Me.Text = "Please wait"
        Me.ClientSize = New Size(260, 60)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.Controls.Add(New Label With {.Text = "Please wait...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub
End Class
