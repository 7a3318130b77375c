<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.BtnRd = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Mm1 = New System.Windows.Forms.RadioButton()
        Me.Sm1 = New System.Windows.Forms.RadioButton()
        Me.Inp1 = New System.Windows.Forms.RadioButton()
        Me.Monitor = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Portlst1 = New System.Windows.Forms.ComboBox()
        Me.Read1 = New System.Windows.Forms.TextBox()
        Me.Write1 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Telco1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Mid1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NO4 = New System.Windows.Forms.CheckBox()
        Me.NO3 = New System.Windows.Forms.CheckBox()
        Me.NO2 = New System.Windows.Forms.CheckBox()
        Me.NO1 = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.uColor = New System.Windows.Forms.Button()
        Me.ColorPick = New System.Windows.Forms.Button()
        Me.Colorbox = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MicOpenClr = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Brt1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Mcol1 = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.ADDR1 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ServerIP = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.SSID1 = New System.Windows.Forms.TextBox()
        Me.Hide1 = New System.Windows.Forms.Button()
        Me.PASS1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BoxNR = New System.Windows.Forms.ComboBox()
        Me.Alone1 = New System.Windows.Forms.RadioButton()
        Me.Slave1 = New System.Windows.Forms.RadioButton()
        Me.Master1 = New System.Windows.Forms.RadioButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pickColor = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Sgm2 = New System.Windows.Forms.RadioButton()
        Me.MM2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnRd
        '
        Me.BtnRd.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BtnRd.Location = New System.Drawing.Point(20, 26)
        Me.BtnRd.Name = "BtnRd"
        Me.BtnRd.Size = New System.Drawing.Size(83, 32)
        Me.BtnRd.TabIndex = 0
        Me.BtnRd.Text = "Connect"
        Me.BtnRd.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(109, 26)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(152, 32)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Save to box"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = My.MySettings.Default.BackgroundColor
        Me.GroupBox3.Controls.Add(Me.Mm1)
        Me.GroupBox3.Controls.Add(Me.Sm1)
        Me.GroupBox3.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "TextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox3.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox3.ForeColor = My.MySettings.Default.TextColor
        Me.GroupBox3.Location = New System.Drawing.Point(23, 57)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(349, 64)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Operation mode"
        '
        'Mm1
        '
        Me.Mm1.AutoSize = True
        Me.Mm1.Location = New System.Drawing.Point(154, 24)
        Me.Mm1.Margin = New System.Windows.Forms.Padding(2)
        Me.Mm1.Name = "Mm1"
        Me.Mm1.Size = New System.Drawing.Size(98, 21)
        Me.Mm1.TabIndex = 1
        Me.Mm1.TabStop = True
        Me.Mm1.Text = "Multi mode"
        Me.Mm1.UseVisualStyleBackColor = True
        '
        'Sm1
        '
        Me.Sm1.AutoSize = True
        Me.Sm1.Location = New System.Drawing.Point(17, 24)
        Me.Sm1.Margin = New System.Windows.Forms.Padding(2)
        Me.Sm1.Name = "Sm1"
        Me.Sm1.Size = New System.Drawing.Size(103, 21)
        Me.Sm1.TabIndex = 0
        Me.Sm1.TabStop = True
        Me.Sm1.Text = "Single mode"
        Me.Sm1.UseVisualStyleBackColor = True
        '
        'Inp1
        '
        Me.Inp1.AutoSize = True
        Me.Inp1.Location = New System.Drawing.Point(14, 18)
        Me.Inp1.Margin = New System.Windows.Forms.Padding(2)
        Me.Inp1.Name = "Inp1"
        Me.Inp1.Size = New System.Drawing.Size(99, 21)
        Me.Inp1.TabIndex = 0
        Me.Inp1.Text = "GPIO Active"
        Me.Inp1.UseVisualStyleBackColor = True
        '
        'Monitor
        '
        Me.Monitor.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Monitor.Location = New System.Drawing.Point(114, 202)
        Me.Monitor.Margin = New System.Windows.Forms.Padding(2)
        Me.Monitor.Name = "Monitor"
        Me.Monitor.Size = New System.Drawing.Size(129, 23)
        Me.Monitor.TabIndex = 5
        Me.Monitor.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button1.Location = New System.Drawing.Point(266, 26)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 32)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.GroupBox9.Controls.Add(Me.Button1)
        Me.GroupBox9.Controls.Add(Me.BtnRd)
        Me.GroupBox9.Controls.Add(Me.Button2)
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Location = New System.Drawing.Point(29, 119)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Size = New System.Drawing.Size(347, 76)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Load/Save"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.GroupBox8.Controls.Add(Me.Portlst1)
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.Location = New System.Drawing.Point(28, 10)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Size = New System.Drawing.Size(347, 106)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Select port"
        '
        'Portlst1
        '
        Me.Portlst1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Portlst1.FormattingEnabled = True
        Me.Portlst1.Location = New System.Drawing.Point(52, 44)
        Me.Portlst1.Margin = New System.Windows.Forms.Padding(2)
        Me.Portlst1.Name = "Portlst1"
        Me.Portlst1.Size = New System.Drawing.Size(254, 25)
        Me.Portlst1.TabIndex = 0
        '
        'Read1
        '
        Me.Read1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Read1.Location = New System.Drawing.Point(360, 236)
        Me.Read1.Multiline = True
        Me.Read1.Name = "Read1"
        Me.Read1.Size = New System.Drawing.Size(168, 171)
        Me.Read1.TabIndex = 6
        Me.Read1.Visible = False
        '
        'Write1
        '
        Me.Write1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Write1.Location = New System.Drawing.Point(381, 9)
        Me.Write1.Multiline = True
        Me.Write1.Name = "Write1"
        Me.Write1.Size = New System.Drawing.Size(168, 171)
        Me.Write1.TabIndex = 7
        Me.Write1.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft YaHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 69)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(484, 323)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = My.MySettings.Default.BackgroundColor
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TabPage1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "TextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TabPage1.ForeColor = My.MySettings.Default.TextColor
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(476, 293)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "GPIO"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Telco1)
        Me.GroupBox6.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "TextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox6.ForeColor = My.MySettings.Default.TextColor
        Me.GroupBox6.Location = New System.Drawing.Point(23, 222)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(349, 53)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Telco function"
        '
        'Telco1
        '
        Me.Telco1.AutoSize = True
        Me.Telco1.Location = New System.Drawing.Point(16, 20)
        Me.Telco1.Margin = New System.Windows.Forms.Padding(2)
        Me.Telco1.Name = "Telco1"
        Me.Telco1.Size = New System.Drawing.Size(80, 21)
        Me.Telco1.TabIndex = 0
        Me.Telco1.Text = "Telco on"
        Me.Telco1.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = My.MySettings.Default.BackgroundColor
        Me.GroupBox10.Controls.Add(Me.Inp1)
        Me.GroupBox10.Controls.Add(Me.Mid1)
        Me.GroupBox10.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "TextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox10.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox10.ForeColor = My.MySettings.Default.TextColor
        Me.GroupBox10.Location = New System.Drawing.Point(23, 5)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Size = New System.Drawing.Size(349, 51)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Input mode"
        '
        'Mid1
        '
        Me.Mid1.AutoSize = True
        Me.Mid1.Checked = True
        Me.Mid1.Location = New System.Drawing.Point(149, 18)
        Me.Mid1.Margin = New System.Windows.Forms.Padding(2)
        Me.Mid1.Name = "Mid1"
        Me.Mid1.Size = New System.Drawing.Size(96, 21)
        Me.Mid1.TabIndex = 5
        Me.Mid1.TabStop = True
        Me.Mid1.Text = "Midi Active"
        Me.Mid1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NO4)
        Me.GroupBox1.Controls.Add(Me.NO3)
        Me.GroupBox1.Controls.Add(Me.NO2)
        Me.GroupBox1.Controls.Add(Me.NO1)
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "TextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.ForeColor = My.MySettings.Default.TextColor
        Me.GroupBox1.Location = New System.Drawing.Point(23, 126)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(349, 91)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "IO state"
        '
        'NO4
        '
        Me.NO4.AutoSize = True
        Me.NO4.Location = New System.Drawing.Point(153, 56)
        Me.NO4.Name = "NO4"
        Me.NO4.Size = New System.Drawing.Size(85, 21)
        Me.NO4.TabIndex = 3
        Me.NO4.Text = "Inp.4 N/C"
        Me.NO4.UseVisualStyleBackColor = True
        '
        'NO3
        '
        Me.NO3.AutoSize = True
        Me.NO3.Location = New System.Drawing.Point(152, 21)
        Me.NO3.Name = "NO3"
        Me.NO3.Size = New System.Drawing.Size(85, 21)
        Me.NO3.TabIndex = 2
        Me.NO3.Text = "Inp.3 N/C"
        Me.NO3.UseVisualStyleBackColor = True
        '
        'NO2
        '
        Me.NO2.AutoSize = True
        Me.NO2.Location = New System.Drawing.Point(15, 56)
        Me.NO2.Name = "NO2"
        Me.NO2.Size = New System.Drawing.Size(85, 21)
        Me.NO2.TabIndex = 1
        Me.NO2.Text = "Inp.2 N/C"
        Me.NO2.UseVisualStyleBackColor = True
        '
        'NO1
        '
        Me.NO1.AutoSize = True
        Me.NO1.Location = New System.Drawing.Point(15, 22)
        Me.NO1.Name = "NO1"
        Me.NO1.Size = New System.Drawing.Size(85, 21)
        Me.NO1.TabIndex = 0
        Me.NO1.Text = "Inp.1 N/C"
        Me.NO1.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.DimGray
        Me.TabPage6.Controls.Add(Me.GroupBox7)
        Me.TabPage6.Controls.Add(Me.GroupBox2)
        Me.TabPage6.Controls.Add(Me.GroupBox4)
        Me.TabPage6.Controls.Add(Me.GroupBox5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 26)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(476, 293)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Colors"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox7.Controls.Add(Me.uColor)
        Me.GroupBox7.Controls.Add(Me.ColorPick)
        Me.GroupBox7.Controls.Add(Me.Colorbox)
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Location = New System.Drawing.Point(23, 207)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(348, 83)
        Me.GroupBox7.TabIndex = 9
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "User Color"
        '
        'uColor
        '
        Me.uColor.Enabled = False
        Me.uColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.uColor.Location = New System.Drawing.Point(17, 26)
        Me.uColor.Name = "uColor"
        Me.uColor.Size = New System.Drawing.Size(139, 42)
        Me.uColor.TabIndex = 2
        Me.uColor.UseVisualStyleBackColor = True
        '
        'ColorPick
        '
        Me.ColorPick.BackColor = System.Drawing.Color.DimGray
        Me.ColorPick.ForeColor = System.Drawing.SystemColors.Control
        Me.ColorPick.Location = New System.Drawing.Point(162, 26)
        Me.ColorPick.Name = "ColorPick"
        Me.ColorPick.Size = New System.Drawing.Size(155, 42)
        Me.ColorPick.TabIndex = 1
        Me.ColorPick.Text = "Pick"
        Me.ColorPick.UseVisualStyleBackColor = False
        '
        'Colorbox
        '
        Me.Colorbox.BackColor = System.Drawing.Color.DimGray
        Me.Colorbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Colorbox.Enabled = False
        Me.Colorbox.ForeColor = System.Drawing.SystemColors.Control
        Me.Colorbox.Location = New System.Drawing.Point(131, 39)
        Me.Colorbox.Name = "Colorbox"
        Me.Colorbox.Size = New System.Drawing.Size(164, 16)
        Me.Colorbox.TabIndex = 0
        Me.Colorbox.Text = "0,0,0"
        Me.Colorbox.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox2.Controls.Add(Me.MicOpenClr)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Location = New System.Drawing.Point(23, 73)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(348, 58)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Mic open color"
        '
        'MicOpenClr
        '
        Me.MicOpenClr.BackColor = System.Drawing.Color.DimGray
        Me.MicOpenClr.ForeColor = System.Drawing.SystemColors.Control
        Me.MicOpenClr.FormattingEnabled = True
        Me.MicOpenClr.Items.AddRange(New Object() {"Red", "Green", "Blue", "Magenta", "Cyan", "Yellow", "White", "User Color"})
        Me.MicOpenClr.Location = New System.Drawing.Point(14, 20)
        Me.MicOpenClr.Name = "MicOpenClr"
        Me.MicOpenClr.Size = New System.Drawing.Size(303, 25)
        Me.MicOpenClr.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox4.Controls.Add(Me.Brt1)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Location = New System.Drawing.Point(23, 136)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(348, 63)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Brightness %"
        '
        'Brt1
        '
        Me.Brt1.BackColor = System.Drawing.Color.DimGray
        Me.Brt1.ForeColor = System.Drawing.SystemColors.Control
        Me.Brt1.FormattingEnabled = True
        Me.Brt1.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.Brt1.Location = New System.Drawing.Point(17, 22)
        Me.Brt1.Margin = New System.Windows.Forms.Padding(2)
        Me.Brt1.Name = "Brt1"
        Me.Brt1.Size = New System.Drawing.Size(300, 25)
        Me.Brt1.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox5.Controls.Add(Me.Mcol1)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Location = New System.Drawing.Point(22, 5)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(349, 63)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Mic closed color"
        '
        'Mcol1
        '
        Me.Mcol1.BackColor = System.Drawing.Color.DimGray
        Me.Mcol1.ForeColor = System.Drawing.SystemColors.Control
        Me.Mcol1.FormattingEnabled = True
        Me.Mcol1.Items.AddRange(New Object() {"Off", "Red", "Green", "Blue", "Magenta", "Cyan", "Yellow", "White", "User Color"})
        Me.Mcol1.Location = New System.Drawing.Point(17, 22)
        Me.Mcol1.Margin = New System.Windows.Forms.Padding(2)
        Me.Mcol1.Name = "Mcol1"
        Me.Mcol1.Size = New System.Drawing.Size(300, 25)
        Me.Mcol1.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.DimGray
        Me.TabPage5.Controls.Add(Me.GroupBox14)
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Location = New System.Drawing.Point(4, 26)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage5.Size = New System.Drawing.Size(476, 293)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Network"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.ADDR1)
        Me.GroupBox14.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox14.Location = New System.Drawing.Point(216, 194)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox14.Size = New System.Drawing.Size(163, 58)
        Me.GroupBox14.TabIndex = 11
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "My IP"
        '
        'ADDR1
        '
        Me.ADDR1.AutoSize = True
        Me.ADDR1.Location = New System.Drawing.Point(34, 24)
        Me.ADDR1.Name = "ADDR1"
        Me.ADDR1.Size = New System.Drawing.Size(45, 17)
        Me.ADDR1.TabIndex = 10
        Me.ADDR1.Text = "ADDR"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.ServerIP)
        Me.GroupBox13.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "TextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox13.ForeColor = My.MySettings.Default.TextColor
        Me.GroupBox13.Location = New System.Drawing.Point(27, 194)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox13.Size = New System.Drawing.Size(181, 58)
        Me.GroupBox13.TabIndex = 9
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Server IP"
        '
        'ServerIP
        '
        Me.ServerIP.BackColor = System.Drawing.Color.DimGray
        Me.ServerIP.ForeColor = System.Drawing.Color.White
        Me.ServerIP.Location = New System.Drawing.Point(25, 21)
        Me.ServerIP.Margin = New System.Windows.Forms.Padding(2)
        Me.ServerIP.Name = "ServerIP"
        Me.ServerIP.Size = New System.Drawing.Size(111, 23)
        Me.ServerIP.TabIndex = 0
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.SSID1)
        Me.GroupBox12.Controls.Add(Me.Hide1)
        Me.GroupBox12.Controls.Add(Me.PASS1)
        Me.GroupBox12.Controls.Add(Me.Label3)
        Me.GroupBox12.Controls.Add(Me.Label2)
        Me.GroupBox12.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "TextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox12.ForeColor = My.MySettings.Default.TextColor
        Me.GroupBox12.Location = New System.Drawing.Point(27, 106)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Size = New System.Drawing.Size(352, 84)
        Me.GroupBox12.TabIndex = 8
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Network AP"
        '
        'SSID1
        '
        Me.SSID1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SSID1.Location = New System.Drawing.Point(50, 22)
        Me.SSID1.Name = "SSID1"
        Me.SSID1.Size = New System.Drawing.Size(111, 23)
        Me.SSID1.TabIndex = 5
        '
        'Hide1
        '
        Me.Hide1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Hide1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Hide1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.Hide1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.Hide1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Hide1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Hide1.Location = New System.Drawing.Point(166, 47)
        Me.Hide1.Name = "Hide1"
        Me.Hide1.Size = New System.Drawing.Size(75, 23)
        Me.Hide1.TabIndex = 9
        Me.Hide1.Text = "Show"
        Me.Hide1.UseVisualStyleBackColor = True
        '
        'PASS1
        '
        Me.PASS1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PASS1.Location = New System.Drawing.Point(50, 47)
        Me.PASS1.Name = "PASS1"
        Me.PASS1.Size = New System.Drawing.Size(111, 23)
        Me.PASS1.TabIndex = 6
        Me.PASS1.UseSystemPasswordChar = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "PASS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "SSID"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = My.MySettings.Default.BackgroundColor
        Me.GroupBox11.Controls.Add(Me.Label1)
        Me.GroupBox11.Controls.Add(Me.BoxNR)
        Me.GroupBox11.Controls.Add(Me.Alone1)
        Me.GroupBox11.Controls.Add(Me.Slave1)
        Me.GroupBox11.Controls.Add(Me.Master1)
        Me.GroupBox11.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox11.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox11.Location = New System.Drawing.Point(27, 4)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Size = New System.Drawing.Size(352, 98)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Mode"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(172, 67)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Client nmbr."
        '
        'BoxNR
        '
        Me.BoxNR.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BoxNR.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BoxNR.FormattingEnabled = True
        Me.BoxNR.Items.AddRange(New Object() {"1", "2"})
        Me.BoxNR.Location = New System.Drawing.Point(76, 64)
        Me.BoxNR.Margin = New System.Windows.Forms.Padding(2)
        Me.BoxNR.Name = "BoxNR"
        Me.BoxNR.Size = New System.Drawing.Size(92, 25)
        Me.BoxNR.TabIndex = 3
        '
        'Alone1
        '
        Me.Alone1.AutoSize = True
        Me.Alone1.Location = New System.Drawing.Point(17, 20)
        Me.Alone1.Margin = New System.Windows.Forms.Padding(2)
        Me.Alone1.Name = "Alone1"
        Me.Alone1.Size = New System.Drawing.Size(101, 21)
        Me.Alone1.TabIndex = 2
        Me.Alone1.TabStop = True
        Me.Alone1.Text = "Stand Alone"
        Me.Alone1.UseVisualStyleBackColor = True
        '
        'Slave1
        '
        Me.Slave1.AutoSize = True
        Me.Slave1.Location = New System.Drawing.Point(17, 64)
        Me.Slave1.Margin = New System.Windows.Forms.Padding(2)
        Me.Slave1.Name = "Slave1"
        Me.Slave1.Size = New System.Drawing.Size(62, 21)
        Me.Slave1.TabIndex = 1
        Me.Slave1.TabStop = True
        Me.Slave1.Text = "Client"
        Me.Slave1.UseVisualStyleBackColor = True
        '
        'Master1
        '
        Me.Master1.AutoSize = True
        Me.Master1.Location = New System.Drawing.Point(17, 42)
        Me.Master1.Margin = New System.Windows.Forms.Padding(2)
        Me.Master1.Name = "Master1"
        Me.Master1.Size = New System.Drawing.Size(64, 21)
        Me.Master1.TabIndex = 0
        Me.Master1.TabStop = True
        Me.Master1.Text = "Server"
        Me.Master1.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.DimGray
        Me.TabPage4.Controls.Add(Me.Monitor)
        Me.TabPage4.Controls.Add(Me.Write1)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.Read1)
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(476, 293)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Read/Write"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox15)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(476, 293)
        Me.TabPage2.TabIndex = 6
        Me.TabPage2.Text = "FW Update"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.btnUpdate)
        Me.GroupBox15.Controls.Add(Me.Label5)
        Me.GroupBox15.Controls.Add(Me.TextBox1)
        Me.GroupBox15.Controls.Add(Me.Label4)
        Me.GroupBox15.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(470, 287)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Firmware Update"
        '
        'btnUpdate
        '
        Me.btnUpdate.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnUpdate.Location = New System.Drawing.Point(22, 190)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(174, 29)
        Me.btnUpdate.TabIndex = 3
        Me.btnUpdate.Text = "Update Now"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(17, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Put by box in update mode."
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(88, 19)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(375, 95)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(6, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Disclaimer:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = My.MySettings.Default.BackgroundColor
        Me.StatusStrip1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "TextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.StatusStrip1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.StatusStrip1.ForeColor = My.MySettings.Default.TextColor
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 392)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(508, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(508, 64)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'Sgm2
        '
        Me.Sgm2.AutoSize = True
        Me.Sgm2.Location = New System.Drawing.Point(23, 30)
        Me.Sgm2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Sgm2.Name = "Sgm2"
        Me.Sgm2.Size = New System.Drawing.Size(124, 23)
        Me.Sgm2.TabIndex = 0
        Me.Sgm2.TabStop = True
        Me.Sgm2.Text = "Single mode"
        Me.Sgm2.UseVisualStyleBackColor = True
        '
        'MM2
        '
        Me.MM2.AutoSize = True
        Me.MM2.Location = New System.Drawing.Point(205, 30)
        Me.MM2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MM2.Name = "MM2"
        Me.MM2.Size = New System.Drawing.Size(117, 23)
        Me.MM2.TabIndex = 1
        Me.MM2.TabStop = True
        Me.MM2.Text = "Multi mode"
        Me.MM2.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = My.MySettings.Default.BackgroundColor
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(508, 414)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "TextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ForeColor = My.MySettings.Default.TextColor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OnAir"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnRd As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Mm1 As System.Windows.Forms.RadioButton
    Friend WithEvents Sm1 As System.Windows.Forms.RadioButton
    Friend WithEvents Inp1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Portlst1 As System.Windows.Forms.ComboBox
    Friend WithEvents Monitor As System.Windows.Forms.TextBox
    Friend WithEvents Read1 As System.Windows.Forms.TextBox
    Friend WithEvents Write1 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NO4 As System.Windows.Forms.CheckBox
    Friend WithEvents NO3 As System.Windows.Forms.CheckBox
    Friend WithEvents NO2 As System.Windows.Forms.CheckBox
    Friend WithEvents NO1 As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Slave1 As System.Windows.Forms.RadioButton
    Friend WithEvents Master1 As System.Windows.Forms.RadioButton
    Private WithEvents Alone1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BoxNR As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MicOpenClr As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Brt1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Mcol1 As System.Windows.Forms.ComboBox
    Friend WithEvents pickColor As System.Windows.Forms.ColorDialog
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ColorPick As System.Windows.Forms.Button
    Friend WithEvents Colorbox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PASS1 As System.Windows.Forms.TextBox
    Friend WithEvents SSID1 As System.Windows.Forms.TextBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Hide1 As System.Windows.Forms.Button
    Friend WithEvents ADDR1 As System.Windows.Forms.Label
    Friend WithEvents Mid1 As System.Windows.Forms.RadioButton
    Friend WithEvents Sgm2 As System.Windows.Forms.RadioButton
    Friend WithEvents MM2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Telco1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents ServerIP As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents uColor As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnUpdate As Button
    Friend WithEvents Label5 As Label
End Class
