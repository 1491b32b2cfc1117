Partial Public Class Fcal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.TextBox65 = New System.Windows.Forms.TextBox
        Me.TextBox66 = New System.Windows.Forms.TextBox
        Me.TextBox67 = New System.Windows.Forms.TextBox
        Me.TextBox68 = New System.Windows.Forms.TextBox
        Me.TextBox69 = New System.Windows.Forms.TextBox
        Me.TextBox70 = New System.Windows.Forms.TextBox
        Me.TextBox71 = New System.Windows.Forms.TextBox
        Me.TextBox72 = New System.Windows.Forms.TextBox
        Me.TextBox73 = New System.Windows.Forms.TextBox
        Me.TextBox74 = New System.Windows.Forms.TextBox
        Me.TextBox75 = New System.Windows.Forms.TextBox
        Me.TextBox76 = New System.Windows.Forms.TextBox
        Me.TextBox77 = New System.Windows.Forms.TextBox
        Me.TextBox78 = New System.Windows.Forms.TextBox
        Me.TextBox79 = New System.Windows.Forms.TextBox
        Me.TextBox80 = New System.Windows.Forms.TextBox
        Me.TextBox81 = New System.Windows.Forms.TextBox
        Me.TextBox82 = New System.Windows.Forms.TextBox
        Me.TextBox83 = New System.Windows.Forms.TextBox
        Me.TextBox84 = New System.Windows.Forms.TextBox
        Me.TextBox85 = New System.Windows.Forms.TextBox
        Me.TextBox86 = New System.Windows.Forms.TextBox
        Me.TextBox87 = New System.Windows.Forms.TextBox
        Me.TextBox88 = New System.Windows.Forms.TextBox
        Me.TextBox89 = New System.Windows.Forms.TextBox
        Me.TextBox90 = New System.Windows.Forms.TextBox
        Me.TextBox91 = New System.Windows.Forms.TextBox
        Me.TextBox92 = New System.Windows.Forms.TextBox
        Me.TextBox93 = New System.Windows.Forms.TextBox
        Me.TextBox94 = New System.Windows.Forms.TextBox
        Me.TextBox95 = New System.Windows.Forms.TextBox
        Me.TextBox96 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.ButAbort = New System.Windows.Forms.Button
        Me.ButEx = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.CBHS = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.P17 = New System.Windows.Forms.TextBox
        Me.O17 = New System.Windows.Forms.TextBox
        Me.I17 = New System.Windows.Forms.TextBox
        Me.U17 = New System.Windows.Forms.TextBox
        Me.Y17 = New System.Windows.Forms.TextBox
        Me.T17 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.P18 = New System.Windows.Forms.TextBox
        Me.O18 = New System.Windows.Forms.TextBox
        Me.I18 = New System.Windows.Forms.TextBox
        Me.U18 = New System.Windows.Forms.TextBox
        Me.Y18 = New System.Windows.Forms.TextBox
        Me.T18 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.P19 = New System.Windows.Forms.TextBox
        Me.O19 = New System.Windows.Forms.TextBox
        Me.I19 = New System.Windows.Forms.TextBox
        Me.U19 = New System.Windows.Forms.TextBox
        Me.Y19 = New System.Windows.Forms.TextBox
        Me.T19 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.P20 = New System.Windows.Forms.TextBox
        Me.O20 = New System.Windows.Forms.TextBox
        Me.I20 = New System.Windows.Forms.TextBox
        Me.U20 = New System.Windows.Forms.TextBox
        Me.Y20 = New System.Windows.Forms.TextBox
        Me.T20 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.P21 = New System.Windows.Forms.TextBox
        Me.O21 = New System.Windows.Forms.TextBox
        Me.I21 = New System.Windows.Forms.TextBox
        Me.U21 = New System.Windows.Forms.TextBox
        Me.Y21 = New System.Windows.Forms.TextBox
        Me.T21 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.P22 = New System.Windows.Forms.TextBox
        Me.O22 = New System.Windows.Forms.TextBox
        Me.I22 = New System.Windows.Forms.TextBox
        Me.U22 = New System.Windows.Forms.TextBox
        Me.Y22 = New System.Windows.Forms.TextBox
        Me.T22 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.P23 = New System.Windows.Forms.TextBox
        Me.O23 = New System.Windows.Forms.TextBox
        Me.I23 = New System.Windows.Forms.TextBox
        Me.U23 = New System.Windows.Forms.TextBox
        Me.Y23 = New System.Windows.Forms.TextBox
        Me.T23 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.P24 = New System.Windows.Forms.TextBox
        Me.O24 = New System.Windows.Forms.TextBox
        Me.I24 = New System.Windows.Forms.TextBox
        Me.U24 = New System.Windows.Forms.TextBox
        Me.Y24 = New System.Windows.Forms.TextBox
        Me.T24 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ch 1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(68, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(96, 20)
        Me.TextBox1.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(68, 41)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(96, 20)
        Me.TextBox2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Ch 2"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(68, 63)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(96, 20)
        Me.TextBox3.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ch 3"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(68, 85)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(96, 20)
        Me.TextBox4.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Ch 4"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(68, 107)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(96, 20)
        Me.TextBox5.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Ch 5"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(68, 129)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(96, 20)
        Me.TextBox6.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Ch 6"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(68, 151)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(96, 20)
        Me.TextBox7.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Ch 7"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(68, 173)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(96, 20)
        Me.TextBox8.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Ch 8"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(68, 195)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(96, 20)
        Me.TextBox9.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 198)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Ch 9"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(68, 217)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(96, 20)
        Me.TextBox10.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 220)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Ch 10"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(68, 239)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(96, 20)
        Me.TextBox11.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 242)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Ch 11"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(68, 261)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(96, 20)
        Me.TextBox12.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 264)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Ch 12"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(68, 283)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(96, 20)
        Me.TextBox13.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 286)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Ch 13"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(68, 305)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(96, 20)
        Me.TextBox14.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 308)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Ch 14"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(68, 327)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(96, 20)
        Me.TextBox15.TabIndex = 29
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 330)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Ch 15"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(68, 350)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(96, 20)
        Me.TextBox16.TabIndex = 31
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 352)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Ch 16"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(180, 349)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(60, 20)
        Me.TextBox17.TabIndex = 47
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(180, 328)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(60, 20)
        Me.TextBox18.TabIndex = 46
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(180, 305)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(60, 20)
        Me.TextBox19.TabIndex = 45
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(180, 283)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(60, 20)
        Me.TextBox20.TabIndex = 44
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(180, 261)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(60, 20)
        Me.TextBox21.TabIndex = 43
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(180, 239)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(60, 20)
        Me.TextBox22.TabIndex = 42
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(180, 217)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(60, 20)
        Me.TextBox23.TabIndex = 41
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(180, 195)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(60, 20)
        Me.TextBox24.TabIndex = 40
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(180, 173)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(60, 20)
        Me.TextBox25.TabIndex = 39
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(180, 151)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(60, 20)
        Me.TextBox26.TabIndex = 38
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(180, 129)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(60, 20)
        Me.TextBox27.TabIndex = 37
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(180, 107)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(60, 20)
        Me.TextBox28.TabIndex = 36
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(180, 85)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(60, 20)
        Me.TextBox29.TabIndex = 35
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(180, 63)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(60, 20)
        Me.TextBox30.TabIndex = 34
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(180, 41)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(60, 20)
        Me.TextBox31.TabIndex = 33
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(180, 19)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(60, 20)
        Me.TextBox32.TabIndex = 32
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(250, 349)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(60, 20)
        Me.TextBox33.TabIndex = 63
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(250, 327)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(60, 20)
        Me.TextBox34.TabIndex = 62
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(250, 305)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(60, 20)
        Me.TextBox35.TabIndex = 61
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(250, 283)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(60, 20)
        Me.TextBox36.TabIndex = 60
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(250, 261)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(60, 20)
        Me.TextBox37.TabIndex = 59
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(250, 239)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(60, 20)
        Me.TextBox38.TabIndex = 58
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(250, 217)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(60, 20)
        Me.TextBox39.TabIndex = 57
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(250, 195)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(60, 20)
        Me.TextBox40.TabIndex = 56
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(250, 173)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(60, 20)
        Me.TextBox41.TabIndex = 55
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(250, 151)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(60, 20)
        Me.TextBox42.TabIndex = 54
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(250, 129)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(60, 20)
        Me.TextBox43.TabIndex = 53
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(250, 107)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(60, 20)
        Me.TextBox44.TabIndex = 52
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(250, 85)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(60, 20)
        Me.TextBox45.TabIndex = 51
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(250, 63)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(60, 20)
        Me.TextBox46.TabIndex = 50
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(250, 41)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(60, 20)
        Me.TextBox47.TabIndex = 49
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(250, 19)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(60, 20)
        Me.TextBox48.TabIndex = 48
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(338, 349)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(70, 20)
        Me.TextBox49.TabIndex = 79
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(338, 327)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(70, 20)
        Me.TextBox50.TabIndex = 78
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(338, 305)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(70, 20)
        Me.TextBox51.TabIndex = 77
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(338, 283)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(70, 20)
        Me.TextBox52.TabIndex = 76
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(338, 261)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(70, 20)
        Me.TextBox53.TabIndex = 75
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(338, 239)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(70, 20)
        Me.TextBox54.TabIndex = 74
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(338, 217)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(70, 20)
        Me.TextBox55.TabIndex = 73
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(338, 195)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(70, 20)
        Me.TextBox56.TabIndex = 72
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(338, 173)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(70, 20)
        Me.TextBox57.TabIndex = 71
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(338, 151)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(70, 20)
        Me.TextBox58.TabIndex = 70
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(338, 129)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(70, 20)
        Me.TextBox59.TabIndex = 69
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(338, 107)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(70, 20)
        Me.TextBox60.TabIndex = 68
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(338, 85)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(70, 20)
        Me.TextBox61.TabIndex = 67
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(338, 63)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(70, 20)
        Me.TextBox62.TabIndex = 66
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(338, 41)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(70, 20)
        Me.TextBox63.TabIndex = 65
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(338, 19)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(70, 20)
        Me.TextBox64.TabIndex = 64
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(413, 349)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(70, 20)
        Me.TextBox65.TabIndex = 95
        '
        'TextBox66
        '
        Me.TextBox66.Location = New System.Drawing.Point(413, 327)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(70, 20)
        Me.TextBox66.TabIndex = 94
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(413, 305)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(70, 20)
        Me.TextBox67.TabIndex = 93
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(413, 283)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(70, 20)
        Me.TextBox68.TabIndex = 92
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(413, 261)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(70, 20)
        Me.TextBox69.TabIndex = 91
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(413, 239)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(70, 20)
        Me.TextBox70.TabIndex = 90
        '
        'TextBox71
        '
        Me.TextBox71.Location = New System.Drawing.Point(413, 217)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(70, 20)
        Me.TextBox71.TabIndex = 89
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(413, 195)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(70, 20)
        Me.TextBox72.TabIndex = 88
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(413, 173)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(70, 20)
        Me.TextBox73.TabIndex = 87
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(413, 151)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(70, 20)
        Me.TextBox74.TabIndex = 86
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(413, 129)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(70, 20)
        Me.TextBox75.TabIndex = 85
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(413, 107)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(70, 20)
        Me.TextBox76.TabIndex = 84
        '
        'TextBox77
        '
        Me.TextBox77.Location = New System.Drawing.Point(413, 85)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(70, 20)
        Me.TextBox77.TabIndex = 83
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(413, 63)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(70, 20)
        Me.TextBox78.TabIndex = 82
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(413, 41)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(70, 20)
        Me.TextBox79.TabIndex = 81
        '
        'TextBox80
        '
        Me.TextBox80.Location = New System.Drawing.Point(413, 19)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(70, 20)
        Me.TextBox80.TabIndex = 80
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(509, 349)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(42, 20)
        Me.TextBox81.TabIndex = 111
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(509, 327)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(42, 20)
        Me.TextBox82.TabIndex = 110
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(509, 305)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(42, 20)
        Me.TextBox83.TabIndex = 109
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(509, 283)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(42, 20)
        Me.TextBox84.TabIndex = 108
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(509, 261)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(42, 20)
        Me.TextBox85.TabIndex = 107
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(509, 239)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(42, 20)
        Me.TextBox86.TabIndex = 106
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(509, 217)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(42, 20)
        Me.TextBox87.TabIndex = 105
        '
        'TextBox88
        '
        Me.TextBox88.Location = New System.Drawing.Point(509, 195)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(42, 20)
        Me.TextBox88.TabIndex = 104
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(509, 173)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(42, 20)
        Me.TextBox89.TabIndex = 103
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(509, 151)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(42, 20)
        Me.TextBox90.TabIndex = 102
        '
        'TextBox91
        '
        Me.TextBox91.Location = New System.Drawing.Point(509, 129)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(42, 20)
        Me.TextBox91.TabIndex = 101
        '
        'TextBox92
        '
        Me.TextBox92.Location = New System.Drawing.Point(509, 107)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(42, 20)
        Me.TextBox92.TabIndex = 100
        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(509, 85)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(42, 20)
        Me.TextBox93.TabIndex = 99
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(509, 63)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(42, 20)
        Me.TextBox94.TabIndex = 98
        '
        'TextBox95
        '
        Me.TextBox95.Location = New System.Drawing.Point(509, 41)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(42, 20)
        Me.TextBox95.TabIndex = 97
        '
        'TextBox96
        '
        Me.TextBox96.Location = New System.Drawing.Point(509, 19)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(42, 20)
        Me.TextBox96.TabIndex = 96
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(87, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 13)
        Me.Label17.TabIndex = 128
        Me.Label17.Text = "Label"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(195, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 13)
        Me.Label18.TabIndex = 129
        Me.Label18.Text = "Factor"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(265, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 130
        Me.Label19.Text = "Offset"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(360, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 13)
        Me.Label20.TabIndex = 131
        Me.Label20.Text = "Min"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(432, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 13)
        Me.Label21.TabIndex = 132
        Me.Label21.Text = "Max"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(512, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 13)
        Me.Label22.TabIndex = 133
        Me.Label22.Text = "Filter"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(589, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 13)
        Me.Label23.TabIndex = 134
        Me.Label23.Text = "ON"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(113, 563)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(183, 13)
        Me.Label24.TabIndex = 135
        Me.Label24.Text = "Value = Read Value x Factor + Offset"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(335, 563)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(147, 13)
        Me.Label25.TabIndex = 136
        Me.Label25.Text = "Min and Max are Graph Limits"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(503, 563)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 13)
        Me.Label26.TabIndex = 137
        Me.Label26.Text = "Filter: 0 to 1"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(19, 587)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(573, 13)
        Me.Label27.TabIndex = 138
        Me.Label27.Text = "Adjust the calibration factors. ""OK"" to use or Abort to forget changes, or Load/Sa" & _
            "ve a new cal file. "
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(594, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 139
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(594, 44)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 140
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(594, 65)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 141
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(594, 91)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 142
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(594, 113)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 143
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(594, 135)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 144
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(594, 157)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 145
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(594, 179)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 146
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(594, 201)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 147
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(594, 223)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 148
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(594, 245)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 149
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(594, 267)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 150
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(594, 289)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 151
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(594, 311)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox14.TabIndex = 152
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(594, 333)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox15.TabIndex = 153
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(594, 351)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox16.TabIndex = 154
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'ButAbort
        '
        Me.ButAbort.Location = New System.Drawing.Point(491, 606)
        Me.ButAbort.Name = "ButAbort"
        Me.ButAbort.Size = New System.Drawing.Size(50, 23)
        Me.ButAbort.TabIndex = 155
        Me.ButAbort.Text = "Abort"
        Me.ToolTip1.SetToolTip(Me.ButAbort, "Closes Claibrations without saving changes")
        Me.ButAbort.UseVisualStyleBackColor = True
        '
        'ButEx
        '
        Me.ButEx.Location = New System.Drawing.Point(573, 606)
        Me.ButEx.Name = "ButEx"
        Me.ButEx.Size = New System.Drawing.Size(50, 23)
        Me.ButEx.TabIndex = 156
        Me.ButEx.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.ButEx, "Saves changes and closes calibrations window")
        Me.ButEx.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 606)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 23)
        Me.Button1.TabIndex = 157
        Me.Button1.Text = "Load"
        Me.ToolTip1.SetToolTip(Me.Button1, "Load a different Claibration File")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(199, 606)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 23)
        Me.Button2.TabIndex = 158
        Me.Button2.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.Button2, "Save as a new Calibration File")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CBHS
        '
        Me.CBHS.AutoSize = True
        Me.CBHS.Location = New System.Drawing.Point(314, 607)
        Me.CBHS.Name = "CBHS"
        Me.CBHS.Size = New System.Drawing.Size(122, 17)
        Me.CBHS.TabIndex = 160
        Me.CBHS.Text = "High Speed (>10Hz)"
        Me.ToolTip1.SetToolTip(Me.CBHS, "Click ON for high speed DAQs")
        Me.CBHS.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(72, 611)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(116, 13)
        Me.Label28.TabIndex = 159
        Me.Label28.Text = "New calibration file"
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(594, 373)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox17.TabIndex = 168
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'P17
        '
        Me.P17.Location = New System.Drawing.Point(509, 371)
        Me.P17.Name = "P17"
        Me.P17.Size = New System.Drawing.Size(42, 20)
        Me.P17.TabIndex = 167
        '
        'O17
        '
        Me.O17.Location = New System.Drawing.Point(413, 371)
        Me.O17.Name = "O17"
        Me.O17.Size = New System.Drawing.Size(70, 20)
        Me.O17.TabIndex = 166
        '
        'I17
        '
        Me.I17.Location = New System.Drawing.Point(338, 371)
        Me.I17.Name = "I17"
        Me.I17.Size = New System.Drawing.Size(70, 20)
        Me.I17.TabIndex = 165
        '
        'U17
        '
        Me.U17.Location = New System.Drawing.Point(250, 371)
        Me.U17.Name = "U17"
        Me.U17.Size = New System.Drawing.Size(60, 20)
        Me.U17.TabIndex = 164
        '
        'Y17
        '
        Me.Y17.Location = New System.Drawing.Point(180, 371)
        Me.Y17.Name = "Y17"
        Me.Y17.Size = New System.Drawing.Size(60, 20)
        Me.Y17.TabIndex = 163
        '
        'T17
        '
        Me.T17.Location = New System.Drawing.Point(68, 372)
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(96, 20)
        Me.T17.TabIndex = 162
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(11, 374)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 13)
        Me.Label29.TabIndex = 161
        Me.Label29.Text = "Ch 17"
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(594, 396)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox18.TabIndex = 176
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'P18
        '
        Me.P18.Location = New System.Drawing.Point(509, 394)
        Me.P18.Name = "P18"
        Me.P18.Size = New System.Drawing.Size(42, 20)
        Me.P18.TabIndex = 175
        '
        'O18
        '
        Me.O18.Location = New System.Drawing.Point(413, 394)
        Me.O18.Name = "O18"
        Me.O18.Size = New System.Drawing.Size(70, 20)
        Me.O18.TabIndex = 174
        '
        'I18
        '
        Me.I18.Location = New System.Drawing.Point(338, 394)
        Me.I18.Name = "I18"
        Me.I18.Size = New System.Drawing.Size(70, 20)
        Me.I18.TabIndex = 173
        '
        'U18
        '
        Me.U18.Location = New System.Drawing.Point(250, 394)
        Me.U18.Name = "U18"
        Me.U18.Size = New System.Drawing.Size(60, 20)
        Me.U18.TabIndex = 172
        '
        'Y18
        '
        Me.Y18.Location = New System.Drawing.Point(180, 394)
        Me.Y18.Name = "Y18"
        Me.Y18.Size = New System.Drawing.Size(60, 20)
        Me.Y18.TabIndex = 171
        '
        'T18
        '
        Me.T18.Location = New System.Drawing.Point(68, 394)
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(96, 20)
        Me.T18.TabIndex = 170
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(11, 397)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 169
        Me.Label30.Text = "Ch 18"
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(594, 419)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox19.TabIndex = 184
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'P19
        '
        Me.P19.Location = New System.Drawing.Point(509, 417)
        Me.P19.Name = "P19"
        Me.P19.Size = New System.Drawing.Size(42, 20)
        Me.P19.TabIndex = 183
        '
        'O19
        '
        Me.O19.Location = New System.Drawing.Point(413, 417)
        Me.O19.Name = "O19"
        Me.O19.Size = New System.Drawing.Size(70, 20)
        Me.O19.TabIndex = 182
        '
        'I19
        '
        Me.I19.Location = New System.Drawing.Point(338, 417)
        Me.I19.Name = "I19"
        Me.I19.Size = New System.Drawing.Size(70, 20)
        Me.I19.TabIndex = 181
        '
        'U19
        '
        Me.U19.Location = New System.Drawing.Point(250, 417)
        Me.U19.Name = "U19"
        Me.U19.Size = New System.Drawing.Size(60, 20)
        Me.U19.TabIndex = 180
        '
        'Y19
        '
        Me.Y19.Location = New System.Drawing.Point(180, 417)
        Me.Y19.Name = "Y19"
        Me.Y19.Size = New System.Drawing.Size(60, 20)
        Me.Y19.TabIndex = 179
        '
        'T19
        '
        Me.T19.Location = New System.Drawing.Point(68, 417)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(96, 20)
        Me.T19.TabIndex = 178
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(11, 420)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 13)
        Me.Label31.TabIndex = 177
        Me.Label31.Text = "Ch 19"
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(594, 443)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox20.TabIndex = 192
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'P20
        '
        Me.P20.Location = New System.Drawing.Point(509, 441)
        Me.P20.Name = "P20"
        Me.P20.Size = New System.Drawing.Size(42, 20)
        Me.P20.TabIndex = 191
        '
        'O20
        '
        Me.O20.Location = New System.Drawing.Point(413, 441)
        Me.O20.Name = "O20"
        Me.O20.Size = New System.Drawing.Size(70, 20)
        Me.O20.TabIndex = 190
        '
        'I20
        '
        Me.I20.Location = New System.Drawing.Point(338, 441)
        Me.I20.Name = "I20"
        Me.I20.Size = New System.Drawing.Size(70, 20)
        Me.I20.TabIndex = 189
        '
        'U20
        '
        Me.U20.Location = New System.Drawing.Point(250, 441)
        Me.U20.Name = "U20"
        Me.U20.Size = New System.Drawing.Size(60, 20)
        Me.U20.TabIndex = 188
        '
        'Y20
        '
        Me.Y20.Location = New System.Drawing.Point(180, 441)
        Me.Y20.Name = "Y20"
        Me.Y20.Size = New System.Drawing.Size(60, 20)
        Me.Y20.TabIndex = 187
        '
        'T20
        '
        Me.T20.Location = New System.Drawing.Point(68, 441)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(96, 20)
        Me.T20.TabIndex = 186
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(11, 444)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 185
        Me.Label32.Text = "Ch 20"
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(594, 467)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox21.TabIndex = 200
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'P21
        '
        Me.P21.Location = New System.Drawing.Point(509, 465)
        Me.P21.Name = "P21"
        Me.P21.Size = New System.Drawing.Size(42, 20)
        Me.P21.TabIndex = 199
        '
        'O21
        '
        Me.O21.Location = New System.Drawing.Point(413, 465)
        Me.O21.Name = "O21"
        Me.O21.Size = New System.Drawing.Size(70, 20)
        Me.O21.TabIndex = 198
        '
        'I21
        '
        Me.I21.Location = New System.Drawing.Point(338, 465)
        Me.I21.Name = "I21"
        Me.I21.Size = New System.Drawing.Size(70, 20)
        Me.I21.TabIndex = 197
        '
        'U21
        '
        Me.U21.Location = New System.Drawing.Point(250, 465)
        Me.U21.Name = "U21"
        Me.U21.Size = New System.Drawing.Size(60, 20)
        Me.U21.TabIndex = 196
        '
        'Y21
        '
        Me.Y21.Location = New System.Drawing.Point(180, 465)
        Me.Y21.Name = "Y21"
        Me.Y21.Size = New System.Drawing.Size(60, 20)
        Me.Y21.TabIndex = 195
        '
        'T21
        '
        Me.T21.Location = New System.Drawing.Point(68, 465)
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(96, 20)
        Me.T21.TabIndex = 194
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(11, 468)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 13)
        Me.Label33.TabIndex = 193
        Me.Label33.Text = "Ch 21"
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(594, 491)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox22.TabIndex = 208
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'P22
        '
        Me.P22.Location = New System.Drawing.Point(509, 489)
        Me.P22.Name = "P22"
        Me.P22.Size = New System.Drawing.Size(42, 20)
        Me.P22.TabIndex = 207
        '
        'O22
        '
        Me.O22.Location = New System.Drawing.Point(413, 489)
        Me.O22.Name = "O22"
        Me.O22.Size = New System.Drawing.Size(70, 20)
        Me.O22.TabIndex = 206
        '
        'I22
        '
        Me.I22.Location = New System.Drawing.Point(338, 489)
        Me.I22.Name = "I22"
        Me.I22.Size = New System.Drawing.Size(70, 20)
        Me.I22.TabIndex = 205
        '
        'U22
        '
        Me.U22.Location = New System.Drawing.Point(250, 489)
        Me.U22.Name = "U22"
        Me.U22.Size = New System.Drawing.Size(60, 20)
        Me.U22.TabIndex = 204
        '
        'Y22
        '
        Me.Y22.Location = New System.Drawing.Point(180, 489)
        Me.Y22.Name = "Y22"
        Me.Y22.Size = New System.Drawing.Size(60, 20)
        Me.Y22.TabIndex = 203
        '
        'T22
        '
        Me.T22.Location = New System.Drawing.Point(68, 489)
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(96, 20)
        Me.T22.TabIndex = 202
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(11, 492)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 13)
        Me.Label34.TabIndex = 201
        Me.Label34.Text = "Ch 22"
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(594, 515)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox23.TabIndex = 216
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'P23
        '
        Me.P23.Location = New System.Drawing.Point(509, 513)
        Me.P23.Name = "P23"
        Me.P23.Size = New System.Drawing.Size(42, 20)
        Me.P23.TabIndex = 215
        '
        'O23
        '
        Me.O23.Location = New System.Drawing.Point(413, 513)
        Me.O23.Name = "O23"
        Me.O23.Size = New System.Drawing.Size(70, 20)
        Me.O23.TabIndex = 214
        '
        'I23
        '
        Me.I23.Location = New System.Drawing.Point(338, 513)
        Me.I23.Name = "I23"
        Me.I23.Size = New System.Drawing.Size(70, 20)
        Me.I23.TabIndex = 213
        '
        'U23
        '
        Me.U23.Location = New System.Drawing.Point(250, 513)
        Me.U23.Name = "U23"
        Me.U23.Size = New System.Drawing.Size(60, 20)
        Me.U23.TabIndex = 212
        '
        'Y23
        '
        Me.Y23.Location = New System.Drawing.Point(180, 513)
        Me.Y23.Name = "Y23"
        Me.Y23.Size = New System.Drawing.Size(60, 20)
        Me.Y23.TabIndex = 211
        '
        'T23
        '
        Me.T23.Location = New System.Drawing.Point(68, 513)
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(96, 20)
        Me.T23.TabIndex = 210
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(11, 516)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 13)
        Me.Label35.TabIndex = 209
        Me.Label35.Text = "Ch 23"
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(594, 538)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox24.TabIndex = 224
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'P24
        '
        Me.P24.Location = New System.Drawing.Point(509, 536)
        Me.P24.Name = "P24"
        Me.P24.Size = New System.Drawing.Size(42, 20)
        Me.P24.TabIndex = 223
        '
        'O24
        '
        Me.O24.Location = New System.Drawing.Point(413, 536)
        Me.O24.Name = "O24"
        Me.O24.Size = New System.Drawing.Size(70, 20)
        Me.O24.TabIndex = 222
        '
        'I24
        '
        Me.I24.Location = New System.Drawing.Point(338, 536)
        Me.I24.Name = "I24"
        Me.I24.Size = New System.Drawing.Size(70, 20)
        Me.I24.TabIndex = 221
        '
        'U24
        '
        Me.U24.Location = New System.Drawing.Point(250, 536)
        Me.U24.Name = "U24"
        Me.U24.Size = New System.Drawing.Size(60, 20)
        Me.U24.TabIndex = 220
        '
        'Y24
        '
        Me.Y24.Location = New System.Drawing.Point(180, 536)
        Me.Y24.Name = "Y24"
        Me.Y24.Size = New System.Drawing.Size(60, 20)
        Me.Y24.TabIndex = 219
        '
        'T24
        '
        Me.T24.Location = New System.Drawing.Point(68, 536)
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(96, 20)
        Me.T24.TabIndex = 218
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(11, 539)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 13)
        Me.Label36.TabIndex = 217
        Me.Label36.Text = "Ch 24"
        '
        'Fcal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 633)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox24)
        Me.Controls.Add(Me.P24)
        Me.Controls.Add(Me.O24)
        Me.Controls.Add(Me.I24)
        Me.Controls.Add(Me.U24)
        Me.Controls.Add(Me.Y24)
        Me.Controls.Add(Me.T24)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.CheckBox23)
        Me.Controls.Add(Me.P23)
        Me.Controls.Add(Me.O23)
        Me.Controls.Add(Me.I23)
        Me.Controls.Add(Me.U23)
        Me.Controls.Add(Me.Y23)
        Me.Controls.Add(Me.T23)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.CheckBox22)
        Me.Controls.Add(Me.P22)
        Me.Controls.Add(Me.O22)
        Me.Controls.Add(Me.I22)
        Me.Controls.Add(Me.U22)
        Me.Controls.Add(Me.Y22)
        Me.Controls.Add(Me.T22)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.CheckBox21)
        Me.Controls.Add(Me.P21)
        Me.Controls.Add(Me.O21)
        Me.Controls.Add(Me.I21)
        Me.Controls.Add(Me.U21)
        Me.Controls.Add(Me.Y21)
        Me.Controls.Add(Me.T21)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.CheckBox20)
        Me.Controls.Add(Me.P20)
        Me.Controls.Add(Me.O20)
        Me.Controls.Add(Me.I20)
        Me.Controls.Add(Me.U20)
        Me.Controls.Add(Me.Y20)
        Me.Controls.Add(Me.T20)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.CheckBox19)
        Me.Controls.Add(Me.P19)
        Me.Controls.Add(Me.O19)
        Me.Controls.Add(Me.I19)
        Me.Controls.Add(Me.U19)
        Me.Controls.Add(Me.Y19)
        Me.Controls.Add(Me.T19)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.CheckBox18)
        Me.Controls.Add(Me.P18)
        Me.Controls.Add(Me.O18)
        Me.Controls.Add(Me.I18)
        Me.Controls.Add(Me.U18)
        Me.Controls.Add(Me.Y18)
        Me.Controls.Add(Me.T18)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.CheckBox17)
        Me.Controls.Add(Me.P17)
        Me.Controls.Add(Me.O17)
        Me.Controls.Add(Me.I17)
        Me.Controls.Add(Me.U17)
        Me.Controls.Add(Me.Y17)
        Me.Controls.Add(Me.T17)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CBHS)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButEx)
        Me.Controls.Add(Me.ButAbort)
        Me.Controls.Add(Me.CheckBox16)
        Me.Controls.Add(Me.CheckBox15)
        Me.Controls.Add(Me.CheckBox14)
        Me.Controls.Add(Me.CheckBox13)
        Me.Controls.Add(Me.CheckBox12)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBox81)
        Me.Controls.Add(Me.TextBox82)
        Me.Controls.Add(Me.TextBox83)
        Me.Controls.Add(Me.TextBox84)
        Me.Controls.Add(Me.TextBox85)
        Me.Controls.Add(Me.TextBox86)
        Me.Controls.Add(Me.TextBox87)
        Me.Controls.Add(Me.TextBox88)
        Me.Controls.Add(Me.TextBox89)
        Me.Controls.Add(Me.TextBox90)
        Me.Controls.Add(Me.TextBox91)
        Me.Controls.Add(Me.TextBox92)
        Me.Controls.Add(Me.TextBox93)
        Me.Controls.Add(Me.TextBox94)
        Me.Controls.Add(Me.TextBox95)
        Me.Controls.Add(Me.TextBox96)
        Me.Controls.Add(Me.TextBox65)
        Me.Controls.Add(Me.TextBox66)
        Me.Controls.Add(Me.TextBox67)
        Me.Controls.Add(Me.TextBox68)
        Me.Controls.Add(Me.TextBox69)
        Me.Controls.Add(Me.TextBox70)
        Me.Controls.Add(Me.TextBox71)
        Me.Controls.Add(Me.TextBox72)
        Me.Controls.Add(Me.TextBox73)
        Me.Controls.Add(Me.TextBox74)
        Me.Controls.Add(Me.TextBox75)
        Me.Controls.Add(Me.TextBox76)
        Me.Controls.Add(Me.TextBox77)
        Me.Controls.Add(Me.TextBox78)
        Me.Controls.Add(Me.TextBox79)
        Me.Controls.Add(Me.TextBox80)
        Me.Controls.Add(Me.TextBox49)
        Me.Controls.Add(Me.TextBox50)
        Me.Controls.Add(Me.TextBox51)
        Me.Controls.Add(Me.TextBox52)
        Me.Controls.Add(Me.TextBox53)
        Me.Controls.Add(Me.TextBox54)
        Me.Controls.Add(Me.TextBox55)
        Me.Controls.Add(Me.TextBox56)
        Me.Controls.Add(Me.TextBox57)
        Me.Controls.Add(Me.TextBox58)
        Me.Controls.Add(Me.TextBox59)
        Me.Controls.Add(Me.TextBox60)
        Me.Controls.Add(Me.TextBox61)
        Me.Controls.Add(Me.TextBox62)
        Me.Controls.Add(Me.TextBox63)
        Me.Controls.Add(Me.TextBox64)
        Me.Controls.Add(Me.TextBox33)
        Me.Controls.Add(Me.TextBox34)
        Me.Controls.Add(Me.TextBox35)
        Me.Controls.Add(Me.TextBox36)
        Me.Controls.Add(Me.TextBox37)
        Me.Controls.Add(Me.TextBox38)
        Me.Controls.Add(Me.TextBox39)
        Me.Controls.Add(Me.TextBox40)
        Me.Controls.Add(Me.TextBox41)
        Me.Controls.Add(Me.TextBox42)
        Me.Controls.Add(Me.TextBox43)
        Me.Controls.Add(Me.TextBox44)
        Me.Controls.Add(Me.TextBox45)
        Me.Controls.Add(Me.TextBox46)
        Me.Controls.Add(Me.TextBox47)
        Me.Controls.Add(Me.TextBox48)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TextBox32)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Fcal"
        Me.Text = "Calibrations"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
