''' <summary>
''' Start form: brings the application folder up to date from the remote folder named by the first
''' command-line argument, then closes, which ends the program.
''' </summary>
Public Class Form1
    Inherits Form

    Public Sub New()
        Me.Text = "AutoUpdateSW"
    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim RemotePath As String = ""
        If My.Application.CommandLineArgs.Count > 0 Then RemotePath = My.Application.CommandLineArgs(0)

        FormWaitNewConnection.Show()
        FormWaitNewConnection.Refresh()
        updateProgram(RemotePath)
        Me.Close()
    End Sub
End Class
