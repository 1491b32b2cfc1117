' Loads a calibration file chosen by the user and restarts a logging session from it. After the
' file's OK is given, loadcals runs first and the per-channel arrays (analabel, anafact, anaofs,
' anamin, anamax, anafilt, anaon) are then copied into the fcal calibration form for channels 1 to
' 24. The serial port is reopened from compt and compBR, with a prompt for new values if it fails.
' A log file named after the calibration file is opened on file number 2, and any earlier log with
' that name is kept as a backup. Charts, list selections and run counters are then reset, and the
' channel labels are refreshed even when the dialog is cancelled.
Imports System.IO
Imports System.Net.Mail

Partial Public Class DAQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when fcal raises its Ld event. All the reloading work happens only when the dialog
    ''' returns OK; the label refresh at the end runs in every case.
    ''' </summary>
    Private Sub fcal_Ld() Handles fcal.Ld

        Dim d As New System.Windows.Forms.OpenFileDialog

        With d
            ' The dialog opens on the current calibration file, so a cancelled dialog leaves
            ' CalFile and the arrays exactly as they were.
            .FileName = CalFile
            .DefaultExt = "CSV"
            .Filter = ("CSV|*.csv")
            .Title = "Load Calibration File"
        End With

        Dim result As DialogResult = d.ShowDialog()


        If result = Windows.Forms.DialogResult.OK Then

            ' CalFile must be updated before loadcals is called, since the log name below is
            ' derived from it and the form title shows it.
            CalFile = d.FileName

            ' loadcals runs before any array is read below, so the form, logs and charts all
            ' reflect whatever it leaves in the channel arrays.
            Call loadcals()

            fcal.Text = "Calibration File: " & CalFile
            ' The text box numbers follow a fixed pattern for channels 1 to 16: label box n,
            ' factor box 33-n, offset box 49-n, minimum box 65-n, maximum box 81-n and filter box
            ' 97-n. For channel 1 that gives boxes 1, 32, 48, 64, 80 and 96; for channel 16 it
            ' gives 16, 17, 33, 49, 65 and 81.
            fcal.TextBox1.Text = analabel(1)
            fcal.TextBox32.Text = anafact(1)
            fcal.TextBox48.Text = anaofs(1)
            fcal.TextBox64.Text = anamin(1)
            fcal.TextBox80.Text = anamax(1)
            fcal.TextBox96.Text = anafilt(1)
            ' The check box is cleared first and set only when anaon is True, so any other value
            ' leaves the channel shown as off.
            fcal.CheckBox1.Checked = False
            If anaon(1) = True Then fcal.CheckBox1.Checked = True

            fcal.TextBox2.Text = analabel(2)
            fcal.TextBox31.Text = anafact(2)
            fcal.TextBox47.Text = anaofs(2)
            fcal.TextBox63.Text = anamin(2)
            fcal.TextBox79.Text = anamax(2)
            fcal.TextBox95.Text = anafilt(2)
            fcal.CheckBox2.Checked = False
            If anaon(2) = True Then fcal.CheckBox2.Checked = True

            fcal.TextBox3.Text = analabel(3)
            fcal.TextBox30.Text = anafact(3)
            fcal.TextBox46.Text = anaofs(3)
            fcal.TextBox62.Text = anamin(3)
            fcal.TextBox78.Text = anamax(3)
            fcal.TextBox94.Text = anafilt(3)
            fcal.CheckBox3.Checked = False
            If anaon(3) = True Then fcal.CheckBox3.Checked = True

            fcal.TextBox4.Text = analabel(4)
            fcal.TextBox29.Text = anafact(4)
            fcal.TextBox45.Text = anaofs(4)
            fcal.TextBox61.Text = anamin(4)
            fcal.TextBox77.Text = anamax(4)
            fcal.TextBox93.Text = anafilt(4)
            fcal.CheckBox4.Checked = False
            If anaon(4) = True Then fcal.CheckBox4.Checked = True

            fcal.TextBox5.Text = analabel(5)
            fcal.TextBox28.Text = anafact(5)
            fcal.TextBox44.Text = anaofs(5)
            fcal.TextBox60.Text = anamin(5)
            fcal.TextBox76.Text = anamax(5)
            fcal.TextBox92.Text = anafilt(5)
            fcal.CheckBox5.Checked = False
            If anaon(5) = True Then fcal.CheckBox5.Checked = True

            fcal.TextBox6.Text = analabel(6)
            fcal.TextBox27.Text = anafact(6)
            fcal.TextBox43.Text = anaofs(6)
            fcal.TextBox59.Text = anamin(6)
            fcal.TextBox75.Text = anamax(6)
            fcal.TextBox91.Text = anafilt(6)
            fcal.CheckBox6.Checked = False
            If anaon(6) = True Then fcal.CheckBox6.Checked = True

            fcal.TextBox7.Text = analabel(7)
            fcal.TextBox26.Text = anafact(7)
            fcal.TextBox42.Text = anaofs(7)
            fcal.TextBox58.Text = anamin(7)
            fcal.TextBox74.Text = anamax(7)
            fcal.TextBox90.Text = anafilt(7)
            fcal.CheckBox7.Checked = False
            If anaon(7) = True Then fcal.CheckBox7.Checked = True

            fcal.TextBox8.Text = analabel(8)
            fcal.TextBox25.Text = anafact(8)
            fcal.TextBox41.Text = anaofs(8)
            fcal.TextBox57.Text = anamin(8)
            fcal.TextBox73.Text = anamax(8)
            fcal.TextBox89.Text = anafilt(8)
            fcal.CheckBox8.Checked = False
            If anaon(8) = True Then fcal.CheckBox8.Checked = True

            fcal.TextBox9.Text = analabel(9)
            fcal.TextBox24.Text = anafact(9)
            fcal.TextBox40.Text = anaofs(9)
            fcal.TextBox56.Text = anamin(9)
            fcal.TextBox72.Text = anamax(9)
            fcal.TextBox88.Text = anafilt(9)
            fcal.CheckBox9.Checked = False
            If anaon(9) = True Then fcal.CheckBox9.Checked = True

            fcal.TextBox10.Text = analabel(10)
            fcal.TextBox23.Text = anafact(10)
            fcal.TextBox39.Text = anaofs(10)
            fcal.TextBox55.Text = anamin(10)
            fcal.TextBox71.Text = anamax(10)
            fcal.TextBox87.Text = anafilt(10)
            fcal.CheckBox10.Checked = False
            If anaon(10) = True Then fcal.CheckBox10.Checked = True


            fcal.TextBox11.Text = analabel(11)
            fcal.TextBox22.Text = anafact(11)
            fcal.TextBox38.Text = anaofs(11)
            fcal.TextBox54.Text = anamin(11)
            fcal.TextBox70.Text = anamax(11)
            fcal.TextBox86.Text = anafilt(11)
            fcal.CheckBox11.Checked = False
            If anaon(11) = True Then fcal.CheckBox11.Checked = True


            fcal.TextBox12.Text = analabel(12)
            fcal.TextBox21.Text = anafact(12)
            fcal.TextBox37.Text = anaofs(12)
            fcal.TextBox53.Text = anamin(12)
            fcal.TextBox69.Text = anamax(12)
            fcal.TextBox85.Text = anafilt(12)
            fcal.CheckBox12.Checked = False
            If anaon(12) = True Then fcal.CheckBox12.Checked = True


            fcal.TextBox13.Text = analabel(13)
            fcal.TextBox20.Text = anafact(13)
            fcal.TextBox36.Text = anaofs(13)
            fcal.TextBox52.Text = anamin(13)
            fcal.TextBox68.Text = anamax(13)
            fcal.TextBox84.Text = anafilt(13)
            fcal.CheckBox13.Checked = False
            If anaon(13) = True Then fcal.CheckBox13.Checked = True


            fcal.TextBox14.Text = analabel(14)
            fcal.TextBox19.Text = anafact(14)
            fcal.TextBox35.Text = anaofs(14)
            fcal.TextBox51.Text = anamin(14)
            fcal.TextBox67.Text = anamax(14)
            fcal.TextBox83.Text = anafilt(14)
            fcal.CheckBox14.Checked = False
            If anaon(14) = True Then fcal.CheckBox14.Checked = True


            fcal.TextBox15.Text = analabel(15)
            fcal.TextBox18.Text = anafact(15)
            fcal.TextBox34.Text = anaofs(15)
            fcal.TextBox50.Text = anamin(15)
            fcal.TextBox66.Text = anamax(15)
            fcal.TextBox82.Text = anafilt(15)
            fcal.CheckBox15.Checked = False
            If anaon(15) = True Then fcal.CheckBox15.Checked = True


            fcal.TextBox16.Text = analabel(16)
            fcal.TextBox17.Text = anafact(16)
            fcal.TextBox33.Text = anaofs(16)
            fcal.TextBox49.Text = anamin(16)
            fcal.TextBox65.Text = anamax(16)
            fcal.TextBox81.Text = anafilt(16)
            fcal.CheckBox16.Checked = False
            If anaon(16) = True Then fcal.CheckBox16.Checked = True

            ' Channels 17 to 24 use boxes named T, Y, U, I, O and P followed by the channel
            ' number, in the same label, factor, offset, minimum, maximum, filter order.
            fcal.T17.Text = analabel(17)
            fcal.Y17.Text = anafact(17)
            fcal.U17.Text = anaofs(17)
            fcal.I17.Text = anamin(17)
            fcal.O17.Text = anamax(17)
            fcal.P17.Text = anafilt(17)
            fcal.CheckBox17.Checked = False
            If anaon(17) = True Then fcal.CheckBox17.Checked = True

            fcal.T18.Text = analabel(18)
            fcal.Y18.Text = anafact(18)
            fcal.U18.Text = anaofs(18)
            fcal.I18.Text = anamin(18)
            fcal.O18.Text = anamax(18)
            fcal.P18.Text = anafilt(18)
            fcal.CheckBox18.Checked = False
            If anaon(18) = True Then fcal.CheckBox18.Checked = True

            fcal.T19.Text = analabel(19)
            fcal.Y19.Text = anafact(19)
            fcal.U19.Text = anaofs(19)
            fcal.I19.Text = anamin(19)
            fcal.O19.Text = anamax(19)
            fcal.P19.Text = anafilt(19)
            fcal.CheckBox19.Checked = False
            If anaon(19) = True Then fcal.CheckBox19.Checked = True

            fcal.T20.Text = analabel(20)
            fcal.Y20.Text = anafact(20)
            fcal.U20.Text = anaofs(20)
            fcal.I20.Text = anamin(20)
            fcal.O20.Text = anamax(20)
            fcal.P20.Text = anafilt(20)
            fcal.CheckBox20.Checked = False
            If anaon(20) = True Then fcal.CheckBox20.Checked = True

            fcal.T21.Text = analabel(21)
            fcal.Y21.Text = anafact(21)
            fcal.U21.Text = anaofs(21)
            fcal.I21.Text = anamin(21)
            fcal.O21.Text = anamax(21)
            fcal.P21.Text = anafilt(21)
            fcal.CheckBox21.Checked = False
            If anaon(21) = True Then fcal.CheckBox21.Checked = True

            fcal.T22.Text = analabel(22)
            fcal.Y22.Text = anafact(22)
            fcal.U22.Text = anaofs(22)
            fcal.I22.Text = anamin(22)
            fcal.O22.Text = anamax(22)
            fcal.P22.Text = anafilt(22)
            fcal.CheckBox22.Checked = False
            If anaon(22) = True Then fcal.CheckBox22.Checked = True

            fcal.T23.Text = analabel(23)
            fcal.Y23.Text = anafact(23)
            fcal.U23.Text = anaofs(23)
            fcal.I23.Text = anamin(23)
            fcal.O23.Text = anamax(23)
            fcal.P23.Text = anafilt(23)
            fcal.CheckBox23.Checked = False
            If anaon(23) = True Then fcal.CheckBox23.Checked = True

            fcal.T24.Text = analabel(24)
            fcal.Y24.Text = anafact(24)
            fcal.U24.Text = anaofs(24)
            fcal.I24.Text = anamin(24)
            fcal.O24.Text = anamax(24)
            fcal.P24.Text = anafilt(24)
            fcal.CheckBox24.Checked = False
            If anaon(24) = True Then fcal.CheckBox24.Checked = True

            ' Str puts a leading space before a positive number, and LTrim removes it, so compt 3
            ' gives "COM3".
            comstr = "COM" & LTrim(Str(compt))

            ' The port is closed before its name and baud rate change, because a SerialPort does
            ' not allow its PortName to be changed while it is open.
            If COMport.IsOpen = True Then
                COMport.DiscardInBuffer()
                COMport.Close()
            End If

            COMport.PortName = comstr
            COMport.BaudRate = compBR
            COMport.ReadBufferSize = 64

            ' If the port will not open, the user is shown the available ports and asked for a new
            ' port number and baud rate. A second failure is reported and leaves the port closed;
            ' the log and the displays are still set up.
            Try
                COMport.Open()

            Catch e As Exception

                ' The list of available ports keeps a trailing ", " after the last name; it is
                ' only used for display in the prompt.
                serports = ""
                For Each port As String In _
                    My.Computer.Ports.SerialPortNames
                    serports = serports & port & ", "
                Next


                compts = InputBox(comstr & " Does Not Exist." & vbCr _
                       & "Available Ports: " & serports, _
                             "Enter New Com Port #", 1, 5, 5)

                ' InputBox returns an empty string for Cancel as well as for a blank answer, so
                ' either one ends the program here.
                If compts = "" Then End

                ' Val yields 0 for non-numeric text. PortBox later shows this number, but the port
                ' name below is built from the typed text itself.
                compt = Val(compts)

                ' Cancel, an empty or a non-numeric answer keeps the baud rate.
                tempstr = InputBox("Currently using: " & Str(compBR) & _
                          ". Enter Baud Rate." & vbCr _
                        & "Typically: 19200, 38400, 115200 (High Speed)",
                        "Enter New Baud Rate", compBR, 5, 5)
                If Val(tempstr) > 0 Then compBR = Val(tempstr)

                ' The typed text is used as it stands, so "4" gives "COM4".
                comstr = "COM" & LTrim(compts)

                COMport.PortName = comstr
                COMport.BaudRate = compBR
                Try
                    COMport.Open()
                Catch ex As Exception
                    MsgBox(comstr & " could not be opened:" & vbCr & ex.Message)
                End Try

            End Try

            ' Any file still open on number 2, such as a previous session's log, is closed before
            ' the log file is renamed or reopened. FileClose on an unused number does nothing.
            FileClose(2)

            ' The log name comes from the calibration name. The first "CAL" in the file name, not
            ' in its folders, is found case-insensitively through this upper-case copy and
            ' replaced by "LOG", and the rest keeps its original case. For example,
            ' C:\Data\MyCal.csv becomes C:\Data\MyLOG.csv.
            SaveFile = UCase(CalFile)
            ' namepos is the 1-based position where the file name starts. For C:\Data\MyCal.csv,
            ' the length is 17 and the name length is 9, giving 17 - 9 + 1 = 9, the position of
            ' "M". Starting every search there keeps a "CAL" or a dot in a folder name from being
            ' matched.
            Dim namepos As Integer = Len(CalFile) - Len(Path.GetFileName(CalFile)) + 1

            ' InStr returns 0 when the text is not found, and that 0 counts as False.
            If (InStr(namepos, SaveFile, "CAL")) Then
                SaveFile = Mid(CalFile, 1, InStr(namepos, SaveFile, "CAL") - 1) _
                        & "LOG" & Mid(CalFile, InStr(namepos, SaveFile, "CAL") + 3, _
                                                           Len(CalFile))
            Else

                ' If there is no "CAL", everything from the file name's first dot on is replaced by
                ' "LOG.CSV", so run.csv becomes runLOG.CSV. A name with no dot just gets "LOG.CSV"
                ' appended.
                If (InStr(namepos, SaveFile, ".")) Then
                    ' The dot is searched in CalFile rather than in the upper-case copy; both have
                    ' the same length, so the positions agree.
                    SaveFile = Mid(CalFile, 1, InStr(namepos, CalFile, ".") - 1) _
                                                                 & "LOG.CSV"
                Else
                    SaveFile = CalFile & "LOG.CSV"
                End If
            End If

            ' An existing log is kept as a backup in the same folder, with "BAK.CSV" put after the
            ' text before its last dot. For example, runLOG.CSV becomes runLOGBAK.CSV.
            If System.IO.File.Exists(SaveFile) Then

                Dim datafileinf As New FileInfo(SaveFile)

                Dim dataDirect As String = datafileinf.DirectoryName
                Dim dataName As String = datafileinf.Name

                tempstr = dataName

                If (InStr(tempstr, ".")) Then
                    tempstr = Mid(tempstr, 1, InStrRev(tempstr, ".") - 1) _
                                                          & "BAK.CSV"
                Else
                    tempstr = tempstr & "BAK.CSV"

                End If

                ' A previous backup is deleted first because renaming onto an existing file raises
                ' an error.
                If System.IO.File.Exists(dataDirect & "\" & tempstr) Then
                    My.Computer.FileSystem.DeleteFile(dataDirect & "\" & tempstr)
                End If

                If System.IO.File.Exists(SaveFile) Then

                    ' RenameFile takes only the new name, not a path, so the file stays in its own
                    ' folder. That is why tempstr is a bare name here while the existence check
                    ' above builds the full path.
                    My.Computer.FileSystem.RenameFile(SaveFile, tempstr)
                End If

            End If

            FileClose(2)

            ' Output mode creates the log or empties it. Since any earlier log was renamed just
            ' above, this always starts from a new file.
            FileOpen(2, SaveFile, OpenMode.Output)

            ' WriteLine writes its arguments as quoted, comma-separated fields and ends the line.
            ' Write leaves the line open, so the header row becomes "Time (s)", then the label of
            ' each enabled channel, then "Weight (g)".
            WriteLine(2, "BelviTec DAQ Log Version: " & ver & "    Opened: " & Now)

            Write(2, "Time (s)")
            For i = 1 To anach
                If anaon(i) Then Write(2, analabel(i))
            Next

            WriteLine(2, "Weight (g)")

            ' A line holding a single quoted space follows the header row.
            WriteLine(2, " ")

            LogBox.Text = SaveFile

            ' Chart1's Y axis is fixed at 0 to 100, and its X axis runs from 0 to grafxtime.
            Chart1.ChartAreas(0).AxisY.Minimum = 0

            Chart1.ChartAreas(0).AxisY.Maximum = 100

            Chart1.ChartAreas(0).AxisX.Minimum = 0

            Chart1.ChartAreas(0).AxisX.Maximum = grafxtime

            ' Each case catches the first range the value falls under, so grafxtime 60 gets
            ' gridlines every 5, giving 12 divisions. A value of exactly 25 skips the first case
            ' and also gets 5.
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

            ' The seven list selections are restored from temp1 to temp7 before the chart setup
            ' below reads SelectedIndex.
            ListBox1.SelectedIndex = temp1
            ListBox2.SelectedIndex = temp2
            ListBox3.SelectedIndex = temp3
            ListBox4.SelectedIndex = temp4
            LBx.SelectedIndex = temp5
            LBy.SelectedIndex = temp6
            LBz.SelectedIndex = temp7

            Logging.Checked = True

            ' The running counters and the time base restart at zero for the new log.
            torqueav = 0
            timeav = 0.25
            tctr = 0
            rt = 0

            time = 0

            grinx1 = 0
            griny1 = 0
            grinx2 = 0
            griny2 = 0

            SerCom.Text = "N/A"
            PortBox.Text = compt
            TBBaud.Text = compBR
            GrafBox.Text = grafxtime
            CHbox.Text = anach

            Timebox1.Text = Str(skip1)
            Timebox2.Text = Str(skip2)
            ' tc1 and tc2 start from the same skip values that the two time boxes display.
            tc1 = skip1
            tc2 = skip2

            gon = False
            gth = 0.3
            gph = 0.2

            gxs = 20
            gys = 20
            gf = 40
            gs = 300

            ' List index 0 corresponds to channel 1, hence the + 1 whenever a selection is turned
            ' into an array index.
            y1.Text = analabel(ListBox1.SelectedIndex + 1)
            X1.Text = analabel(ListBox2.SelectedIndex + 1)

            ' Chart2 takes its X range from the channel chosen in ListBox2 and its Y range from
            ' the one chosen in ListBox1, using each channel's minimum and maximum from the
            ' calibration.
            Chart2.ChartAreas(0).AxisX.Minimum = anamin(ListBox2.SelectedIndex + 1)
            Chart2.ChartAreas(0).AxisX.Maximum = anamax(ListBox2.SelectedIndex + 1)
            Chart2.ChartAreas(0).AxisY.Minimum = anamin(ListBox1.SelectedIndex + 1)
            Chart2.ChartAreas(0).AxisY.Maximum = anamax(ListBox1.SelectedIndex + 1)

            ' The X range is split into five labelled steps; a minimum of 0 and a maximum of 100
            ' give an interval of 20.
            Chart2.ChartAreas(0).AxisX.Interval = (anamax(ListBox2.SelectedIndex + 1) _
                                                 - anamin(ListBox2.SelectedIndex + 1)) / 5

            Y2.Text = analabel(ListBox4.SelectedIndex + 1)
            X2.Text = analabel(ListBox3.SelectedIndex + 1)

            ' Chart3 is set up the same way, with X from ListBox3 and Y from ListBox4.
            Chart3.ChartAreas(0).AxisX.Minimum = anamin(ListBox3.SelectedIndex + 1)
            Chart3.ChartAreas(0).AxisX.Maximum = anamax(ListBox3.SelectedIndex + 1)
            Chart3.ChartAreas(0).AxisY.Minimum = anamin(ListBox4.SelectedIndex + 1)
            Chart3.ChartAreas(0).AxisY.Maximum = anamax(ListBox4.SelectedIndex + 1)

            Chart3.ChartAreas(0).AxisX.Interval = (anamax(ListBox3.SelectedIndex + 1) _
                                                 - anamin(ListBox3.SelectedIndex + 1)) / 5

            ' Items are replaced by index rather than added, so each list must already hold at
            ' least anach entries. Because the selections were set above, the selected positions
            ' stay where they are while the text changes.
            For i = 1 To anach

                ListBox1.Items(i - 1) = analabel(i)
                ListBox2.Items(i - 1) = analabel(i)
                ListBox3.Items(i - 1) = analabel(i)
                ListBox4.Items(i - 1) = analabel(i)
                LBx.Items(i - 1) = analabel(i)
                LBy.Items(i - 1) = analabel(i)
                LBz.Items(i - 1) = analabel(i)

            Next i

        End If

        ' The labels are refreshed whether or not a new file was loaded. Joining with "" turns an
        ' unset array entry into an empty label text.
        Label1.Text = analabel(1)
        Label2.Text = "" & analabel(2)
        Label3.Text = "" & analabel(3)
        Label4.Text = "" & analabel(4)
        Label5.Text = "" & analabel(5)
        Label6.Text = "" & analabel(6)
        Label7.Text = "" & analabel(7)
        Label8.Text = "" & analabel(8)
        Label9.Text = "" & analabel(9)
        Label10.Text = "" & analabel(10)
        Label11.Text = "" & analabel(11)
        Label12.Text = "" & analabel(12)

        L13.Text = "" & analabel(13)
        L14.Text = "" & analabel(14)
        L15.Text = "" & analabel(15)
        L16.Text = "" & analabel(16)
        L17.Text = "" & analabel(17)
        L18.Text = "" & analabel(18)
        L19.Text = "" & analabel(19)
        L20.Text = "" & analabel(20)
        L21.Text = "" & analabel(21)
        L22.Text = "" & analabel(22)
        L23.Text = "" & analabel(23)
        L24.Text = "" & analabel(24)

    End Sub

End Class
