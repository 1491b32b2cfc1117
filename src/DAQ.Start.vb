' Sets up the data-acquisition form before it is shown, working through a fixed sequence of steps.
' It picks a calibration CSV from the first command-line argument, or from a file dialog when that
' argument is "chose", and loads it with loadcals. It then opens the serial port, prompting for a
' new port and baud rate if the first attempt fails. Next it derives a log file name from the
' calibration file, backs up any existing log, writes the log header and builds the charts and
' channel pickers. The per-channel arrays share channel numbers 1 to 24 as their index, and file
' number 2 stays open afterwards as the log.
Imports System.IO.Ports

Partial Public Class DAQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets this form handle the events of these child forms and ports through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents f3d As New F3D
    Private WithEvents fcal As New Fcal

    Private WithEvents COMport As New SerialPort
    Private WithEvents FSCOMport As New SerialPort

    Dim g(30, 30) As Double

    ''' <summary>
    ''' The bitmap takes its size from f3d's Gbox, so f3d must be created before this initializer
    ''' runs, which its earlier declaration order ensures.
    ''' </summary>
    Dim bm As New Bitmap(f3d.Gbox.Width, f3d.Gbox.Height)
    Dim gd As Graphics = Graphics.FromImage(bm)

    ''' <summary>
    ''' Per-channel arrays indexed by channel number; the channel loops below start at 1, so element
    ''' 0 is not used by them.
    ''' </summary>
    Dim analog(100) As Single
    Dim analabel(100) As String
    Dim anafact(100) As Double
    Dim anaofs(100) As Double
    Dim anamin(100) As Double
    Dim anamax(100) As Double
    Dim anafilt(100) As Double
    Dim anaon(100) As Boolean
    Dim OldOn(100) As Boolean

    ''' <summary>
    ''' Starts timing as soon as the form object is built; tstart is read from it at the end of the
    ''' constructor.
    ''' </summary>
    Dim sw = Stopwatch.StartNew

    ''' <summary>
    ''' Maps a channel number to its text box, so a channel's display can be reached by index.
    ''' </summary>
    Dim tb(100) As TextBox
#Region "INI"
    Public Sub New()

        InitializeComponent()

        Dim CMD As System.Collections.ObjectModel.ReadOnlyCollection(Of String) =
                My.Application.CommandLineArgs

        ' quit is set back to False just before the port is opened.
        quit = True 'flag that serial port hasn't opened yet
        ready = False 'flag that you dont want to process serial DAQ data
        first = True 'flag to remeber the first time Aover is entered

        CalFile = "C:\Contoso\DAQCal.CSV" 'Default Value

        If (CMD.Count > 0) Then 'assume that first CMD is calibration .csv file generated
            ' The comparison is case-sensitive, so only these three spellings open the dialog; a
            ' cancelled dialog keeps the default path.
            If (CMD(0) = "Chose" Or CMD(0) = "CHOSE" Or CMD(0) = "chose") Then
                Dim openFileDialog1 As New OpenFileDialog
                With openFileDialog1
                    .FileName = CalFile
                    .DefaultExt = "CSV"
                    .Filter = "CSV|*.csv"
                    .Title = "Load Calibration File"
                    'Select Form
                    If .ShowDialog() = DialogResult.OK Then 'Load DAQ File
                        CalFile = .FileName
                    End If
                End With
            Else
                CalFile = CMD(0)
            End If
        Else
            CalFile = "C:\Contoso\DAQCal.CSV"
        End If

        ' Must follow the choice of CalFile and precede the port setup and channel lists, which
        ' read compt, compBR, anach, analabel and the other per-channel values.
        loadcals() 'load information from CalFile

        tb(1) = TextBox1
        tb(2) = TextBox2
        tb(3) = TextBox3
        tb(4) = TextBox4
        tb(5) = TextBox5
        tb(6) = TextBox6
        tb(7) = TextBox7
        tb(8) = TextBox8
        tb(9) = TextBox9
        tb(10) = TextBox10
        tb(11) = TextBox11
        tb(12) = TextBox12
        tb(13) = TextBox13
        tb(14) = TextBox14
        tb(15) = TextBox15
        tb(16) = TextBox16
        tb(16) = TextBox16
        tb(17) = TextBox17
        tb(18) = TextBox18
        tb(19) = TextBox19
        tb(20) = TextBox20
        tb(21) = TextBox21
        tb(22) = TextBox22
        tb(23) = TextBox23
        tb(24) = TextBox24


        ' Str puts a leading space before a positive number, which LTrim removes: compt 4 gives
        ' "COM4".
        comstr = "COM" & LTrim(Str(compt)) 'Load Up from DAQCal.dat
        COMport.PortName = comstr 'COM4
        COMport.BaudRate = compBR '19200 '(good up to 512k)
        COMport.ReadBufferSize = 1000

        quit = False

        Try
            COMport.Open()
        Catch ex As System.Exception
            ' The list of existing port names is built only to show it in the prompt.
            serports = ""
            For Each portName As String In My.Computer.Ports.SerialPortNames
                serports = serports & portName & ", "
            Next
            compts = InputBox(comstr & " Does Not Exist." & vbCr & "Available Ports: " & serports, "Enter New Com Port #", 1, 5, 5)
            ' An empty reply, which Cancel also gives, ends the program.
            If compts = "" Then End
            compt = Val(compts)
            ' Cancel, an empty or a non-numeric answer keeps the baud rate.
            tempstr = InputBox("Currently using: " & Str(compBR) & ". Enter Baud Rate." & vbCr & "Typically: 19200, 38400, 115200 (High Speed)", "Enter New Baud Rate", compBR, 5, 5)
            If Val(tempstr) > 0 Then compBR = Val(tempstr)
            ' Uses the typed text as given, while compt holds its numeric value from Val.
            comstr = "COM" & LTrim(compts)
            COMport.PortName = comstr
            COMport.BaudRate = compBR
            ' If this second Open fails too, the program ends, as on Cancel.
            Try
                COMport.Open()
            Catch ex2 As System.Exception
                MsgBox(comstr & " could not be opened:" & vbCr & ex2.Message)
                End
            End Try
        End Try

        ' 5/22/2009
        'Determine log file name
        SaveFile = UCase(CalFile)
        ' The first "CAL" in the upper-cased file name is replaced; the folders are left as they
        ' are. For example, C:\Contoso\DAQCal.CSV becomes C:\Contoso\DAQLOG.CSV.
        Dim namepos As Integer = Len(CalFile) - Len(System.IO.Path.GetFileName(CalFile)) + 1
        If InStr(namepos, SaveFile, "CAL") <> 0 Then
            SaveFile = Mid(CalFile, 1, InStr(namepos, SaveFile, "CAL") - 1) & "LOG" & Mid(CalFile, InStr(namepos, SaveFile, "CAL") + 3, Len(CalFile))
        ElseIf InStr(namepos, SaveFile, ".") <> 0 Then
            ' The file name is cut at its first dot. For example, C:\data\run1.txt becomes
            ' C:\data\run1LOG.CSV.
            SaveFile = Mid(CalFile, 1, InStr(namepos, CalFile, ".") - 1) & "LOG.CSV"
        Else
            ' A name with no dot just gets the suffix: C:\data\run1 becomes C:\data\run1LOG.CSV.
            SaveFile = CalFile & "LOG.CSV"
        End If

        'Backup Log File if it Already Exists
        If System.IO.File.Exists(SaveFile) Then
            Dim info As System.IO.FileInfo
            Dim StrDir As String
            Dim StrFile As String

            info = New System.IO.FileInfo(SaveFile)
            StrDir = info.DirectoryName
            StrFile = info.Name

            tempstr = StrFile
            ' Unlike the log name, this cuts at the last dot: DAQLOG.CSV becomes DAQLOGBAK.CSV.
            If InStr(tempstr, ".") <> 0 Then
                tempstr = Mid(tempstr, 1, InStrRev(tempstr, ".") - 1) & "BAK.CSV"
            Else
                tempstr = tempstr & "BAK.CSV"
            End If
            ' RenameFile throws if the target already exists, so any old backup is deleted first,
            ' leaving only one backup generation.
            If System.IO.File.Exists(StrDir & "\" & tempstr) Then
                My.Computer.FileSystem.DeleteFile(StrDir & "\" & tempstr)
            End If
            My.Computer.FileSystem.RenameFile(SaveFile, tempstr)
        End If

        ' OpenMode.Output creates or truncates the file; file number 2 stays open after the
        ' constructor so later code can append rows.
        FileOpen(2, SaveFile, OpenMode.Output)
        WriteLine(2, "Contoso Instruments DAQ Log Version: " & ver & "    Opened: " & Now)
        ' Write separates fields with commas and quotes strings, so the header is one CSV row:
        ' time, each enabled channel label, then weight.
        Write(2, "Time (s)")
        ' Only channels 1 to anach with anaon set get a column, so the data rows must follow the
        ' same channel filter to line up.
        For i = 1 To anach
            If anaon(i) = True Then Write(2, analabel(i))
        Next
        WriteLine(2, "Weight (g)")
        WriteLine(2, " ")

        LogBox.Text = SaveFile

        'Set up Charts
        Chart1.Series.Clear()
        Chart1.ChartAreas(0).AxisY.Minimum = 0
        Chart1.ChartAreas(0).AxisY.Maximum = 100
        Chart1.ChartAreas(0).AxisX.Minimum = 0
        Chart1.ChartAreas(0).AxisX.Maximum = grafxtime

        ' Picks the grid spacing from the visible time span: grafxtime 60 fails "< 25" and matches
        ' "< 100", giving a grid every 5 units.
        Select Case grafxtime
            Case Is < 25
                Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = 1
                Chart1.ChartAreas(0).AxisX.Interval = 1
            Case Is < 100
                Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = 5
                Chart1.ChartAreas(0).AxisX.Interval = 5
            Case Is < 500
                Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = 20
                Chart1.ChartAreas(0).AxisX.Interval = 20
            Case Is < 2000
                Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = 100
                Chart1.ChartAreas(0).AxisX.Interval = 100
            Case Else
                Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = 1000
                Chart1.ChartAreas(0).AxisX.Interval = 1000
        End Select

        Chart2.Series.Clear()
        Chart2.Series.Add("")
        Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.FastPoint
        Chart2.ChartAreas(0).AxisY.Minimum = 0
        Chart2.Legends.Clear()


        Chart3.Series.Clear()
        Chart3.Series.Add("")
        Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.FastPoint
        Chart3.ChartAreas(0).AxisY.Minimum = 0
        Chart3.Legends.Clear()

        For i = 1 To 24
            ' Unnamed channels get a label such as "CH 3" (Str adds the space) and a 0 to 100
            ' range.
            If analabel(i) = "" Then
                analabel(i) = "CH" & Str(i)
                anamin(i) = 0
                anamax(i) = 100
            End If
            ' Each list gets 24 entries, so list index k stands for channel k + 1.
            ListBox1.Items.Add(analabel(i))
            ListBox2.Items.Add(analabel(i))
            ListBox3.Items.Add(analabel(i))
            ListBox4.Items.Add(analabel(i))

            LBx.Items.Add(analabel(i))
            LBy.Items.Add(analabel(i))
            LBz.Items.Add(analabel(i))
        Next

        temp1 = 1
        temp2 = 1
        temp3 = 1
        temp4 = 1
        temp5 = 1
        temp6 = 1
        temp7 = 1


        ' Index 1 selects the second entry, channel 2, in each list.
        ListBox1.SelectedIndex = temp1
        ListBox2.SelectedIndex = temp2
        ListBox3.SelectedIndex = temp3
        ListBox4.SelectedIndex = temp4

        LBx.SelectedIndex = temp5
        LBy.SelectedIndex = temp6
        LBz.SelectedIndex = temp7


        ' Series i - 1 holds channel i, matching the list index offset.
        For i = 1 To 24
            Chart1.Series.Add(analabel(i))
            Chart1.Series(i - 1).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
        Next


        ' Only series 0 to 15 get explicit colours and widths; the other eight keep the chart
        ' defaults.
        Chart1.Series(0).Color = Color.Red
        Chart1.Series(0).BorderWidth = 5
        Chart1.Series(1).Color = Color.Red
        Chart1.Series(1).BorderWidth = 1
        Chart1.Series(2).Color = Color.DarkRed
        Chart1.Series(2).BorderWidth = 5
        Chart1.Series(3).Color = Color.DarkRed
        Chart1.Series(3).BorderWidth = 1
        Chart1.Series(4).Color = Color.DarkGreen
        Chart1.Series(4).BorderWidth = 5
        Chart1.Series(5).Color = Color.DarkGreen
        Chart1.Series(5).BorderWidth = 1
        Chart1.Series(6).Color = Color.Yellow
        Chart1.Series(6).BorderWidth = 5
        Chart1.Series(7).Color = Color.Goldenrod
        Chart1.Series(7).BorderWidth = 1
        Chart1.Series(8).Color = Color.LawnGreen
        Chart1.Series(8).BorderWidth = 5
        Chart1.Series(9).Color = Color.DarkBlue
        Chart1.Series(9).BorderWidth = 5
        Chart1.Series(10).Color = Color.DarkBlue
        Chart1.Series(10).BorderWidth = 1
        Chart1.Series(11).Color = Color.Gray
        Chart1.Series(11).BorderWidth = 1
        Chart1.Series(12).Color = Color.Gray
        Chart1.Series(12).BorderWidth = 5
        Chart1.Series(13).Color = Color.Black
        Chart1.Series(13).BorderWidth = 1
        Chart1.Series(14).Color = Color.Black
        Chart1.Series(14).BorderWidth = 5
        Chart1.Series(15).Color = Color.Aquamarine
        Chart1.Series(15).BorderWidth = 1
        Logging.Checked = True 'Logging is automatic


        torqueav = 0
        timeav = 0.1 'Start at short time to avoid div by zero error
        tctr = 0
        rt = 0

        time = 0
        grinx1 = 0
        griny1 = 0
        grinx2 = 0
        griny2 = 0

        SerCom.Text = "N/A"
        ' Shows the port and baud rate actually in use, including any values entered in the
        ' prompts above.
        PortBox.Text = compt
        TBBaud.Text = compBR

        GrafBox.Text = grafxtime
        CHbox.Text = anach
        Timebox1.Text = Str(skip1)
        Timebox2.Text = Str(skip2)
        ' tc1 and tc2 start from the same values as the displayed skip1 and skip2.
        tc1 = skip1
        tc2 = skip2

        gon = False
        gth = 0.3
        gph = 0.2
        gxs = 20
        gys = 20
        gf = 40
        gs = 300

        If COMport.IsOpen = True Then

            ' The first line in the buffer may be cut off, so it is read up to the carriage return
            ' and discarded; ReadTo waits for that character if it has not arrived yet.
            If COMport.BytesToRead > 2 Then
                RXtxt = COMport.ReadTo(vbCr) 'Read to end of string (vbCR)  Throw away first string.  It may be partial
            End If
            ' ready is set only when the port is open, so a closed port leaves incoming data
            ' unprocessed.
            ready = True
        End If
        ' Taken last, so elapsed times are measured from the end of setup rather than from form
        ' creation.
        tstart = sw.Elapsed

    End Sub
#End Region

End Class
