Imports System.IO.Ports
Imports System.Math
Imports System.Drawing.Printing


Public Class FormInfo

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    Private Sub FormInfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim myForm As Form1
        Me.Text = "Device Information"

        ' Form1 is the main window's default instance; the values are copied once at load and are
        ' not refreshed.
        myForm = Form1

        m_vid.Text = myForm.m_vid.Text
        m_pid.Text = myForm.m_pid.Text
        m_serial.Text = myForm.m_serial.Text
        m_path.Text = myForm.m_path.Text
        m_partNumber.Text = myForm.m_partNumber.Text
        m_version.Text = myForm.m_version.Text
        m_manufacturer.Text = myForm.m_manufacturer.Text
        m_product.Text = myForm.m_product.Text

        myForm = Nothing

    End Sub

    Private Sub FormInfo_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' Focus set during Load would not take, as the form is not yet shown.
        Button1.Focus()
    End Sub
End Class
