<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea13 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend13 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.IgnitionTest = New System.Windows.Forms.GroupBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.ButtonIgnitionTest = New System.Windows.Forms.Button()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.LabelReadProgress = New System.Windows.Forms.Label()
        Me.LabelProgramProgress = New System.Windows.Forms.Label()
        Me.LabelRead = New System.Windows.Forms.Label()
        Me.ButtonRead = New System.Windows.Forms.Button()
        Me.LabelProgram = New System.Windows.Forms.Label()
        Me.ButtonProgram = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxSoftwareVer = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxAVRconnect = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxFTconnect = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabIgnParameters = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GpoRpm2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PanelGpoLeft = New System.Windows.Forms.Panel()
        Me.LabelGpoLeft = New System.Windows.Forms.Label()
        Me.PanelGpoRigh = New System.Windows.Forms.Panel()
        Me.LabelGpoRight = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PanelGpoCenter = New System.Windows.Forms.Panel()
        Me.LabelGpoCenter = New System.Windows.Forms.Label()
        Me.GpoInvert = New System.Windows.Forms.CheckBox()
        Me.GpoRpm1 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TriggerMode = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PickupType = New System.Windows.Forms.ComboBox()
        Me.LabelAdvance2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MinStartingRpm = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NrRevsWithoutIgn = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LatchingStop = New System.Windows.Forms.CheckBox()
        Me.LowLevelStop = New System.Windows.Forms.CheckBox()
        Me.HighLevelStop = New System.Windows.Forms.CheckBox()
        Me.Advance2 = New System.Windows.Forms.NumericUpDown()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.DelayComp = New System.Windows.Forms.NumericUpDown()
        Me.IgnMapSw = New System.Windows.Forms.CheckBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Advance1 = New System.Windows.Forms.NumericUpDown()
        Me.LabelAdvance1 = New System.Windows.Forms.Label()
        Me.IgnMap = New System.Windows.Forms.NumericUpDown()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.StaticAngle = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxIgnMap2 = New System.Windows.Forms.GroupBox()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.ButtonMinusIgn2 = New System.Windows.Forms.Button()
        Me.ButtonPlusIgn2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NrIgnPointsMap2 = New System.Windows.Forms.NumericUpDown()
        Me.RevLimit2 = New System.Windows.Forms.NumericUpDown()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.GroupBoxIgnMap1 = New System.Windows.Forms.GroupBox()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.ButtonMinusIgn1 = New System.Windows.Forms.Button()
        Me.ButtonPlusIgn1 = New System.Windows.Forms.Button()
        Me.NrIgnPointsMap1 = New System.Windows.Forms.NumericUpDown()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.RevLimit1 = New System.Windows.Forms.NumericUpDown()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.ChartIgnMap = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.WastedSpark = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        Me.IgnitionTest.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabIgnParameters.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GpoRpm2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGpoLeft.SuspendLayout()
        Me.PanelGpoRigh.SuspendLayout()
        Me.PanelGpoCenter.SuspendLayout()
        CType(Me.GpoRpm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.MinStartingRpm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NrRevsWithoutIgn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Advance2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayComp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Advance1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IgnMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StaticAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxIgnMap2.SuspendLayout()
        CType(Me.NrIgnPointsMap2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RevLimit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxIgnMap1.SuspendLayout()
        CType(Me.NrIgnPointsMap1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RevLimit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.ChartIgnMap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.MonitorToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator1, Me.PrintToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(111, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'MonitorToolStripMenuItem
        '
        Me.MonitorToolStripMenuItem.Name = "MonitorToolStripMenuItem"
        Me.MonitorToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.MonitorToolStripMenuItem.Text = "Monitor"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'IgnitionTest
        '
        Me.IgnitionTest.Controls.Add(Me.Label203)
        Me.IgnitionTest.Controls.Add(Me.ButtonIgnitionTest)
        Me.IgnitionTest.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IgnitionTest.Location = New System.Drawing.Point(913, 25)
        Me.IgnitionTest.Name = "IgnitionTest"
        Me.IgnitionTest.Size = New System.Drawing.Size(145, 50)
        Me.IgnitionTest.TabIndex = 256
        Me.IgnitionTest.TabStop = False
        Me.IgnitionTest.Text = "Ignition Test"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(54, 23)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(85, 13)
        Me.Label203.TabIndex = 1
        Me.Label203.Text = "Spark Execution"
        '
        'ButtonIgnitionTest
        '
        Me.ButtonIgnitionTest.Location = New System.Drawing.Point(8, 18)
        Me.ButtonIgnitionTest.Name = "ButtonIgnitionTest"
        Me.ButtonIgnitionTest.Size = New System.Drawing.Size(40, 23)
        Me.ButtonIgnitionTest.TabIndex = 0
        Me.ButtonIgnitionTest.Text = "Test"
        Me.ButtonIgnitionTest.UseVisualStyleBackColor = True
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(778, 42)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(100, 15)
        Me.ProgressBar.TabIndex = 255
        Me.ProgressBar.Visible = False
        '
        'LabelReadProgress
        '
        Me.LabelReadProgress.AutoSize = True
        Me.LabelReadProgress.Location = New System.Drawing.Point(779, 60)
        Me.LabelReadProgress.Name = "LabelReadProgress"
        Me.LabelReadProgress.Size = New System.Drawing.Size(0, 13)
        Me.LabelReadProgress.TabIndex = 254
        '
        'LabelProgramProgress
        '
        Me.LabelProgramProgress.AutoSize = True
        Me.LabelProgramProgress.Location = New System.Drawing.Point(779, 30)
        Me.LabelProgramProgress.Name = "LabelProgramProgress"
        Me.LabelProgramProgress.Size = New System.Drawing.Size(0, 13)
        Me.LabelProgramProgress.TabIndex = 253
        '
        'LabelRead
        '
        Me.LabelRead.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelRead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRead.Location = New System.Drawing.Point(692, 54)
        Me.LabelRead.Name = "LabelRead"
        Me.LabelRead.Size = New System.Drawing.Size(80, 20)
        Me.LabelRead.TabIndex = 251
        Me.LabelRead.Text = "---"
        Me.LabelRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonRead
        '
        Me.ButtonRead.Location = New System.Drawing.Point(611, 53)
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonRead.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRead.TabIndex = 252
        Me.ButtonRead.Text = "Read"
        Me.ButtonRead.UseVisualStyleBackColor = True
        '
        'LabelProgram
        '
        Me.LabelProgram.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelProgram.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelProgram.Location = New System.Drawing.Point(692, 25)
        Me.LabelProgram.Name = "LabelProgram"
        Me.LabelProgram.Size = New System.Drawing.Size(80, 20)
        Me.LabelProgram.TabIndex = 245
        Me.LabelProgram.Text = "---"
        Me.LabelProgram.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonProgram
        '
        Me.ButtonProgram.Location = New System.Drawing.Point(611, 24)
        Me.ButtonProgram.Name = "ButtonProgram"
        Me.ButtonProgram.Size = New System.Drawing.Size(75, 23)
        Me.ButtonProgram.TabIndex = 250
        Me.ButtonProgram.Text = "Program"
        Me.ButtonProgram.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxSoftwareVer)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox4.Location = New System.Drawing.Point(465, 27)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(128, 50)
        Me.GroupBox4.TabIndex = 249
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Product Software ver."
        '
        'TextBoxSoftwareVer
        '
        Me.TextBoxSoftwareVer.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBoxSoftwareVer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextBoxSoftwareVer.Location = New System.Drawing.Point(14, 20)
        Me.TextBoxSoftwareVer.Name = "TextBoxSoftwareVer"
        Me.TextBoxSoftwareVer.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSoftwareVer.TabIndex = 21
        Me.TextBoxSoftwareVer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxAVRconnect)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox3.Location = New System.Drawing.Point(331, 27)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(128, 50)
        Me.GroupBox3.TabIndex = 248
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Product Connected"
        '
        'TextBoxAVRconnect
        '
        Me.TextBoxAVRconnect.BackColor = System.Drawing.Color.Salmon
        Me.TextBoxAVRconnect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextBoxAVRconnect.Location = New System.Drawing.Point(14, 20)
        Me.TextBoxAVRconnect.Name = "TextBoxAVRconnect"
        Me.TextBoxAVRconnect.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxAVRconnect.TabIndex = 21
        Me.TextBoxAVRconnect.Text = "not connected"
        Me.TextBoxAVRconnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxFTconnect)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox2.Location = New System.Drawing.Point(197, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(128, 50)
        Me.GroupBox2.TabIndex = 247
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Programmer"
        '
        'TextBoxFTconnect
        '
        Me.TextBoxFTconnect.BackColor = System.Drawing.Color.Salmon
        Me.TextBoxFTconnect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextBoxFTconnect.Location = New System.Drawing.Point(14, 20)
        Me.TextBoxFTconnect.Name = "TextBoxFTconnect"
        Me.TextBoxFTconnect.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxFTconnect.TabIndex = 21
        Me.TextBoxFTconnect.Text = "not connected"
        Me.TextBoxFTconnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabIgnParameters)
        Me.TabControl1.Location = New System.Drawing.Point(12, 87)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1240, 318)
        Me.TabControl1.TabIndex = 246
        '
        'TabIgnParameters
        '
        Me.TabIgnParameters.Controls.Add(Me.GroupBox6)
        Me.TabIgnParameters.Controls.Add(Me.Panel1)
        Me.TabIgnParameters.Controls.Add(Me.LabelAdvance2)
        Me.TabIgnParameters.Controls.Add(Me.GroupBox5)
        Me.TabIgnParameters.Controls.Add(Me.GroupBox1)
        Me.TabIgnParameters.Controls.Add(Me.Advance2)
        Me.TabIgnParameters.Controls.Add(Me.Label84)
        Me.TabIgnParameters.Controls.Add(Me.DelayComp)
        Me.TabIgnParameters.Controls.Add(Me.IgnMapSw)
        Me.TabIgnParameters.Controls.Add(Me.Label86)
        Me.TabIgnParameters.Controls.Add(Me.Advance1)
        Me.TabIgnParameters.Controls.Add(Me.LabelAdvance1)
        Me.TabIgnParameters.Controls.Add(Me.IgnMap)
        Me.TabIgnParameters.Controls.Add(Me.Label82)
        Me.TabIgnParameters.Controls.Add(Me.StaticAngle)
        Me.TabIgnParameters.Controls.Add(Me.GroupBoxIgnMap2)
        Me.TabIgnParameters.Controls.Add(Me.GroupBoxIgnMap1)
        Me.TabIgnParameters.Location = New System.Drawing.Point(4, 22)
        Me.TabIgnParameters.Name = "TabIgnParameters"
        Me.TabIgnParameters.Padding = New System.Windows.Forms.Padding(3)
        Me.TabIgnParameters.Size = New System.Drawing.Size(1232, 292)
        Me.TabIgnParameters.TabIndex = 0
        Me.TabIgnParameters.Text = "Ignition Parameters"
        Me.TabIgnParameters.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox6.Controls.Add(Me.GpoRpm2)
        Me.GroupBox6.Controls.Add(Me.Panel3)
        Me.GroupBox6.Controls.Add(Me.PanelGpoLeft)
        Me.GroupBox6.Controls.Add(Me.PanelGpoRigh)
        Me.GroupBox6.Controls.Add(Me.Panel7)
        Me.GroupBox6.Controls.Add(Me.PanelGpoCenter)
        Me.GroupBox6.Controls.Add(Me.GpoInvert)
        Me.GroupBox6.Controls.Add(Me.GpoRpm1)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(713, 195)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(513, 91)
        Me.GroupBox6.TabIndex = 351
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GPO (General Purpose Output)"
        '
        'GpoRpm2
        '
        Me.GpoRpm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GpoRpm2.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GpoRpm2.Location = New System.Drawing.Point(98, 22)
        Me.GpoRpm2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.GpoRpm2.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.GpoRpm2.Name = "GpoRpm2"
        Me.GpoRpm2.Size = New System.Drawing.Size(55, 20)
        Me.GpoRpm2.TabIndex = 358
        Me.GpoRpm2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GpoRpm2.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(117, 45)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 32)
        Me.Panel3.TabIndex = 357
        '
        'PanelGpoLeft
        '
        Me.PanelGpoLeft.BackColor = System.Drawing.Color.SkyBlue
        Me.PanelGpoLeft.Controls.Add(Me.LabelGpoLeft)
        Me.PanelGpoLeft.Location = New System.Drawing.Point(16, 48)
        Me.PanelGpoLeft.Margin = New System.Windows.Forms.Padding(1)
        Me.PanelGpoLeft.Name = "PanelGpoLeft"
        Me.PanelGpoLeft.Size = New System.Drawing.Size(50, 29)
        Me.PanelGpoLeft.TabIndex = 350
        '
        'LabelGpoLeft
        '
        Me.LabelGpoLeft.AutoSize = True
        Me.LabelGpoLeft.Location = New System.Drawing.Point(13, 9)
        Me.LabelGpoLeft.Name = "LabelGpoLeft"
        Me.LabelGpoLeft.Size = New System.Drawing.Size(30, 13)
        Me.LabelGpoLeft.TabIndex = 0
        Me.LabelGpoLeft.Text = "OFF"
        '
        'PanelGpoRigh
        '
        Me.PanelGpoRigh.BackColor = System.Drawing.Color.SkyBlue
        Me.PanelGpoRigh.Controls.Add(Me.LabelGpoRight)
        Me.PanelGpoRigh.Location = New System.Drawing.Point(118, 48)
        Me.PanelGpoRigh.Margin = New System.Windows.Forms.Padding(1)
        Me.PanelGpoRigh.Name = "PanelGpoRigh"
        Me.PanelGpoRigh.Size = New System.Drawing.Size(50, 29)
        Me.PanelGpoRigh.TabIndex = 356
        '
        'LabelGpoRight
        '
        Me.LabelGpoRight.AutoSize = True
        Me.LabelGpoRight.Location = New System.Drawing.Point(13, 9)
        Me.LabelGpoRight.Name = "LabelGpoRight"
        Me.LabelGpoRight.Size = New System.Drawing.Size(30, 13)
        Me.LabelGpoRight.TabIndex = 0
        Me.LabelGpoRight.Text = "OFF"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Location = New System.Drawing.Point(66, 45)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(2, 32)
        Me.Panel7.TabIndex = 353
        '
        'PanelGpoCenter
        '
        Me.PanelGpoCenter.BackColor = System.Drawing.Color.Salmon
        Me.PanelGpoCenter.Controls.Add(Me.LabelGpoCenter)
        Me.PanelGpoCenter.Location = New System.Drawing.Point(68, 48)
        Me.PanelGpoCenter.Margin = New System.Windows.Forms.Padding(1)
        Me.PanelGpoCenter.Name = "PanelGpoCenter"
        Me.PanelGpoCenter.Size = New System.Drawing.Size(50, 29)
        Me.PanelGpoCenter.TabIndex = 351
        '
        'LabelGpoCenter
        '
        Me.LabelGpoCenter.AutoSize = True
        Me.LabelGpoCenter.Location = New System.Drawing.Point(13, 9)
        Me.LabelGpoCenter.Name = "LabelGpoCenter"
        Me.LabelGpoCenter.Size = New System.Drawing.Size(25, 13)
        Me.LabelGpoCenter.TabIndex = 3
        Me.LabelGpoCenter.Text = "ON"
        '
        'GpoInvert
        '
        Me.GpoInvert.AutoSize = True
        Me.GpoInvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GpoInvert.Location = New System.Drawing.Point(274, 24)
        Me.GpoInvert.Name = "GpoInvert"
        Me.GpoInvert.Size = New System.Drawing.Size(110, 17)
        Me.GpoInvert.TabIndex = 354
        Me.GpoInvert.Text = "Invert ON/OFF"
        Me.GpoInvert.UseVisualStyleBackColor = True
        '
        'GpoRpm1
        '
        Me.GpoRpm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GpoRpm1.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GpoRpm1.Location = New System.Drawing.Point(37, 22)
        Me.GpoRpm1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.GpoRpm1.Name = "GpoRpm1"
        Me.GpoRpm1.Size = New System.Drawing.Size(55, 20)
        Me.GpoRpm1.TabIndex = 349
        Me.GpoRpm1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GpoRpm1.Value = New Decimal(New Integer() {3000, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(162, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 355
        Me.Label12.Text = "RPM"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.WastedSpark)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TriggerMode)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.PickupType)
        Me.Panel1.Location = New System.Drawing.Point(1005, 107)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(221, 82)
        Me.Panel1.TabIndex = 259
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(113, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 268
        Me.Label5.Text = "Trigger Mode"
        '
        'TriggerMode
        '
        Me.TriggerMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TriggerMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TriggerMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TriggerMode.Items.AddRange(New Object() {"leading edge", "both edges"})
        Me.TriggerMode.Location = New System.Drawing.Point(17, 30)
        Me.TriggerMode.Name = "TriggerMode"
        Me.TriggerMode.Size = New System.Drawing.Size(90, 21)
        Me.TriggerMode.TabIndex = 267
        Me.TriggerMode.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(117, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 266
        Me.Label6.Text = "Pickup Type"
        '
        'PickupType
        '
        Me.PickupType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PickupType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PickupType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PickupType.Items.AddRange(New Object() {"MSD", "HALL sensor"})
        Me.PickupType.Location = New System.Drawing.Point(17, 57)
        Me.PickupType.Name = "PickupType"
        Me.PickupType.Size = New System.Drawing.Size(90, 21)
        Me.PickupType.TabIndex = 265
        Me.PickupType.TabStop = False
        '
        'LabelAdvance2
        '
        Me.LabelAdvance2.AutoSize = True
        Me.LabelAdvance2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelAdvance2.Location = New System.Drawing.Point(966, 57)
        Me.LabelAdvance2.Name = "LabelAdvance2"
        Me.LabelAdvance2.Size = New System.Drawing.Size(85, 13)
        Me.LabelAdvance2.TabIndex = 262
        Me.LabelAdvance2.Text = "Advance 2 [°]"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox5.Controls.Add(Me.MinStartingRpm)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.NrRevsWithoutIgn)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(713, 107)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(286, 82)
        Me.GroupBox5.TabIndex = 263
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Kickback Protection"
        '
        'MinStartingRpm
        '
        Me.MinStartingRpm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MinStartingRpm.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.MinStartingRpm.Location = New System.Drawing.Point(6, 28)
        Me.MinStartingRpm.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.MinStartingRpm.Name = "MinStartingRpm"
        Me.MinStartingRpm.Size = New System.Drawing.Size(55, 20)
        Me.MinStartingRpm.TabIndex = 257
        Me.MinStartingRpm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MinStartingRpm.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(67, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 13)
        Me.Label2.TabIndex = 258
        Me.Label2.Text = "Min Starting Rpm [rpm]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(67, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(204, 13)
        Me.Label3.TabIndex = 260
        Me.Label3.Text = "Nr. of Revolutions Without Ignition"
        '
        'NrRevsWithoutIgn
        '
        Me.NrRevsWithoutIgn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NrRevsWithoutIgn.Location = New System.Drawing.Point(6, 54)
        Me.NrRevsWithoutIgn.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NrRevsWithoutIgn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NrRevsWithoutIgn.Name = "NrRevsWithoutIgn"
        Me.NrRevsWithoutIgn.Size = New System.Drawing.Size(55, 20)
        Me.NrRevsWithoutIgn.TabIndex = 259
        Me.NrRevsWithoutIgn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NrRevsWithoutIgn.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.LatchingStop)
        Me.GroupBox1.Controls.Add(Me.LowLevelStop)
        Me.GroupBox1.Controls.Add(Me.HighLevelStop)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(1084, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(142, 93)
        Me.GroupBox1.TabIndex = 254
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stop Switch Mode"
        '
        'LatchingStop
        '
        Me.LatchingStop.AutoSize = True
        Me.LatchingStop.Checked = True
        Me.LatchingStop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LatchingStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LatchingStop.Location = New System.Drawing.Point(6, 70)
        Me.LatchingStop.Name = "LatchingStop"
        Me.LatchingStop.Size = New System.Drawing.Size(105, 17)
        Me.LatchingStop.TabIndex = 255
        Me.LatchingStop.Text = "Latching Stop"
        Me.LatchingStop.UseVisualStyleBackColor = True
        '
        'LowLevelStop
        '
        Me.LowLevelStop.AutoSize = True
        Me.LowLevelStop.Checked = True
        Me.LowLevelStop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LowLevelStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LowLevelStop.Location = New System.Drawing.Point(6, 24)
        Me.LowLevelStop.Name = "LowLevelStop"
        Me.LowLevelStop.Size = New System.Drawing.Size(114, 17)
        Me.LowLevelStop.TabIndex = 240
        Me.LowLevelStop.Text = "Low Level Stop"
        Me.LowLevelStop.UseVisualStyleBackColor = True
        '
        'HighLevelStop
        '
        Me.HighLevelStop.AutoSize = True
        Me.HighLevelStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.HighLevelStop.Location = New System.Drawing.Point(6, 47)
        Me.HighLevelStop.Name = "HighLevelStop"
        Me.HighLevelStop.Size = New System.Drawing.Size(117, 17)
        Me.HighLevelStop.TabIndex = 241
        Me.HighLevelStop.Text = "High Level Stop"
        Me.HighLevelStop.UseVisualStyleBackColor = True
        '
        'Advance2
        '
        Me.Advance2.DecimalPlaces = 1
        Me.Advance2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Advance2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Advance2.Location = New System.Drawing.Point(905, 55)
        Me.Advance2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Advance2.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.Advance2.Name = "Advance2"
        Me.Advance2.Size = New System.Drawing.Size(55, 20)
        Me.Advance2.TabIndex = 261
        Me.Advance2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label84.Location = New System.Drawing.Point(774, 83)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(103, 13)
        Me.Label84.TabIndex = 248
        Me.Label84.Text = "Delay Comp. [us]"
        '
        'DelayComp
        '
        Me.DelayComp.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.DelayComp.Location = New System.Drawing.Point(713, 81)
        Me.DelayComp.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.DelayComp.Name = "DelayComp"
        Me.DelayComp.Size = New System.Drawing.Size(55, 20)
        Me.DelayComp.TabIndex = 247
        Me.DelayComp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DelayComp.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'IgnMapSw
        '
        Me.IgnMapSw.AutoSize = True
        Me.IgnMapSw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IgnMapSw.Location = New System.Drawing.Point(713, 6)
        Me.IgnMapSw.Name = "IgnMapSw"
        Me.IgnMapSw.Size = New System.Drawing.Size(118, 17)
        Me.IgnMapSw.TabIndex = 242
        Me.IgnMapSw.Text = "Ign. Map Switch"
        Me.IgnMapSw.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label86.Location = New System.Drawing.Point(774, 31)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(117, 13)
        Me.Label86.TabIndex = 241
        Me.Label86.Text = "Select Ignition Map"
        '
        'Advance1
        '
        Me.Advance1.DecimalPlaces = 1
        Me.Advance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Advance1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Advance1.Location = New System.Drawing.Point(905, 29)
        Me.Advance1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Advance1.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.Advance1.Name = "Advance1"
        Me.Advance1.Size = New System.Drawing.Size(55, 20)
        Me.Advance1.TabIndex = 238
        Me.Advance1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelAdvance1
        '
        Me.LabelAdvance1.AutoSize = True
        Me.LabelAdvance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelAdvance1.Location = New System.Drawing.Point(966, 31)
        Me.LabelAdvance1.Name = "LabelAdvance1"
        Me.LabelAdvance1.Size = New System.Drawing.Size(85, 13)
        Me.LabelAdvance1.TabIndex = 239
        Me.LabelAdvance1.Text = "Advance 1 [°]"
        '
        'IgnMap
        '
        Me.IgnMap.Location = New System.Drawing.Point(713, 29)
        Me.IgnMap.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.IgnMap.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.IgnMap.Name = "IgnMap"
        Me.IgnMap.Size = New System.Drawing.Size(55, 20)
        Me.IgnMap.TabIndex = 240
        Me.IgnMap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IgnMap.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label82.Location = New System.Drawing.Point(774, 57)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(93, 13)
        Me.Label82.TabIndex = 229
        Me.Label82.Text = "Static Angle [°]"
        '
        'StaticAngle
        '
        Me.StaticAngle.DecimalPlaces = 1
        Me.StaticAngle.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.StaticAngle.Location = New System.Drawing.Point(713, 55)
        Me.StaticAngle.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.StaticAngle.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.StaticAngle.Name = "StaticAngle"
        Me.StaticAngle.Size = New System.Drawing.Size(55, 20)
        Me.StaticAngle.TabIndex = 230
        Me.StaticAngle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.StaticAngle.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'GroupBoxIgnMap2
        '
        Me.GroupBoxIgnMap2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBoxIgnMap2.Controls.Add(Me.Label200)
        Me.GroupBoxIgnMap2.Controls.Add(Me.ButtonMinusIgn2)
        Me.GroupBoxIgnMap2.Controls.Add(Me.ButtonPlusIgn2)
        Me.GroupBoxIgnMap2.Controls.Add(Me.Label1)
        Me.GroupBoxIgnMap2.Controls.Add(Me.NrIgnPointsMap2)
        Me.GroupBoxIgnMap2.Controls.Add(Me.RevLimit2)
        Me.GroupBoxIgnMap2.Controls.Add(Me.Label158)
        Me.GroupBoxIgnMap2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBoxIgnMap2.Location = New System.Drawing.Point(6, 137)
        Me.GroupBoxIgnMap2.Name = "GroupBoxIgnMap2"
        Me.GroupBoxIgnMap2.Size = New System.Drawing.Size(701, 125)
        Me.GroupBoxIgnMap2.TabIndex = 191
        Me.GroupBoxIgnMap2.TabStop = False
        Me.GroupBoxIgnMap2.Text = "Ignition Map #2"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label200.Location = New System.Drawing.Point(242, 19)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(28, 13)
        Me.Label200.TabIndex = 233
        Me.Label200.Text = "deg"
        '
        'ButtonMinusIgn2
        '
        Me.ButtonMinusIgn2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonMinusIgn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonMinusIgn2.Location = New System.Drawing.Point(216, 17)
        Me.ButtonMinusIgn2.Name = "ButtonMinusIgn2"
        Me.ButtonMinusIgn2.Size = New System.Drawing.Size(20, 20)
        Me.ButtonMinusIgn2.TabIndex = 232
        Me.ButtonMinusIgn2.Text = "-"
        Me.ButtonMinusIgn2.UseVisualStyleBackColor = True
        '
        'ButtonPlusIgn2
        '
        Me.ButtonPlusIgn2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonPlusIgn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonPlusIgn2.Location = New System.Drawing.Point(190, 17)
        Me.ButtonPlusIgn2.Name = "ButtonPlusIgn2"
        Me.ButtonPlusIgn2.Size = New System.Drawing.Size(20, 20)
        Me.ButtonPlusIgn2.TabIndex = 231
        Me.ButtonPlusIgn2.Text = "+"
        Me.ButtonPlusIgn2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(370, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 256
        Me.Label1.Text = "Rev Limit 2 [rpm]"
        '
        'NrIgnPointsMap2
        '
        Me.NrIgnPointsMap2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NrIgnPointsMap2.Location = New System.Drawing.Point(12, 17)
        Me.NrIgnPointsMap2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NrIgnPointsMap2.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NrIgnPointsMap2.Name = "NrIgnPointsMap2"
        Me.NrIgnPointsMap2.Size = New System.Drawing.Size(55, 20)
        Me.NrIgnPointsMap2.TabIndex = 183
        Me.NrIgnPointsMap2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NrIgnPointsMap2.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'RevLimit2
        '
        Me.RevLimit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RevLimit2.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RevLimit2.Location = New System.Drawing.Point(309, 17)
        Me.RevLimit2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.RevLimit2.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.RevLimit2.Name = "RevLimit2"
        Me.RevLimit2.Size = New System.Drawing.Size(55, 20)
        Me.RevLimit2.TabIndex = 255
        Me.RevLimit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RevLimit2.Value = New Decimal(New Integer() {9000, 0, 0, 0})
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label158.Location = New System.Drawing.Point(73, 19)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(78, 13)
        Me.Label158.TabIndex = 184
        Me.Label158.Text = "Nr. of Points"
        '
        'GroupBoxIgnMap1
        '
        Me.GroupBoxIgnMap1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBoxIgnMap1.Controls.Add(Me.Label199)
        Me.GroupBoxIgnMap1.Controls.Add(Me.ButtonMinusIgn1)
        Me.GroupBoxIgnMap1.Controls.Add(Me.ButtonPlusIgn1)
        Me.GroupBoxIgnMap1.Controls.Add(Me.NrIgnPointsMap1)
        Me.GroupBoxIgnMap1.Controls.Add(Me.Label135)
        Me.GroupBoxIgnMap1.Controls.Add(Me.RevLimit1)
        Me.GroupBoxIgnMap1.Controls.Add(Me.Label83)
        Me.GroupBoxIgnMap1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBoxIgnMap1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxIgnMap1.Name = "GroupBoxIgnMap1"
        Me.GroupBoxIgnMap1.Size = New System.Drawing.Size(701, 125)
        Me.GroupBoxIgnMap1.TabIndex = 190
        Me.GroupBoxIgnMap1.TabStop = False
        Me.GroupBoxIgnMap1.Text = "Ignition Map #1"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label199.Location = New System.Drawing.Point(242, 19)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(28, 13)
        Me.Label199.TabIndex = 233
        Me.Label199.Text = "deg"
        '
        'ButtonMinusIgn1
        '
        Me.ButtonMinusIgn1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonMinusIgn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonMinusIgn1.Location = New System.Drawing.Point(216, 17)
        Me.ButtonMinusIgn1.Name = "ButtonMinusIgn1"
        Me.ButtonMinusIgn1.Size = New System.Drawing.Size(20, 20)
        Me.ButtonMinusIgn1.TabIndex = 232
        Me.ButtonMinusIgn1.Text = "-"
        Me.ButtonMinusIgn1.UseVisualStyleBackColor = True
        '
        'ButtonPlusIgn1
        '
        Me.ButtonPlusIgn1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonPlusIgn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonPlusIgn1.Location = New System.Drawing.Point(190, 17)
        Me.ButtonPlusIgn1.Name = "ButtonPlusIgn1"
        Me.ButtonPlusIgn1.Size = New System.Drawing.Size(20, 20)
        Me.ButtonPlusIgn1.TabIndex = 231
        Me.ButtonPlusIgn1.Text = "+"
        Me.ButtonPlusIgn1.UseVisualStyleBackColor = True
        '
        'NrIgnPointsMap1
        '
        Me.NrIgnPointsMap1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NrIgnPointsMap1.Location = New System.Drawing.Point(12, 17)
        Me.NrIgnPointsMap1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NrIgnPointsMap1.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NrIgnPointsMap1.Name = "NrIgnPointsMap1"
        Me.NrIgnPointsMap1.Size = New System.Drawing.Size(55, 20)
        Me.NrIgnPointsMap1.TabIndex = 183
        Me.NrIgnPointsMap1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NrIgnPointsMap1.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label135.Location = New System.Drawing.Point(73, 19)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(78, 13)
        Me.Label135.TabIndex = 184
        Me.Label135.Text = "Nr. of Points"
        '
        'RevLimit1
        '
        Me.RevLimit1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RevLimit1.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RevLimit1.Location = New System.Drawing.Point(309, 17)
        Me.RevLimit1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.RevLimit1.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.RevLimit1.Name = "RevLimit1"
        Me.RevLimit1.Size = New System.Drawing.Size(55, 20)
        Me.RevLimit1.TabIndex = 249
        Me.RevLimit1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RevLimit1.Value = New Decimal(New Integer() {9000, 0, 0, 0})
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label83.Location = New System.Drawing.Point(370, 19)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(103, 13)
        Me.Label83.TabIndex = 250
        Me.Label83.Text = "Rev Limit 1 [rpm]"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBoxDescription)
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox7.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(179, 50)
        Me.GroupBox7.TabIndex = 257
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Description"
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Location = New System.Drawing.Point(14, 20)
        Me.TextBoxDescription.MaxLength = 16
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxDescription.TabIndex = 59
        '
        'ChartIgnMap
        '
        ChartArea13.Name = "ChartArea1"
        Me.ChartIgnMap.ChartAreas.Add(ChartArea13)
        Legend13.Name = "Legend1"
        Me.ChartIgnMap.Legends.Add(Legend13)
        Me.ChartIgnMap.Location = New System.Drawing.Point(12, 411)
        Me.ChartIgnMap.Name = "ChartIgnMap"
        Series13.ChartArea = "ChartArea1"
        Series13.Legend = "Legend1"
        Series13.Name = "Series1"
        Me.ChartIgnMap.Series.Add(Series13)
        Me.ChartIgnMap.Size = New System.Drawing.Size(1236, 273)
        Me.ChartIgnMap.TabIndex = 258
        Me.ChartIgnMap.Text = "Chart1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'WastedSpark
        '
        Me.WastedSpark.AutoSize = True
        Me.WastedSpark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WastedSpark.Location = New System.Drawing.Point(17, 7)
        Me.WastedSpark.Name = "WastedSpark"
        Me.WastedSpark.Size = New System.Drawing.Size(193, 17)
        Me.WastedSpark.TabIndex = 256
        Me.WastedSpark.Text = "Wasted Spark (single pickup)"
        Me.WastedSpark.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 696)
        Me.Controls.Add(Me.ChartIgnMap)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.IgnitionTest)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.LabelReadProgress)
        Me.Controls.Add(Me.LabelProgramProgress)
        Me.Controls.Add(Me.LabelRead)
        Me.Controls.Add(Me.ButtonRead)
        Me.Controls.Add(Me.LabelProgram)
        Me.Controls.Add(Me.ButtonProgram)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DalveLin PDCI-MS20 - JALVEZO Performance Ignition Systems"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.IgnitionTest.ResumeLayout(False)
        Me.IgnitionTest.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabIgnParameters.ResumeLayout(False)
        Me.TabIgnParameters.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.GpoRpm2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGpoLeft.ResumeLayout(False)
        Me.PanelGpoLeft.PerformLayout()
        Me.PanelGpoRigh.ResumeLayout(False)
        Me.PanelGpoRigh.PerformLayout()
        Me.PanelGpoCenter.ResumeLayout(False)
        Me.PanelGpoCenter.PerformLayout()
        CType(Me.GpoRpm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.MinStartingRpm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NrRevsWithoutIgn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Advance2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayComp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Advance1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IgnMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StaticAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxIgnMap2.ResumeLayout(False)
        Me.GroupBoxIgnMap2.PerformLayout()
        CType(Me.NrIgnPointsMap2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RevLimit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxIgnMap1.ResumeLayout(False)
        Me.GroupBoxIgnMap1.PerformLayout()
        CType(Me.NrIgnPointsMap1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RevLimit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.ChartIgnMap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonitorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents IgnitionTest As System.Windows.Forms.GroupBox
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents ButtonIgnitionTest As System.Windows.Forms.Button
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelReadProgress As System.Windows.Forms.Label
    Friend WithEvents LabelProgramProgress As System.Windows.Forms.Label
    Friend WithEvents LabelRead As System.Windows.Forms.Label
    Friend WithEvents ButtonRead As System.Windows.Forms.Button
    Friend WithEvents LabelProgram As System.Windows.Forms.Label
    Friend WithEvents ButtonProgram As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSoftwareVer As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxAVRconnect As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFTconnect As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabIgnParameters As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LatchingStop As System.Windows.Forms.CheckBox
    Friend WithEvents LowLevelStop As System.Windows.Forms.CheckBox
    Friend WithEvents HighLevelStop As System.Windows.Forms.CheckBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents DelayComp As System.Windows.Forms.NumericUpDown
    Friend WithEvents IgnMapSw As System.Windows.Forms.CheckBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents IgnMap As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelAdvance1 As System.Windows.Forms.Label
    Friend WithEvents Advance1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents StaticAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBoxIgnMap2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents ButtonMinusIgn2 As System.Windows.Forms.Button
    Friend WithEvents ButtonPlusIgn2 As System.Windows.Forms.Button
    Friend WithEvents NrIgnPointsMap2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxIgnMap1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents ButtonMinusIgn1 As System.Windows.Forms.Button
    Friend WithEvents ButtonPlusIgn1 As System.Windows.Forms.Button
    Friend WithEvents NrIgnPointsMap1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents ChartIgnMap As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents RevLimit2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelAdvance2 As System.Windows.Forms.Label
    Friend WithEvents Advance2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NrRevsWithoutIgn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MinStartingRpm As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RevLimit1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PickupType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TriggerMode As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GpoRpm2 As NumericUpDown
    Friend WithEvents Panel3 As Panel
    Friend WithEvents PanelGpoLeft As Panel
    Friend WithEvents LabelGpoLeft As Label
    Friend WithEvents PanelGpoRigh As Panel
    Friend WithEvents LabelGpoRight As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents PanelGpoCenter As Panel
    Friend WithEvents LabelGpoCenter As Label
    Friend WithEvents GpoInvert As CheckBox
    Friend WithEvents GpoRpm1 As NumericUpDown
    Friend WithEvents Label12 As Label
    Friend WithEvents WastedSpark As CheckBox
End Class
