<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMonitor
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMonitor))
        Me.LabelRevLimit = New System.Windows.Forms.Label()
        Me.LabelIgnMap = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelIgnAngle = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Pickup_2 = New System.Windows.Forms.Label()
        Me.LabelPickup_1 = New System.Windows.Forms.Label()
        Me.Pickup_1 = New System.Windows.Forms.Label()
        Me.LabelPickup_2 = New System.Windows.Forms.Label()
        Me.LabelRpm = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Vcc = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelPickup_3 = New System.Windows.Forms.Label()
        Me.Pickup_3 = New System.Windows.Forms.Label()
        Me.LabelGpo = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelRevLimit
        '
        Me.LabelRevLimit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRevLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelRevLimit.ForeColor = System.Drawing.Color.Red
        Me.LabelRevLimit.Location = New System.Drawing.Point(256, 38)
        Me.LabelRevLimit.Name = "LabelRevLimit"
        Me.LabelRevLimit.Size = New System.Drawing.Size(85, 22)
        Me.LabelRevLimit.TabIndex = 71
        Me.LabelRevLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelIgnMap
        '
        Me.LabelIgnMap.BackColor = System.Drawing.Color.Khaki
        Me.LabelIgnMap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelIgnMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelIgnMap.ForeColor = System.Drawing.Color.Black
        Me.LabelIgnMap.Location = New System.Drawing.Point(133, 107)
        Me.LabelIgnMap.Name = "LabelIgnMap"
        Me.LabelIgnMap.Size = New System.Drawing.Size(60, 22)
        Me.LabelIgnMap.TabIndex = 70
        Me.LabelIgnMap.Text = "--"
        Me.LabelIgnMap.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(56, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 16)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "Ign. map:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(219, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 17)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "[deg]"
        '
        'LabelIgnAngle
        '
        Me.LabelIgnAngle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelIgnAngle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelIgnAngle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelIgnAngle.ForeColor = System.Drawing.Color.Blue
        Me.LabelIgnAngle.Location = New System.Drawing.Point(133, 60)
        Me.LabelIgnAngle.Name = "LabelIgnAngle"
        Me.LabelIgnAngle.Size = New System.Drawing.Size(80, 30)
        Me.LabelIgnAngle.TabIndex = 67
        Me.LabelIgnAngle.Text = "0"
        Me.LabelIgnAngle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 24)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "IGNITION:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(71, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 24)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "RPM:"
        '
        'Button_Exit
        '
        Me.Button_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Exit.Location = New System.Drawing.Point(256, 238)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(88, 23)
        Me.Button_Exit.TabIndex = 63
        Me.Button_Exit.Text = "Exit"
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Pickup_2
        '
        Me.Pickup_2.BackColor = System.Drawing.Color.Khaki
        Me.Pickup_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pickup_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Pickup_2.ForeColor = System.Drawing.Color.Black
        Me.Pickup_2.Location = New System.Drawing.Point(133, 185)
        Me.Pickup_2.Name = "Pickup_2"
        Me.Pickup_2.Size = New System.Drawing.Size(60, 22)
        Me.Pickup_2.TabIndex = 73
        Me.Pickup_2.Text = "--"
        Me.Pickup_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPickup_1
        '
        Me.LabelPickup_1.AutoSize = True
        Me.LabelPickup_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelPickup_1.Location = New System.Drawing.Point(27, 167)
        Me.LabelPickup_1.Name = "LabelPickup_1"
        Me.LabelPickup_1.Size = New System.Drawing.Size(97, 16)
        Me.LabelPickup_1.TabIndex = 72
        Me.LabelPickup_1.Text = "Pickup 1 trig:"
        '
        'Pickup_1
        '
        Me.Pickup_1.BackColor = System.Drawing.Color.Khaki
        Me.Pickup_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pickup_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Pickup_1.ForeColor = System.Drawing.Color.Black
        Me.Pickup_1.Location = New System.Drawing.Point(133, 163)
        Me.Pickup_1.Name = "Pickup_1"
        Me.Pickup_1.Size = New System.Drawing.Size(60, 22)
        Me.Pickup_1.TabIndex = 75
        Me.Pickup_1.Text = "--"
        Me.Pickup_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPickup_2
        '
        Me.LabelPickup_2.AutoSize = True
        Me.LabelPickup_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelPickup_2.Location = New System.Drawing.Point(27, 189)
        Me.LabelPickup_2.Name = "LabelPickup_2"
        Me.LabelPickup_2.Size = New System.Drawing.Size(97, 16)
        Me.LabelPickup_2.TabIndex = 74
        Me.LabelPickup_2.Text = "Pickup 2 trig:"
        '
        'LabelRpm
        '
        Me.LabelRpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelRpm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRpm.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelRpm.ForeColor = System.Drawing.Color.Blue
        Me.LabelRpm.Location = New System.Drawing.Point(133, 29)
        Me.LabelRpm.Name = "LabelRpm"
        Me.LabelRpm.Size = New System.Drawing.Size(80, 30)
        Me.LabelRpm.TabIndex = 76
        Me.LabelRpm.Text = "0"
        Me.LabelRpm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 242)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 16)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "Power Supply:"
        '
        'Vcc
        '
        Me.Vcc.BackColor = System.Drawing.Color.Khaki
        Me.Vcc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Vcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Vcc.ForeColor = System.Drawing.Color.Black
        Me.Vcc.Location = New System.Drawing.Point(133, 238)
        Me.Vcc.Name = "Vcc"
        Me.Vcc.Size = New System.Drawing.Size(60, 22)
        Me.Vcc.TabIndex = 77
        Me.Vcc.Text = "--"
        Me.Vcc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(199, 241)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 17)
        Me.Label9.TabIndex = 79
        Me.Label9.Text = "[V]"
        '
        'LabelPickup_3
        '
        Me.LabelPickup_3.AutoSize = True
        Me.LabelPickup_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelPickup_3.Location = New System.Drawing.Point(27, 211)
        Me.LabelPickup_3.Name = "LabelPickup_3"
        Me.LabelPickup_3.Size = New System.Drawing.Size(97, 16)
        Me.LabelPickup_3.TabIndex = 81
        Me.LabelPickup_3.Text = "Pickup 3 trig:"
        '
        'Pickup_3
        '
        Me.Pickup_3.BackColor = System.Drawing.Color.Khaki
        Me.Pickup_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pickup_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Pickup_3.ForeColor = System.Drawing.Color.Black
        Me.Pickup_3.Location = New System.Drawing.Point(133, 207)
        Me.Pickup_3.Name = "Pickup_3"
        Me.Pickup_3.Size = New System.Drawing.Size(60, 22)
        Me.Pickup_3.TabIndex = 80
        Me.Pickup_3.Text = "--"
        Me.Pickup_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelGpo
        '
        Me.LabelGpo.BackColor = System.Drawing.Color.Khaki
        Me.LabelGpo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelGpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelGpo.ForeColor = System.Drawing.Color.Black
        Me.LabelGpo.Location = New System.Drawing.Point(133, 129)
        Me.LabelGpo.Name = "LabelGpo"
        Me.LabelGpo.Size = New System.Drawing.Size(60, 22)
        Me.LabelGpo.TabIndex = 83
        Me.LabelGpo.Text = "--"
        Me.LabelGpo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(56, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 16)
        Me.Label7.TabIndex = 82
        Me.Label7.Text = "GPO:"
        '
        'FormMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 288)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelGpo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelPickup_3)
        Me.Controls.Add(Me.Pickup_3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Vcc)
        Me.Controls.Add(Me.LabelRpm)
        Me.Controls.Add(Me.Pickup_1)
        Me.Controls.Add(Me.LabelPickup_2)
        Me.Controls.Add(Me.Pickup_2)
        Me.Controls.Add(Me.LabelPickup_1)
        Me.Controls.Add(Me.LabelRevLimit)
        Me.Controls.Add(Me.LabelIgnMap)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelIgnAngle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_Exit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMonitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Monitor - JALVEZO Performance Ignition Systems"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelRevLimit As System.Windows.Forms.Label
    Friend WithEvents LabelIgnMap As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelIgnAngle As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Pickup_2 As System.Windows.Forms.Label
    Friend WithEvents LabelPickup_1 As System.Windows.Forms.Label
    Friend WithEvents Pickup_1 As System.Windows.Forms.Label
    Friend WithEvents LabelPickup_2 As System.Windows.Forms.Label
    Friend WithEvents LabelRpm As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Vcc As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelPickup_3 As System.Windows.Forms.Label
    Friend WithEvents Pickup_3 As System.Windows.Forms.Label
    Friend WithEvents LabelGpo As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
