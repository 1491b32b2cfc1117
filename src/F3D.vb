Partial Public Class F3D
    Inherits System.Windows.Forms.Form

    ' Window that shows the 3-D graph. DAQ draws the picture into Gbox and names the axes in Lx, Ly
    ' and Lz; each button raises its event for DAQ to handle.

    Friend WithEvents Gbox As PictureBox
    ''' <summary>
    ''' AutoSize labels placed at x 505, so a longer axis name set by DAQ grows rightward and the
    ''' button column below keeps its place.
    ''' </summary>
    Friend WithEvents Lx As Label
    Friend WithEvents Ly As Label
    Friend WithEvents Lz As Label
    ''' <summary>
    ''' The nine buttons form one column at x 505, 35 px apart from y 100 to 380, with TabIndex 0 to
    ''' 8 in that order; Handles ties each one to the handler that raises its event.
    ''' </summary>
    Friend WithEvents ButEx3d As Button
    Friend WithEvents ButThi As Button
    Friend WithEvents ButThd As Button
    Friend WithEvents ButPhi As Button
    Friend WithEvents ButPhd As Button
    Friend WithEvents ButZi As Button
    Friend WithEvents ButZd As Button
    Friend WithEvents ButClr As Button
    Friend WithEvents ButSav As Button

    ''' <summary>
    ''' InitializeComponent assigns each WithEvents field, which hooks up the Handles clauses below,
    ''' so the buttons respond as soon as the constructor returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Gbox = New System.Windows.Forms.PictureBox
        Me.Lx = New System.Windows.Forms.Label
        Me.Ly = New System.Windows.Forms.Label
        Me.Lz = New System.Windows.Forms.Label
        Me.ButEx3d = New System.Windows.Forms.Button
        Me.ButThi = New System.Windows.Forms.Button
        Me.ButThd = New System.Windows.Forms.Button
        Me.ButPhi = New System.Windows.Forms.Button
        Me.ButPhd = New System.Windows.Forms.Button
        Me.ButZi = New System.Windows.Forms.Button
        Me.ButZd = New System.Windows.Forms.Button
        Me.ButClr = New System.Windows.Forms.Button
        Me.ButSav = New System.Windows.Forms.Button
        CType(Me.Gbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Gbox
        '
        Me.Gbox.BackColor = System.Drawing.Color.White
        Me.Gbox.Location = New System.Drawing.Point(12, 12)
        Me.Gbox.Name = "Gbox"
        Me.Gbox.Size = New System.Drawing.Size(480, 480)
        Me.Gbox.TabStop = False
        '
        'Lx
        '
        Me.Lx.AutoSize = True
        Me.Lx.Location = New System.Drawing.Point(505, 20)
        Me.Lx.Name = "Lx"
        Me.Lx.Text = "X"
        '
        'Ly
        '
        Me.Ly.AutoSize = True
        Me.Ly.Location = New System.Drawing.Point(505, 45)
        Me.Ly.Name = "Ly"
        Me.Ly.Text = "Y"
        '
        'Lz
        '
        Me.Lz.AutoSize = True
        Me.Lz.Location = New System.Drawing.Point(505, 70)
        Me.Lz.Name = "Lz"
        Me.Lz.Text = "Z"
        '
        'ButEx3d
        '
        Me.ButEx3d.Location = New System.Drawing.Point(505, 100)
        Me.ButEx3d.Name = "ButEx3d"
        Me.ButEx3d.Size = New System.Drawing.Size(90, 28)
        Me.ButEx3d.TabIndex = 0
        Me.ButEx3d.Text = "Exit"
        '
        'ButThi
        '
        Me.ButThi.Location = New System.Drawing.Point(505, 135)
        Me.ButThi.Name = "ButThi"
        Me.ButThi.Size = New System.Drawing.Size(90, 28)
        Me.ButThi.TabIndex = 1
        Me.ButThi.Text = "θ+"
        '
        'ButThd
        '
        Me.ButThd.Location = New System.Drawing.Point(505, 170)
        Me.ButThd.Name = "ButThd"
        Me.ButThd.Size = New System.Drawing.Size(90, 28)
        Me.ButThd.TabIndex = 2
        Me.ButThd.Text = "θ−"
        '
        'ButPhi
        '
        Me.ButPhi.Location = New System.Drawing.Point(505, 205)
        Me.ButPhi.Name = "ButPhi"
        Me.ButPhi.Size = New System.Drawing.Size(90, 28)
        Me.ButPhi.TabIndex = 3
        Me.ButPhi.Text = "φ+"
        '
        'ButPhd
        '
        Me.ButPhd.Location = New System.Drawing.Point(505, 240)
        Me.ButPhd.Name = "ButPhd"
        Me.ButPhd.Size = New System.Drawing.Size(90, 28)
        Me.ButPhd.TabIndex = 4
        Me.ButPhd.Text = "φ−"
        '
        'ButZi
        '
        Me.ButZi.Location = New System.Drawing.Point(505, 275)
        Me.ButZi.Name = "ButZi"
        Me.ButZi.Size = New System.Drawing.Size(90, 28)
        Me.ButZi.TabIndex = 5
        Me.ButZi.Text = "Zoom +"
        '
        'ButZd
        '
        Me.ButZd.Location = New System.Drawing.Point(505, 310)
        Me.ButZd.Name = "ButZd"
        Me.ButZd.Size = New System.Drawing.Size(90, 28)
        Me.ButZd.TabIndex = 6
        Me.ButZd.Text = "Zoom −"
        '
        'ButClr
        '
        Me.ButClr.Location = New System.Drawing.Point(505, 345)
        Me.ButClr.Name = "ButClr"
        Me.ButClr.Size = New System.Drawing.Size(90, 28)
        Me.ButClr.TabIndex = 7
        Me.ButClr.Text = "Clear"
        '
        'ButSav
        '
        Me.ButSav.Location = New System.Drawing.Point(505, 380)
        Me.ButSav.Name = "ButSav"
        Me.ButSav.Size = New System.Drawing.Size(90, 28)
        Me.ButSav.TabIndex = 8
        Me.ButSav.Text = "Save"
        '
        'F3D
        '
        Me.ClientSize = New System.Drawing.Size(610, 504)
        Me.Controls.Add(Me.Gbox)
        Me.Controls.Add(Me.Lx)
        Me.Controls.Add(Me.Ly)
        Me.Controls.Add(Me.Lz)
        Me.Controls.Add(Me.ButEx3d)
        Me.Controls.Add(Me.ButThi)
        Me.Controls.Add(Me.ButThd)
        Me.Controls.Add(Me.ButPhi)
        Me.Controls.Add(Me.ButPhd)
        Me.Controls.Add(Me.ButZi)
        Me.Controls.Add(Me.ButZd)
        Me.Controls.Add(Me.ButClr)
        Me.Controls.Add(Me.ButSav)
        Me.Name = "F3D"
        Me.Text = "3-D Graph"
        CType(Me.Gbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Every event has its own parameterless delegate, so a handler gets no sender or arguments and
    ''' knows only which event fired.
    ''' </summary>
    Public Delegate Sub ex3dgEventHandler()
    Public Delegate Sub thiEventHandler()
    Public Delegate Sub thdEventHandler()
    Public Delegate Sub phiEventHandler()
    Public Delegate Sub phdEventHandler()
    Public Delegate Sub ziEventHandler()
    Public Delegate Sub zdEventHandler()
    Public Delegate Sub clrEventHandler()
    Public Delegate Sub savEventHandler()

    Public Event ex3dg As ex3dgEventHandler
    Private Sub ButEx3d_Click(sender As Object, e As EventArgs) Handles ButEx3d.Click
        ' RaiseEvent does nothing while no handler is attached, so a click before DAQ subscribes
        ' is dropped without error.
        RaiseEvent ex3dg()
    End Sub

    Public Event thi As thiEventHandler
    Private Sub ButThi_Click(sender As Object, e As EventArgs) Handles ButThi.Click
        RaiseEvent thi()
    End Sub

    Public Event thd As thdEventHandler
    Private Sub ButThd_Click(sender As Object, e As EventArgs) Handles ButThd.Click
        RaiseEvent thd()
    End Sub

    Public Event phi As phiEventHandler
    Private Sub ButPhi_Click(sender As Object, e As EventArgs) Handles ButPhi.Click
        RaiseEvent phi()
    End Sub

    Public Event phd As phdEventHandler
    Private Sub ButPhd_Click(sender As Object, e As EventArgs) Handles ButPhd.Click
        RaiseEvent phd()
    End Sub

    Public Event zi As ziEventHandler
    Private Sub ButZi_Click(sender As Object, e As EventArgs) Handles ButZi.Click
        RaiseEvent zi()
    End Sub

    Public Event zd As zdEventHandler
    Private Sub ButZd_Click(sender As Object, e As EventArgs) Handles ButZd.Click
        RaiseEvent zd()
    End Sub

    Public Event clr As clrEventHandler
    Private Sub ButClr_Click(sender As Object, e As EventArgs) Handles ButClr.Click
        RaiseEvent clr()
    End Sub

    Public Event sav As savEventHandler
    Private Sub ButSav_Click(sender As Object, e As EventArgs) Handles ButSav.Click
        RaiseEvent sav()
    End Sub

End Class
