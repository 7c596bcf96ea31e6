<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInfo))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.m_product = New System.Windows.Forms.TextBox()
        Me.m_manufacturer = New System.Windows.Forms.TextBox()
        Me.m_version = New System.Windows.Forms.TextBox()
        Me.m_partNumber = New System.Windows.Forms.TextBox()
        Me.m_path = New System.Windows.Forms.TextBox()
        Me.m_serial = New System.Windows.Forms.TextBox()
        Me.m_pid = New System.Windows.Forms.TextBox()
        Me.m_vid = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.m_product)
        Me.GroupBox3.Controls.Add(Me.m_manufacturer)
        Me.GroupBox3.Controls.Add(Me.m_version)
        Me.GroupBox3.Controls.Add(Me.m_partNumber)
        Me.GroupBox3.Controls.Add(Me.m_path)
        Me.GroupBox3.Controls.Add(Me.m_serial)
        Me.GroupBox3.Controls.Add(Me.m_pid)
        Me.GroupBox3.Controls.Add(Me.m_vid)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(560, 194)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Device Information"
        '
        'm_product
        '
        Me.m_product.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_product.BackColor = System.Drawing.Color.White
        Me.m_product.Location = New System.Drawing.Point(90, 156)
        Me.m_product.Name = "m_product"
        Me.m_product.ReadOnly = True
        Me.m_product.Size = New System.Drawing.Size(464, 20)
        Me.m_product.TabIndex = 15
        '
        'm_manufacturer
        '
        Me.m_manufacturer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_manufacturer.BackColor = System.Drawing.Color.White
        Me.m_manufacturer.Location = New System.Drawing.Point(90, 130)
        Me.m_manufacturer.Name = "m_manufacturer"
        Me.m_manufacturer.ReadOnly = True
        Me.m_manufacturer.Size = New System.Drawing.Size(464, 20)
        Me.m_manufacturer.TabIndex = 14
        '
        'm_version
        '
        Me.m_version.BackColor = System.Drawing.Color.White
        Me.m_version.Location = New System.Drawing.Point(210, 102)
        Me.m_version.Name = "m_version"
        Me.m_version.ReadOnly = True
        Me.m_version.Size = New System.Drawing.Size(63, 20)
        Me.m_version.TabIndex = 13
        '
        'm_partNumber
        '
        Me.m_partNumber.BackColor = System.Drawing.Color.White
        Me.m_partNumber.Location = New System.Drawing.Point(90, 104)
        Me.m_partNumber.Name = "m_partNumber"
        Me.m_partNumber.ReadOnly = True
        Me.m_partNumber.Size = New System.Drawing.Size(63, 20)
        Me.m_partNumber.TabIndex = 12
        '
        'm_path
        '
        Me.m_path.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_path.BackColor = System.Drawing.Color.White
        Me.m_path.Location = New System.Drawing.Point(90, 78)
        Me.m_path.Name = "m_path"
        Me.m_path.ReadOnly = True
        Me.m_path.Size = New System.Drawing.Size(465, 20)
        Me.m_path.TabIndex = 11
        '
        'm_serial
        '
        Me.m_serial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_serial.BackColor = System.Drawing.Color.White
        Me.m_serial.Location = New System.Drawing.Point(90, 52)
        Me.m_serial.Name = "m_serial"
        Me.m_serial.ReadOnly = True
        Me.m_serial.Size = New System.Drawing.Size(465, 20)
        Me.m_serial.TabIndex = 10
        '
        'm_pid
        '
        Me.m_pid.BackColor = System.Drawing.Color.White
        Me.m_pid.Location = New System.Drawing.Point(210, 26)
        Me.m_pid.Name = "m_pid"
        Me.m_pid.ReadOnly = True
        Me.m_pid.Size = New System.Drawing.Size(63, 20)
        Me.m_pid.TabIndex = 9
        '
        'm_vid
        '
        Me.m_vid.BackColor = System.Drawing.Color.White
        Me.m_vid.Location = New System.Drawing.Point(90, 26)
        Me.m_vid.Name = "m_vid"
        Me.m_vid.ReadOnly = True
        Me.m_vid.Size = New System.Drawing.Size(63, 20)
        Me.m_vid.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(37, 159)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Product:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 133)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Manufacturer:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(159, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Version:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Part Number:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(52, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Path:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(48, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Serial:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(176, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "PID:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(56, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "VID:"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(497, 227)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FormInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 262)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 300)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 300)
        Me.Name = "FormInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormInfo"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents m_product As System.Windows.Forms.TextBox
    Friend WithEvents m_manufacturer As System.Windows.Forms.TextBox
    Friend WithEvents m_version As System.Windows.Forms.TextBox
    Friend WithEvents m_partNumber As System.Windows.Forms.TextBox
    Friend WithEvents m_path As System.Windows.Forms.TextBox
    Friend WithEvents m_serial As System.Windows.Forms.TextBox
    Friend WithEvents m_pid As System.Windows.Forms.TextBox
    Friend WithEvents m_vid As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
