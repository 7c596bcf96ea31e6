''' <summary>
''' Shows a read-only snapshot of device details: on load it copies the ID, serial, path, part
''' number, version, manufacturer and product text from the default Form1 instance, so later changes
''' there don't appear. Once shown, Button1 takes focus and closes the form.
''' </summary>
Public Class FormInfo

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    Private Sub FormInfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Device Information"

        m_vid.Text = Form1.m_vid.Text
        m_pid.Text = Form1.m_pid.Text
        m_serial.Text = Form1.m_serial.Text
        m_path.Text = Form1.m_path.Text
        m_partNumber.Text = Form1.m_partNumber.Text
        m_version.Text = Form1.m_version.Text
        m_manufacturer.Text = Form1.m_manufacturer.Text
        m_product.Text = Form1.m_product.Text

    End Sub

    Private Sub FormInfo_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Button1.Focus()
    End Sub
End Class
