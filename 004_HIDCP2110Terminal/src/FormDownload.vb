''' <summary>
''' Start form: opens the terminal (Form1), which acts on Variabili.tipoFunzionamento, and closes
''' itself; the program ends when all forms are closed.
''' </summary>
Public Class FormDownload
    Inherits Form

    Private Sub FormDownload_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Form1.Show()
        Me.Close()
    End Sub
End Class
