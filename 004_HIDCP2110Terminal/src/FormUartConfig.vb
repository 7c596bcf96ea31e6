''' <summary>
''' Setup > Uart configuration: baud rate, data bits, parity, stop bits and flow control, kept in
''' Variabili's m_edit_ and m_combo values.
''' </summary>
Public Class FormUartConfig

    ''' <summary>In the order of the CP2110's parity and flow control codes.</summary>
    Friend Shared ReadOnly Parities() As String = {"None", "Odd", "Even", "Mark", "Space"}
    Friend Shared ReadOnly FlowControls() As String = {"None", "RTS/CTS"}

    Private Sub FormUartConfig_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        m_comboParity.Items.AddRange(Parities)
        m_comboFlowControl.Items.AddRange(FlowControls)
        m_comboBaudRate.SelectedItem = m_edit_baudrate
        m_comboDataBits.SelectedItem = Variabili.m_comboDataBits
        m_comboParity.SelectedItem = Variabili.m_comboParity
        m_comboStopBits.SelectedItem = Variabili.m_comboStopBits
        m_comboFlowControl.SelectedItem = Variabili.m_comboFlowControl
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        m_edit_baudrate = m_comboBaudRate.Text
        Variabili.m_comboDataBits = m_comboDataBits.Text
        Variabili.m_comboParity = m_comboParity.Text
        Variabili.m_comboStopBits = m_comboStopBits.Text
        Variabili.m_comboFlowControl = m_comboFlowControl.Text
    End Sub
End Class
