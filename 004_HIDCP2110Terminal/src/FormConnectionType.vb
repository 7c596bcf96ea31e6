''' <summary>
''' Setup > Connection type: TCP/IP ("CONN_MODE=0") with its port, or HID ("CONN_MODE=1").
''' </summary>
Public Class FormConnectionType
    Inherits Form

    Friend ReadOnly RB_Tcp As New RadioButton With {.Text = "TCP/IP", .Location = New Point(12, 12), .AutoSize = True}
    Friend ReadOnly RB_Hid As New RadioButton With {.Text = "HID (CP2110)", .Location = New Point(12, 40), .AutoSize = True}
    Friend ReadOnly TextPort As New TextBox With {.Location = New Point(150, 10), .Width = 60}
    Friend ReadOnly ButtonOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(54, 72)}

    Public Sub New()
        Me.Text = "Connection type"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(230, 108)
        Dim ButtonCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(135, 72)}
        Me.Controls.AddRange({RB_Tcp, RB_Hid, New Label With {.Text = "Port:", .Location = New Point(110, 14), .AutoSize = True}, TextPort, ButtonOK, ButtonCancel})
        Me.AcceptButton = ButtonOK
        Me.CancelButton = ButtonCancel
        RB_Tcp.Checked = (TipoConnessione = "CONN_MODE=0")
        RB_Hid.Checked = Not RB_Tcp.Checked
        TextPort.Text = TcpPort
        AddHandler ButtonOK.Click, Sub()
                                       If RB_Tcp.Checked Then
                                           TipoConnessione = "CONN_MODE=0"
                                           TcpPort = TextPort.Text
                                       Else
                                           TipoConnessione = "CONN_MODE=1"
                                       End If
                                   End Sub
    End Sub
End Class
