Option Explicit On

Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class DAQ
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DAQ))
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Logging = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SerCom = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TimeBox = New System.Windows.Forms.TextBox()
        Me.LogBox = New System.Windows.Forms.TextBox()
        Me.Clearbox = New System.Windows.Forms.CheckBox()
        Me.L13 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.L14 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.L15 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.L16 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.PortBox = New System.Windows.Forms.TextBox()
        Me.butExit = New System.Windows.Forms.Button()
        Me.ButLog = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTBox = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GrafBox = New System.Windows.Forms.TextBox()
        Me.CalBut = New System.Windows.Forms.Button()
        Me.IntBox = New System.Windows.Forms.TextBox()
        Me.CHbox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.y1 = New System.Windows.Forms.Label()
        Me.X1 = New System.Windows.Forms.Label()
        Me.ClearBox2 = New System.Windows.Forms.CheckBox()
        Me.ClearBox3 = New System.Windows.Forms.CheckBox()
        Me.X2 = New System.Windows.Forms.Label()
        Me.Y2 = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Timebox1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Timebox2 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LPHP = New System.Windows.Forms.Label()
        Me.LPKW = New System.Windows.Forms.Label()
        Me.LDPHP = New System.Windows.Forms.Label()
        Me.LDPkw = New System.Windows.Forms.Label()
        Me.CBDyno = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TBTitle = New System.Windows.Forms.TextBox()
        Me.ButCom = New System.Windows.Forms.Button()
        Me.TBBaud = New System.Windows.Forms.TextBox()
        Me.But3D = New System.Windows.Forms.Button()
        Me.LBx = New System.Windows.Forms.ListBox()
        Me.LBy = New System.Windows.Forms.ListBox()
        Me.LBz = New System.Windows.Forms.ListBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FSBut = New System.Windows.Forms.Button()
        Me.L17 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.L18 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.L19 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.L20 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.L21 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.L22 = New System.Windows.Forms.Label()
        Me.L23 = New System.Windows.Forms.Label()
        Me.L24 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Logging
        '
        Me.Logging.AutoSize = True
        Me.Logging.Location = New System.Drawing.Point(759, 396)
        Me.Logging.Name = "Logging"
        Me.Logging.Size = New System.Drawing.Size(64, 17)
        Me.Logging.TabIndex = 0
        Me.Logging.Text = "Logging"
        Me.ToolTip1.SetToolTip(Me.Logging, "To STOP logging, make sure this is OFF." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Otherwise it will log " & _
        "data to the file.")
        Me.Logging.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(23, 68)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(37, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(12, 115)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(1091, 247)
        Me.Chart1.TabIndex = 3
        Me.Chart1.Text = "Chart1"
        Me.ToolTip1.SetToolTip(Me.Chart1, resources.GetString("Chart1.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(70, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Label2"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(67, 68)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(37, 20)
        Me.TextBox2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(113, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Label3"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(111, 68)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(37, 20)
        Me.TextBox3.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(157, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Label4"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(155, 68)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(37, 20)
        Me.TextBox4.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(201, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Label5"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(199, 68)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(37, 20)
        Me.TextBox5.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(245, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Label6"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(243, 68)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(37, 20)
        Me.TextBox6.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(289, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Label7"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(287, 68)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(37, 20)
        Me.TextBox7.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(333, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Label8"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(331, 68)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(37, 20)
        Me.TextBox8.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(377, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Label9"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(375, 68)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(37, 20)
        Me.TextBox9.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(421, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Label10"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(419, 68)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(37, 20)
        Me.TextBox10.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(465, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Label11"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(463, 68)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(37, 20)
        Me.TextBox11.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(509, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Label12"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(507, 68)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(37, 20)
        Me.TextBox12.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(101, 402)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(123, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Port:                      Baud:"
        '
        'SerCom
        '
        Me.SerCom.Location = New System.Drawing.Point(10, 372)
        Me.SerCom.Name = "SerCom"
        Me.SerCom.ReadOnly = True
        Me.SerCom.Size = New System.Drawing.Size(433, 20)
        Me.SerCom.TabIndex = 26
        Me.SerCom.Text = "Raw data from the DAQ unit check the port and speed. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.SerCom, resources.GetString("SerCom.ToolTip"))
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(998, 400)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Time (min)"
        Me.ToolTip1.SetToolTip(Me.Label14, "Total Elapsed time since starting the program.")
        '
        'TimeBox
        '
        Me.TimeBox.Location = New System.Drawing.Point(994, 375)
        Me.TimeBox.Name = "TimeBox"
        Me.TimeBox.Size = New System.Drawing.Size(62, 20)
        Me.TimeBox.TabIndex = 28
        '
        'LogBox
        '
        Me.LogBox.Enabled = False
        Me.LogBox.Location = New System.Drawing.Point(621, 373)
        Me.LogBox.Name = "LogBox"
        Me.LogBox.Size = New System.Drawing.Size(225, 20)
        Me.LogBox.TabIndex = 30
        '
        'Clearbox
        '
        Me.Clearbox.Appearance = System.Windows.Forms.Appearance.Button
        Me.Clearbox.AutoSize = True
        Me.Clearbox.Cursor = System.Windows.Forms.Cursors.Default
        Me.Clearbox.Location = New System.Drawing.Point(1058, 327)
        Me.Clearbox.Name = "Clearbox"
        Me.Clearbox.Size = New System.Drawing.Size(41, 23)
        Me.Clearbox.TabIndex = 32
        Me.Clearbox.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.Clearbox, "Clears the ""history"" graph")
        Me.Clearbox.UseVisualStyleBackColor = True
        '
        'L13
        '
        Me.L13.AutoSize = True
        Me.L13.Location = New System.Drawing.Point(553, 92)
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(45, 13)
        Me.L13.TabIndex = 34
        Me.L13.Text = "Label13"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(551, 68)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(37, 20)
        Me.TextBox13.TabIndex = 33
        '
        'L14
        '
        Me.L14.AutoSize = True
        Me.L14.Location = New System.Drawing.Point(597, 92)
        Me.L14.Name = "L14"
        Me.L14.Size = New System.Drawing.Size(45, 13)
        Me.L14.TabIndex = 36
        Me.L14.Text = "Label14"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(595, 68)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(37, 20)
        Me.TextBox14.TabIndex = 35
        '
        'L15
        '
        Me.L15.AutoSize = True
        Me.L15.Location = New System.Drawing.Point(641, 92)
        Me.L15.Name = "L15"
        Me.L15.Size = New System.Drawing.Size(45, 13)
        Me.L15.TabIndex = 38
        Me.L15.Text = "Label15"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(639, 68)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(37, 20)
        Me.TextBox15.TabIndex = 37
        '
        'L16
        '
        Me.L16.AutoSize = True
        Me.L16.Location = New System.Drawing.Point(686, 92)
        Me.L16.Name = "L16"
        Me.L16.Size = New System.Drawing.Size(45, 13)
        Me.L16.TabIndex = 40
        Me.L16.Text = "Label16"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(683, 68)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(37, 20)
        Me.TextBox16.TabIndex = 39
        '
        'PortBox
        '
        Me.PortBox.Location = New System.Drawing.Point(129, 399)
        Me.PortBox.Name = "PortBox"
        Me.PortBox.ReadOnly = True
        Me.PortBox.Size = New System.Drawing.Size(34, 20)
        Me.PortBox.TabIndex = 41
        '
        'butExit
        '
        Me.butExit.Location = New System.Drawing.Point(1061, 396)
        Me.butExit.Name = "butExit"
        Me.butExit.Size = New System.Drawing.Size(46, 20)
        Me.butExit.TabIndex = 42
        Me.butExit.Text = "EXIT"
        Me.ToolTip1.SetToolTip(Me.butExit, "Save settings and exit.")
        Me.butExit.UseVisualStyleBackColor = True
        '
        'ButLog
        '
        Me.ButLog.Location = New System.Drawing.Point(644, 394)
        Me.ButLog.Name = "ButLog"
        Me.ButLog.Size = New System.Drawing.Size(98, 23)
        Me.ButLog.TabIndex = 43
        Me.ButLog.Text = "Log File Name"
        Me.ToolTip1.SetToolTip(Me.ButLog, "Name of Data File for Logging")
        Me.ButLog.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(927, 401)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Data Rate (s)"
        Me.ToolTip1.SetToolTip(Me.Label15, "How often data is recieved.")
        '
        'DTBox
        '
        Me.DTBox.Location = New System.Drawing.Point(936, 375)
        Me.DTBox.Name = "DTBox"
        Me.DTBox.ReadOnly = True
        Me.DTBox.Size = New System.Drawing.Size(39, 20)
        Me.DTBox.TabIndex = 44
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Logo
        Me.PictureBox1.InitialImage = My.Resources.Resources.Logo
        Me.PictureBox1.Location = New System.Drawing.Point(949, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(145, 59)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 46
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(14, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(905, 25)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "Contoso Labs        Data Acquizition Monitor Program     DAQMon    " & _
            "G4"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(986, 333)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 13)
        Me.Label21.TabIndex = 49
        Me.Label21.Text = "Period"
        Me.ToolTip1.SetToolTip(Me.Label21, "Legnth of graph (default is 30 sec)")
        '
        'GrafBox
        '
        Me.GrafBox.Location = New System.Drawing.Point(941, 330)
        Me.GrafBox.Name = "GrafBox"
        Me.GrafBox.Size = New System.Drawing.Size(39, 20)
        Me.GrafBox.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.GrafBox, "This changes the legnth of time (in seconds) displayed on the ""History"" graph.")
        '
        'CalBut
        '
        Me.CalBut.Location = New System.Drawing.Point(930, 300)
        Me.CalBut.Name = "CalBut"
        Me.CalBut.Size = New System.Drawing.Size(71, 23)
        Me.CalBut.TabIndex = 50
        Me.CalBut.Text = "Calibrations"
        Me.ToolTip1.SetToolTip(Me.CalBut, "Allows adjustment of labels, scaling and filters." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Allows opening or saving of oth" & _
                "er calibration files. ")
        Me.CalBut.UseVisualStyleBackColor = True
        '
        'IntBox
        '
        Me.IntBox.Location = New System.Drawing.Point(866, 374)
        Me.IntBox.Name = "IntBox"
        Me.IntBox.ReadOnly = True
        Me.IntBox.Size = New System.Drawing.Size(39, 20)
        Me.IntBox.TabIndex = 51
        '
        'CHbox
        '
        Me.CHbox.Location = New System.Drawing.Point(1070, 301)
        Me.CHbox.Name = "CHbox"
        Me.CHbox.Size = New System.Drawing.Size(29, 20)
        Me.CHbox.TabIndex = 53
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(1015, 305)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 54
        Me.Label23.Text = "Channels"
        '
        'Chart2
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(182, 8)
        Me.Chart2.Name = "Chart2"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Size = New System.Drawing.Size(294, 234)
        Me.Chart2.TabIndex = 55
        Me.Chart2.Text = "Chart2"
        Me.ToolTip1.SetToolTip(Me.Chart2, "This 2-D plot can be used to view the correlation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "between 2 channels (eg. O2 signal" & _
                " vs. EGT, or " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sunlight and Temperature). It can also be use" & _
                "d to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "plot torque curves (Tprque vs. RPM), and etc.")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(17, 90)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 13)
        Me.Label24.TabIndex = 56
        Me.Label24.Text = "Y Axis:"
        Me.ToolTip1.SetToolTip(Me.Label24, "Chose desaired Y axis data, and click to set.")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(17, 239)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 13)
        Me.Label25.TabIndex = 57
        Me.Label25.Text = "X Axis:"
        Me.ToolTip1.SetToolTip(Me.Label25, "Chose desaired X axis data, and click to set.")
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(62, 90)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(88, 17)
        Me.ListBox1.TabIndex = 58
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(62, 238)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(88, 17)
        Me.ListBox2.TabIndex = 59
        '
        'y1
        '
        Me.y1.AutoSize = True
        Me.y1.Location = New System.Drawing.Point(227, 9)
        Me.y1.Name = "y1"
        Me.y1.Size = New System.Drawing.Size(39, 13)
        Me.y1.TabIndex = 60
        Me.y1.Text = "Y Axis:"
        '
        'X1
        '
        Me.X1.AutoSize = True
        Me.X1.Location = New System.Drawing.Point(404, 228)
        Me.X1.Name = "X1"
        Me.X1.Size = New System.Drawing.Size(39, 13)
        Me.X1.TabIndex = 61
        Me.X1.Text = "Y Axis:"
        '
        'ClearBox2
        '
        Me.ClearBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.ClearBox2.AutoSize = True
        Me.ClearBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClearBox2.Location = New System.Drawing.Point(435, 9)
        Me.ClearBox2.Name = "ClearBox2"
        Me.ClearBox2.Size = New System.Drawing.Size(41, 23)
        Me.ClearBox2.TabIndex = 62
        Me.ClearBox2.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearBox2, "Clears tise 2-D Graph Data")
        Me.ClearBox2.UseVisualStyleBackColor = True
        '
        'ClearBox3
        '
        Me.ClearBox3.Appearance = System.Windows.Forms.Appearance.Button
        Me.ClearBox3.AutoSize = True
        Me.ClearBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClearBox3.Location = New System.Drawing.Point(432, 7)
        Me.ClearBox3.Name = "ClearBox3"
        Me.ClearBox3.Size = New System.Drawing.Size(41, 23)
        Me.ClearBox3.TabIndex = 70
        Me.ClearBox3.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearBox3, "Clears this 2D Graph Data")
        Me.ClearBox3.UseVisualStyleBackColor = True
        '
        'X2
        '
        Me.X2.AutoSize = True
        Me.X2.Location = New System.Drawing.Point(414, 228)
        Me.X2.Name = "X2"
        Me.X2.Size = New System.Drawing.Size(39, 13)
        Me.X2.TabIndex = 69
        Me.X2.Text = "Y Axis:"
        '
        'Y2
        '
        Me.Y2.AutoSize = True
        Me.Y2.Location = New System.Drawing.Point(225, 7)
        Me.Y2.Name = "Y2"
        Me.Y2.Size = New System.Drawing.Size(39, 13)
        Me.Y2.TabIndex = 68
        Me.Y2.Text = "Y Axis:"
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(51, 236)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(88, 17)
        Me.ListBox3.TabIndex = 67
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(51, 88)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(88, 17)
        Me.ListBox4.TabIndex = 66
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 237)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(39, 13)
        Me.Label28.TabIndex = 65
        Me.Label28.Text = "X Axis:"
        Me.ToolTip1.SetToolTip(Me.Label28, "Chose desaired X axis data, and click to set.")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 88)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(39, 13)
        Me.Label29.TabIndex = 64
        Me.Label29.Text = "Y Axis:"
        Me.ToolTip1.SetToolTip(Me.Label29, "Chose desaired Y axis data, and click to set.")
        '
        'Chart3
        '
        ChartArea3.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend3)
        Me.Chart3.Location = New System.Drawing.Point(179, 7)
        Me.Chart3.Name = "Chart3"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.Chart3.Series.Add(Series3)
        Me.Chart3.Size = New System.Drawing.Size(294, 234)
        Me.Chart3.TabIndex = 63
        Me.Chart3.Text = "Chart3"
        '
        'Timebox1
        '
        Me.Timebox1.Location = New System.Drawing.Point(91, 153)
        Me.Timebox1.Name = "Timebox1"
        Me.Timebox1.ReadOnly = True
        Me.Timebox1.Size = New System.Drawing.Size(34, 20)
        Me.Timebox1.TabIndex = 72
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 156)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 13)
        Me.Label26.TabIndex = 71
        Me.Label26.Text = "Update every                Cycles"
        '
        'Timebox2
        '
        Me.Timebox2.Location = New System.Drawing.Point(80, 150)
        Me.Timebox2.Name = "Timebox2"
        Me.Timebox2.ReadOnly = True
        Me.Timebox2.Size = New System.Drawing.Size(34, 20)
        Me.Timebox2.TabIndex = 74
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(4, 153)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 13)
        Me.Label27.TabIndex = 73
        Me.Label27.Text = "Update every                Cycles"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(837, 396)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 23)
        Me.Button3.TabIndex = 75
        Me.Button3.Text = "Save Interval"
        Me.ToolTip1.SetToolTip(Me.Button3, resources.GetString("Button3.ToolTip"))
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(50, 177)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(89, 23)
        Me.Button4.TabIndex = 76
        Me.Button4.Text = "Display Interval"
        Me.ToolTip1.SetToolTip(Me.Button4, resources.GetString("Button4.ToolTip"))
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(35, 169)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(89, 23)
        Me.Button5.TabIndex = 77
        Me.Button5.Text = "Display Interval"
        Me.ToolTip1.SetToolTip(Me.Button5, resources.GetString("Button5.ToolTip"))
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.LPHP)
        Me.Panel1.Controls.Add(Me.LPKW)
        Me.Panel1.Controls.Add(Me.LDPHP)
        Me.Panel1.Controls.Add(Me.LDPkw)
        Me.Panel1.Controls.Add(Me.CBDyno)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Timebox1)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.ClearBox2)
        Me.Panel1.Controls.Add(Me.X1)
        Me.Panel1.Controls.Add(Me.y1)
        Me.Panel1.Controls.Add(Me.ListBox2)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Chart2)
        Me.Panel1.Location = New System.Drawing.Point(10, 429)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(491, 264)
        Me.Panel1.TabIndex = 78
        '
        'LPHP
        '
        Me.LPHP.AutoSize = True
        Me.LPHP.Location = New System.Drawing.Point(88, 63)
        Me.LPHP.Name = "LPHP"
        Me.LPHP.Size = New System.Drawing.Size(37, 13)
        Me.LPHP.TabIndex = 82
        Me.LPHP.Text = "PEND"
        Me.ToolTip1.SetToolTip(Me.LPHP, "Chose desaired Y axis data, and click to set.")
        '
        'LPKW
        '
        Me.LPKW.AutoSize = True
        Me.LPKW.Location = New System.Drawing.Point(88, 45)
        Me.LPKW.Name = "LPKW"
        Me.LPKW.Size = New System.Drawing.Size(37, 13)
        Me.LPKW.TabIndex = 81
        Me.LPKW.Text = "PEND"
        Me.ToolTip1.SetToolTip(Me.LPKW, "Chose desaired Y axis data, and click to set.")
        '
        'LDPHP
        '
        Me.LDPHP.AutoSize = True
        Me.LDPHP.Location = New System.Drawing.Point(15, 63)
        Me.LDPHP.Name = "LDPHP"
        Me.LDPHP.Size = New System.Drawing.Size(58, 13)
        Me.LDPHP.TabIndex = 80
        Me.LDPHP.Text = "Power (hp)"
        Me.ToolTip1.SetToolTip(Me.LDPHP, "Chose desaired Y axis data, and click to set.")
        '
        'LDPkw
        '
        Me.LDPkw.AutoSize = True
        Me.LDPkw.Location = New System.Drawing.Point(15, 45)
        Me.LDPkw.Name = "LDPkw"
        Me.LDPkw.Size = New System.Drawing.Size(63, 13)
        Me.LDPkw.TabIndex = 79
        Me.LDPkw.Text = "Power (kW)"
        Me.ToolTip1.SetToolTip(Me.LDPkw, "Chose desaired Y axis data, and click to set.")
        '
        'CBDyno
        '
        Me.CBDyno.AutoSize = True
        Me.CBDyno.Location = New System.Drawing.Point(18, 25)
        Me.CBDyno.Name = "CBDyno"
        Me.CBDyno.Size = New System.Drawing.Size(51, 17)
        Me.CBDyno.TabIndex = 78
        Me.CBDyno.Text = "Dyno"
        Me.ToolTip1.SetToolTip(Me.CBDyno, "Click ON if these are setup for speed (rpm)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and torque (Nm) to calculate power" & _
                " (kW)")
        Me.CBDyno.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(4, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(173, 16)
        Me.Label22.TabIndex = 77
        Me.Label22.Text = "PARAMETRIC DISPLAY"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(4, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(173, 16)
        Me.Label30.TabIndex = 79
        Me.Label30.Text = "PARAMETRIC DISPLAY"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Timebox2)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.ClearBox3)
        Me.Panel2.Controls.Add(Me.X2)
        Me.Panel2.Controls.Add(Me.Y2)
        Me.Panel2.Controls.Add(Me.ListBox3)
        Me.Panel2.Controls.Add(Me.ListBox4)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Chart3)
        Me.Panel2.Location = New System.Drawing.Point(589, 429)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(493, 263)
        Me.Panel2.TabIndex = 80
        '
        'TBTitle
        '
        Me.TBTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBTitle.Location = New System.Drawing.Point(87, 40)
        Me.TBTitle.Name = "TBTitle"
        Me.TBTitle.Size = New System.Drawing.Size(793, 22)
        Me.TBTitle.TabIndex = 81
        Me.TBTitle.Text = "   Title Bar: Enter Title of this screen here.          For more information visit " & _
            "www.contosolabs.example"
        Me.ToolTip1.SetToolTip(Me.TBTitle, "Type in what you want displayed on the screen. I'll be saved in the cal file. ")
        '
        'ButCom
        '
        Me.ButCom.Location = New System.Drawing.Point(12, 398)
        Me.ButCom.Name = "ButCom"
        Me.ButCom.Size = New System.Drawing.Size(83, 23)
        Me.ButCom.TabIndex = 82
        Me.ButCom.Text = "Change Coms"
        Me.ToolTip1.SetToolTip(Me.ButCom, "The Comunications Port and Baud Rate can be changed.")
        Me.ButCom.UseVisualStyleBackColor = True
        '
        'TBBaud
        '
        Me.TBBaud.Location = New System.Drawing.Point(225, 399)
        Me.TBBaud.Name = "TBBaud"
        Me.TBBaud.ReadOnly = True
        Me.TBBaud.Size = New System.Drawing.Size(53, 20)
        Me.TBBaud.TabIndex = 83
        '
        'But3D
        '
        Me.But3D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But3D.Location = New System.Drawing.Point(492, 365)
        Me.But3D.Name = "But3D"
        Me.But3D.Size = New System.Drawing.Size(74, 20)
        Me.But3D.TabIndex = 84
        Me.But3D.Text = "3D Graph"
        Me.ToolTip1.SetToolTip(Me.But3D, "Opens a 3-Dimensional graph of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Z vs X and Y (as selected below)")
        Me.But3D.UseVisualStyleBackColor = True
        '
        'LBx
        '
        Me.LBx.FormattingEnabled = True
        Me.LBx.Location = New System.Drawing.Point(435, 402)
        Me.LBx.Name = "LBx"
        Me.LBx.Size = New System.Drawing.Size(57, 17)
        Me.LBx.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.LBx, "X-Coordinate for 3D Graph")
        '
        'LBy
        '
        Me.LBy.FormattingEnabled = True
        Me.LBy.Location = New System.Drawing.Point(498, 401)
        Me.LBy.Name = "LBy"
        Me.LBy.Size = New System.Drawing.Size(57, 17)
        Me.LBy.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.LBy, "Y-Coordinate for 3D Graph")
        '
        'LBz
        '
        Me.LBz.FormattingEnabled = True
        Me.LBz.Location = New System.Drawing.Point(561, 401)
        Me.LBz.Name = "LBz"
        Me.LBz.Size = New System.Drawing.Size(57, 17)
        Me.LBz.TabIndex = 86
        Me.ToolTip1.SetToolTip(Me.LBz, "Z-coordinate for 3D Graph")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(455, 386)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(147, 13)
        Me.Label31.TabIndex = 87
        Me.Label31.Text = "X                Y             Z"
        '
        'FSBut
        '
        Me.FSBut.Location = New System.Drawing.Point(313, 397)
        Me.FSBut.Name = "FSBut"
        Me.FSBut.Size = New System.Drawing.Size(83, 23)
        Me.FSBut.TabIndex = 88
        Me.FSBut.Text = "Fuel Scale "
        Me.ToolTip1.SetToolTip(Me.FSBut, "Click to enable comunications with Fuel Scale." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click again to stop comunica" & _
                "tions. ")
        Me.FSBut.UseVisualStyleBackColor = True
        '
        'L17
        '
        Me.L17.AutoSize = True
        Me.L17.Location = New System.Drawing.Point(730, 92)
        Me.L17.Name = "L17"
        Me.L17.Size = New System.Drawing.Size(45, 13)
        Me.L17.TabIndex = 90
        Me.L17.Text = "Label17"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(727, 68)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(37, 20)
        Me.TextBox17.TabIndex = 89
        '
        'L18
        '
        Me.L18.AutoSize = True
        Me.L18.Location = New System.Drawing.Point(773, 92)
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(45, 13)
        Me.L18.TabIndex = 92
        Me.L18.Text = "Label18"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(771, 68)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(37, 20)
        Me.TextBox18.TabIndex = 91
        '
        'L19
        '
        Me.L19.AutoSize = True
        Me.L19.Location = New System.Drawing.Point(817, 92)
        Me.L19.Name = "L19"
        Me.L19.Size = New System.Drawing.Size(45, 13)
        Me.L19.TabIndex = 94
        Me.L19.Text = "Label19"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(815, 68)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(37, 20)
        Me.TextBox19.TabIndex = 93
        '
        'L20
        '
        Me.L20.AutoSize = True
        Me.L20.Location = New System.Drawing.Point(862, 92)
        Me.L20.Name = "L20"
        Me.L20.Size = New System.Drawing.Size(45, 13)
        Me.L20.TabIndex = 96
        Me.L20.Text = "Label20"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(859, 68)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(37, 20)
        Me.TextBox20.TabIndex = 95
        '
        'L21
        '
        Me.L21.AutoSize = True
        Me.L21.Location = New System.Drawing.Point(906, 92)
        Me.L21.Name = "L21"
        Me.L21.Size = New System.Drawing.Size(45, 13)
        Me.L21.TabIndex = 98
        Me.L21.Text = "Label21"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(903, 68)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(37, 20)
        Me.TextBox21.TabIndex = 97
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(947, 68)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(37, 20)
        Me.TextBox22.TabIndex = 99
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(991, 68)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(37, 20)
        Me.TextBox23.TabIndex = 100
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(1035, 68)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(37, 20)
        Me.TextBox24.TabIndex = 101
        '
        'L22
        '
        Me.L22.AutoSize = True
        Me.L22.Location = New System.Drawing.Point(950, 92)
        Me.L22.Name = "L22"
        Me.L22.Size = New System.Drawing.Size(45, 13)
        Me.L22.TabIndex = 102
        Me.L22.Text = "Label22"
        '
        'L23
        '
        Me.L23.AutoSize = True
        Me.L23.Location = New System.Drawing.Point(994, 92)
        Me.L23.Name = "L23"
        Me.L23.Size = New System.Drawing.Size(45, 13)
        Me.L23.TabIndex = 103
        Me.L23.Text = "Label23"
        '
        'L24
        '
        Me.L24.AutoSize = True
        Me.L24.Location = New System.Drawing.Point(1039, 92)
        Me.L24.Name = "L24"
        Me.L24.Size = New System.Drawing.Size(45, 13)
        Me.L24.TabIndex = 104
        Me.L24.Text = "Label24"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(895, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(26, 13)
        Me.Label16.TabIndex = 105
        Me.Label16.Text = "V14"
        '
        'DAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1115, 700)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.L24)
        Me.Controls.Add(Me.L23)
        Me.Controls.Add(Me.L22)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.L21)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.L20)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.L19)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.L18)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.L17)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.FSBut)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.LBz)
        Me.Controls.Add(Me.LBy)
        Me.Controls.Add(Me.LBx)
        Me.Controls.Add(Me.But3D)
        Me.Controls.Add(Me.TBBaud)
        Me.Controls.Add(Me.ButCom)
        Me.Controls.Add(Me.TBTitle)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.CHbox)
        Me.Controls.Add(Me.IntBox)
        Me.Controls.Add(Me.CalBut)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.GrafBox)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTBox)
        Me.Controls.Add(Me.ButLog)
        Me.Controls.Add(Me.butExit)
        Me.Controls.Add(Me.PortBox)
        Me.Controls.Add(Me.L16)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.L15)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.L14)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.L13)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.Clearbox)
        Me.Controls.Add(Me.LogBox)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TimeBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.SerCom)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Logging)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DAQ"
        Me.Text = "DAQ Monitor"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
