<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUartConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.m_comboBaudRate = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.m_comboDataBits = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.m_comboParity = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.m_comboStopBits = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.m_comboFlowControl = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Baud rate:"
        '
        'm_comboBaudRate
        '
        Me.m_comboBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboBaudRate.FormattingEnabled = True
        Me.m_comboBaudRate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200", "230400", "460800", "921600"})
        Me.m_comboBaudRate.Location = New System.Drawing.Point(110, 12)
        Me.m_comboBaudRate.Name = "m_comboBaudRate"
        Me.m_comboBaudRate.Size = New System.Drawing.Size(100, 21)
        Me.m_comboBaudRate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Data bits:"
        '
        'm_comboDataBits
        '
        Me.m_comboDataBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboDataBits.FormattingEnabled = True
        Me.m_comboDataBits.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.m_comboDataBits.Location = New System.Drawing.Point(110, 40)
        Me.m_comboDataBits.Name = "m_comboDataBits"
        Me.m_comboDataBits.Size = New System.Drawing.Size(100, 21)
        Me.m_comboDataBits.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Parity:"
        '
        'm_comboParity
        '
        Me.m_comboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboParity.FormattingEnabled = True
        Me.m_comboParity.Location = New System.Drawing.Point(110, 68)
        Me.m_comboParity.Name = "m_comboParity"
        Me.m_comboParity.Size = New System.Drawing.Size(100, 21)
        Me.m_comboParity.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Stop bits:"
        '
        'm_comboStopBits
        '
        Me.m_comboStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboStopBits.FormattingEnabled = True
        Me.m_comboStopBits.Items.AddRange(New Object() {"1", "2"})
        Me.m_comboStopBits.Location = New System.Drawing.Point(110, 96)
        Me.m_comboStopBits.Name = "m_comboStopBits"
        Me.m_comboStopBits.Size = New System.Drawing.Size(100, 21)
        Me.m_comboStopBits.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Flow control:"
        '
        'm_comboFlowControl
        '
        Me.m_comboFlowControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboFlowControl.FormattingEnabled = True
        Me.m_comboFlowControl.Location = New System.Drawing.Point(110, 124)
        Me.m_comboFlowControl.Name = "m_comboFlowControl"
        Me.m_comboFlowControl.Size = New System.Drawing.Size(100, 21)
        Me.m_comboFlowControl.TabIndex = 9
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(54, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(135, 152)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'FormUartConfig
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(230, 188)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.m_comboFlowControl)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.m_comboStopBits)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.m_comboParity)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.m_comboDataBits)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.m_comboBaudRate)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUartConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Uart configuration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_comboBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents m_comboDataBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents m_comboParity As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents m_comboStopBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents m_comboFlowControl As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
