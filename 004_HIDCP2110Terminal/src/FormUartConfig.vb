''' <summary>
''' Setup > Uart configuration: baud rate, data bits, parity, stop bits and flow control, kept in
''' Variabili's m_edit_ and m_combo values.
''' </summary>
Public Class FormUartConfig
    Inherits Form

    Friend ReadOnly ComboBaudRate As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly ComboDataBits As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly ComboParity As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly ComboStopBits As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly ComboFlowControl As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly ButtonOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(54, 152)}

    Public Sub New()
        Me.Text = "Uart configuration"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(230, 188)
        AddRow(0, "Baud rate:", ComboBaudRate, {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200", "230400", "460800", "921600"}, m_edit_baudrate)
        AddRow(1, "Data bits:", ComboDataBits, {"5", "6", "7", "8"}, m_comboDataBits)
        AddRow(2, "Parity:", ComboParity, Parities, m_comboParity)
        AddRow(3, "Stop bits:", ComboStopBits, {"1", "2"}, m_comboStopBits)
        AddRow(4, "Flow control:", ComboFlowControl, FlowControls, m_comboFlowControl)
        Dim ButtonCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(135, 152)}
        Me.Controls.AddRange({ButtonOK, ButtonCancel})
        Me.AcceptButton = ButtonOK
        Me.CancelButton = ButtonCancel
        AddHandler ButtonOK.Click, Sub()
                                       m_edit_baudrate = ComboBaudRate.Text
                                       m_comboDataBits = ComboDataBits.Text
                                       m_comboParity = ComboParity.Text
                                       m_comboStopBits = ComboStopBits.Text
                                       m_comboFlowControl = ComboFlowControl.Text
                                   End Sub
    End Sub

    ''' <summary>In the order of the CP2110's parity and flow control codes.</summary>
    Friend Shared ReadOnly Parities() As String = {"None", "Odd", "Even", "Mark", "Space"}
    Friend Shared ReadOnly FlowControls() As String = {"None", "RTS/CTS"}

    Private Sub AddRow(ByVal row As Integer, ByVal caption As String, ByVal combo As ComboBox, ByVal items() As String, ByVal value As String)
        combo.Items.AddRange(items)
        combo.Location = New Point(110, 12 + 28 * row)
        combo.Width = 100
        combo.Text = value
        combo.SelectedItem = value
        Me.Controls.Add(New Label With {.Text = caption, .Location = New Point(12, 15 + 28 * row), .AutoSize = True})
        Me.Controls.Add(combo)
    End Sub
End Class
