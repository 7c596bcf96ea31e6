''' <summary>
''' Setup > Connection type: TCP/IP ("CONN_MODE=0") with its port, or HID ("CONN_MODE=1").
''' </summary>
Public Class FormConnectionType

    Private Sub FormConnectionType_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        RB_Tcp.Checked = (TipoConnessione = "CONN_MODE=0")
        RB_Hid.Checked = Not RB_Tcp.Checked
        TextBox1.Text = TcpPort
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If RB_Tcp.Checked Then
            TipoConnessione = "CONN_MODE=0"
            TcpPort = TextBox1.Text
        Else
            TipoConnessione = "CONN_MODE=1"
        End If
    End Sub
End Class
