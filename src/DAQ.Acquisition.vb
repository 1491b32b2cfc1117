' A 24-channel serial data logger form. It loads its settings from defaults or from CalFile and
' can save them back. It turns each received CSV line into scaled channel values, text boxes, log
' rows, three charts and an optional 3-D surface. loadcals, defaults and savcal share one set of
' fields, and loadcals and defaults end by copying the labels into the captions. Reciever runs on
' the serial port's thread and passes whole lines through BeginInvoke to Display. Display runs on
' the UI thread and owns the shared state: analog, the timing averages, the counters and the chart
' points. RecFS keeps the second port's latest line in RXSFS, which Display reads when FSON is
' set.
Partial Public Class DAQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the scalar settings and channels 1 to 16 when no CalFile exists. Channels 17 to 24 keep
    ''' whatever they already held, even though anach becomes 24.
    ''' </summary>
    Private Sub defaults()

        file3d = "C:\Focus\DAQ3D.CSV"

        calrev = 3
        ver = "Default"
        compt = 0
        compBR = 38400
        ppr1 = 4
        torqoff1 = 0.0
        torqfact1 = 1.0
        frictoff1 = 0.0
        frictfact1 = 0.0
        inert1 = 0.0
        ppr2 = 1
        torqoff2 = 0.0
        torqfact2 = 1.0
        frictoff2 = 0.0
        frictfact2 = 0.0
        inert2 = 0.0
        grafX = 1000
        grafxtime = 30
        deltaT = 0.1
        saveInt = 1

        ' Per channel: Display scales the raw value as raw*anafact + anaofs, blends it with the
        ' old value by weight anafilt (0 keeps only the new value), and plots it as a percentage
        ' of anamin..anamax. anaon decides whether it is shown and logged.
        analabel(1) = "RPM1" : anafact(1) = 1.0 : anaofs(1) = 0.0 : anamin(1) = 0.0 : anamax(1) = 10000.0 : anafilt(1) = 0.0 : anaon(1) = True
        analabel(2) = "RPM2" : anafact(2) = 1.0 : anaofs(2) = 0.0 : anamin(2) = 0.0 : anamax(2) = 10000.0 : anafilt(2) = 0.0 : anaon(2) = True
        analabel(3) = "TC1 C" : anafact(3) = 1.0 : anaofs(3) = 0.0 : anamin(3) = 0.0 : anamax(3) = 100.0 : anafilt(3) = 0.0 : anaon(3) = True
        analabel(4) = "TC2 C" : anafact(4) = 1.0 : anaofs(4) = 0.0 : anamin(4) = 0.0 : anamax(4) = 100.0 : anafilt(4) = 0.0 : anaon(4) = True
        analabel(5) = "TH1 C" : anafact(5) = 1.0 : anaofs(5) = 0.0 : anamin(5) = 0.0 : anamax(5) = 100.0 : anafilt(5) = 0.0 : anaon(5) = True
        analabel(6) = "TH2 C" : anafact(6) = 1.0 : anaofs(6) = 0.0 : anamin(6) = 0.0 : anamax(6) = 100.0 : anafilt(6) = 0.0 : anaon(6) = True
        analabel(7) = "D1 V" : anafact(7) = 1.0 : anaofs(7) = 0.0 : anamin(7) = 0.0 : anamax(7) = 25.0 : anafilt(7) = 0.0 : anaon(7) = True
        analabel(8) = "D2 V" : anafact(8) = 1.0 : anaofs(8) = 0.0 : anamin(8) = 0.0 : anamax(8) = 25.0 : anafilt(8) = 0.0 : anaon(8) = True

        ' With factor 10, a raw 0.35 becomes 3.5. Against 0.5..10 it plots at 100*(3.0/9.5), about
        ' 31.6.
        analabel(9) = "LC N" : anafact(9) = 10.0 : anaofs(9) = 0.0 : anamin(9) = 0.5 : anamax(9) = 10.0 : anafilt(9) = 0.0 : anaon(9) = True
        analabel(10) = "Mx V" : anafact(10) = 1.0 : anaofs(10) = 0.0 : anamin(10) = 0.0 : anamax(10) = 5.0 : anafilt(10) = 0.0 : anaon(10) = True
        analabel(11) = "Mn V" : anafact(11) = 1.0 : anaofs(11) = 0.0 : anamin(11) = 0.0 : anamax(11) = 5.0 : anafilt(11) = 0.0 : anaon(11) = True
        analabel(12) = "A1 V" : anafact(12) = 1.0 : anaofs(12) = 0.0 : anamin(12) = 0.0 : anamax(12) = 5.0 : anafilt(12) = 0.0 : anaon(12) = True
        analabel(13) = "A2 V" : anafact(13) = 1.0 : anaofs(13) = 0.0 : anamin(13) = 0.0 : anamax(13) = 5.0 : anafilt(13) = 0.0 : anaon(13) = True
        analabel(14) = "A3 V" : anafact(14) = 1.0 : anaofs(14) = 0.0 : anamin(14) = 0.0 : anamax(14) = 5.0 : anafilt(14) = 0.0 : anaon(14) = True
        analabel(15) = "A4 V" : anafact(15) = 1.0 : anaofs(15) = 0.0 : anamin(15) = 0.0 : anamax(15) = 5.0 : anafilt(15) = 0.0 : anaon(15) = True
        analabel(16) = "A5 V" : anafact(16) = 1.0 : anaofs(16) = 0.0 : anamin(16) = 0.0 : anamax(16) = 5.0 : anafilt(16) = 0.0 : anaon(16) = True

        ' Seeds the interval average with the nominal sample period. The first torque and distance
        ' steps in Display then use a realistic interval rather than zero.
        timeav = deltaT
        anach = 24
        HS = False

        captions()
    End Sub

    ''' <summary>
    ''' Puts the channel labels into the captions Label1 to Label12 and L13 to L24.
    ''' </summary>
    Private Sub captions()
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
        ' Channels 13 to 24 show their labels in controls named L13 to L24 rather than LabelN.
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

    ''' <summary>
    ''' Reads CalFile, the CSV file that savcal writes: a line a setting, its name then its values,
    ''' then a heading line and a line for each of the 24 channels. Without the file the defaults
    ''' are taken.
    ''' </summary>
    Private Sub loadcals()
        ' defaults calls captions itself, so returning here skips nothing that the file path would
        ' still need.
        If Not System.IO.File.Exists(CalFile) Then
            defaults()
            Exit Sub
        End If
        Dim name As String = ""
        ' File numbers 2 and 3 are the log and the 3-D file.
        FileOpen(1, CalFile, OpenMode.Input)
        ' Each record starts with its name field, which is read into name and dropped. Input takes
        ' comma-separated fields in order, so this sequence must match savcal's WriteLine order
        ' exactly.
        Input(1, name) : Input(1, TBTitle.Text)
        Input(1, name) : Input(1, calrev)
        Input(1, name) : Input(1, ver)
        Input(1, name) : Input(1, compt) : Input(1, compBR)
        Input(1, name) : Input(1, file3d)
        Input(1, name) : Input(1, ppr1) : Input(1, torqoff1) : Input(1, torqfact1) : Input(1, frictoff1) : Input(1, frictfact1) : Input(1, inert1)
        Input(1, name) : Input(1, ppr2) : Input(1, torqoff2) : Input(1, torqfact2) : Input(1, frictoff2) : Input(1, frictfact2) : Input(1, inert2)
        Input(1, name) : Input(1, grafX) : Input(1, grafxtime) : Input(1, deltaT)
        Input(1, name) : Input(1, saveInt) : Input(1, skip1) : Input(1, skip2)
        ' HS picks which of the two receive paths Reciever uses.
        Input(1, name) : Input(1, anach) : Input(1, HS)
        ' Skips the eight fields of the heading line that savcal writes before the channel rows.
        For ch = 0 To 7
            Input(1, name)
        Next
        For ch = 1 To 24
            ' Drops the channel-number column that starts each channel row.
            Input(1, name)
            Input(1, analabel(ch)) : Input(1, anafact(ch)) : Input(1, anaofs(ch)) : Input(1, anamin(ch))
            Input(1, anamax(ch)) : Input(1, anafilt(ch)) : Input(1, anaon(ch))
        Next
        FileClose(1)
        ' Re-seeds the interval average from the loaded deltaT, as defaults does.
        timeav = deltaT

        captions()
    End Sub

    ''' <summary>
    ''' Writes the settings and the 24 channels to CalFile in the layout that loadcals reads.
    ''' </summary>
    Private Sub savcal()
        ' Output mode replaces the whole file. WriteLine quotes strings and separates fields with
        ' commas, which is the form Input reads back.
        FileOpen(1, CalFile, OpenMode.Output)
        WriteLine(1, "Title", TBTitle.Text)
        WriteLine(1, "Cal Revision", calrev)
        WriteLine(1, "Version", ver)
        WriteLine(1, "Com Port, Baud", compt, compBR)
        WriteLine(1, "3D File", file3d)
        WriteLine(1, "Engine Dyno", ppr1, torqoff1, torqfact1, frictoff1, frictfact1, inert1)
        WriteLine(1, "Chassis Dyno", ppr2, torqoff2, torqfact2, frictoff2, frictfact2, inert2)
        WriteLine(1, "Graph X, Period (s), Data Rate (s)", grafX, grafxtime, deltaT)
        WriteLine(1, "Save Interval, Display Intervals", saveInt, skip1, skip2)
        WriteLine(1, "Channels, High Speed", anach, HS)
        ' Heading line of eight fields; loadcals skips it by count, so adding a column here means
        ' changing that count.
        WriteLine(1, "Channel", "Label", "Factor", "Offset", "Min", "Max", "Filter", "On")
        For ch = 1 To 24
            WriteLine(1, ch, analabel(ch), anafact(ch), anaofs(ch), anamin(ch), anamax(ch), anafilt(ch), anaon(ch))
        Next
        FileClose(1)
    End Sub

#Region "COM 1"
    ''' <summary>
    ''' DataReceived runs off the UI thread, so all control and chart work goes to Display through
    ''' BeginInvoke. Each line goes with its own call, so a later line cannot overwrite it before
    ''' Display runs.
    ''' </summary>
    Private Sub Reciever(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles COMport.DataReceived
        ' Two paths: one reads everything available and splits it into lines (HS = True),
        ' the other reads one line up to the carriage return (HS = False)
        If ready = False Then Exit Sub
        ' Once quit is set, the port is disposed from inside its own receive handler.
        If quit = False Then
            Try
                ' Nothing is read until more than two bytes are waiting.
                If COMport.BytesToRead > 2 Then
                    If HS Then
                        'big chunk... slow
                        Rxtmp = COMport.ReadExisting
                        Rxtmp = RxRes & Rxtmp
                        ' Splits only while a CR lies beyond the first character, so a CR at
                        ' position 1 stays in Rxtmp.
                        While InStr(Rxtmp, vbCr, CompareMethod.Binary) > 1
                            ' Keeps the line plus the character after the CR. For "1,2" CR LF "3",
                            ' InStr is 4, so the line gets five characters and Rxtmp keeps LF "3".
                            Dim line As String = Mid(Rxtmp, 1, InStr(Rxtmp, vbCr, CompareMethod.Binary) + 1)
                            Rxtmp = Mid(Rxtmp, InStr(Rxtmp, vbCr, CompareMethod.Binary) + 1, Len(Rxtmp))
                            BeginInvoke(New Action(Of String)(AddressOf Display), line)
                        End While
                        ' A trailing fragment with no CR and more than one character goes into
                        ' RxRes and is put in front of the next read. For LF "3", RxRes becomes LF
                        ' "3"; a lone LF is dropped.
                        If InStr(Rxtmp, vbCr, CompareMethod.Binary) = 0 And Len(Rxtmp) > 1 Then
                            RxRes = Rxtmp
                            Rxtmp = ""
                        Else
                            RxRes = ""
                        End If
                    Else

                        ' ReadTo blocks until a CR arrives and drops it. Any LF left over from the
                        ' previous line stays at the front of the string.
                        BeginInvoke(New Action(Of String)(AddressOf Display), COMport.ReadTo(vbCr))
                    End If
                End If
            Catch ex As Exception
                ' Read errors raised after quit is set are silently ignored.
                If quit = False Then
                    MsgBox("Problem reading Serial Port:" & vbCr & ex.Message)
                End If
            End Try
        Else
            COMport.Dispose()
            MsgBox("Disposing com port during Quit.")
        End If
    End Sub

#End Region

#Region "COM2 for Fake Scale"
    ''' <summary>
    ''' Stores only the newest line. A failed read leaves text that Val turns into a weight of 0 in
    ''' Display.
    ''' </summary>
    Private Sub RecFS(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles FSCOMport.DataReceived
        Try
            RXSFS = FSCOMport.ReadLine
        Catch ex As Exception
            RXSFS = "SerCom Error"
        End Try
    End Sub

#End Region

#Region "DISPLAY"
    ''' <summary>
    ''' Shows one line that the receive thread handed on.
    ''' </summary>
    Private Sub Display(ByVal line As String)
        ' Queued BeginInvoke calls run one at a time on the UI thread, so RXtxt stays unchanged
        ' while the parameterless Display works on it.
        RXtxt = line
        Display()
    End Sub

    Private Sub Display()
        quit = False
        ' Seconds since tstart, taken from the stopwatch sw.
        tsw = CType(sw.elapsed, TimeSpan) - tstart
        time = tsw.TotalMilliseconds / 1000.0

        ' If the clock appears to run backwards, one day's worth of seconds is added so time keeps
        ' rising.
        If time < tlast Then
            time = time + 86400
        End If
        tlast = time
        ' Filter for time but only lightly!
        timeav = timeav * 0.9 + (time - timeo) * 0.1
        timeo = time
        ' Minutes truncated to two decimals: 125 s shows as 2.08.
        TimeBox.Text = Int(100.0 * time / 60.0) / 100.0
        IntBox.Text = saveInt
        DTBox.Text = (Int(1000.0 * timeav) / 1000.0).ToString("n3")
        rt = rt + 1

        If FSON = True Then
            FSBut.Text = RXSFS
            Weight = Val(RXSFS)
        End If

        ' The first sample after first is set updates only the timing fields and jumps to skipav,
        ' without parsing or plotting.
        If first Then
            first = False
            GoTo skipav
        End If

        'This is the reader for the simple Baud rate version.
        If Len(RXtxt) > 2 And InStr(RXtxt, "<", CompareMethod.Binary) = 0 Then
            'Here is the version that reads the whole CSV variable (analog array)
            SerCom.Text = RXtxt
            ' The trailing comma gives the last field a delimiter. Val reads a field such as
            ' "12.5," up to the comma.
            RXtxt = RXtxt & ","
            For i = 1 To anach
                ' For "12.5", factor 1, offset 0, filter 0.5 and an old value of 10, the channel
                ' becomes 11.25. Once only "," is left, every further channel reads 0.
                analog(i) = analog(i) * anafilt(i) + (1.0 - anafilt(i)) * (Val(Mid(RXtxt, 1, InStr(RXtxt, ",", CompareMethod.Binary))) * anafact(i) + anaofs(i))
                If Len(RXtxt) > 1 Then
                    RXtxt = Mid(RXtxt, InStr(RXtxt, ",", CompareMethod.Binary) + 1, Len(RXtxt) - 1)
                End If
            Next
            RXtxt = ""

            'Calculate torque from inertial loading! *************************************************************************************
            If timeav <> 0.0 Then
                ' Adds inert1 times angular acceleration. Speed1 going from 1000 to 1060 rpm over
                ' 0.1 s gives 60*2π/(60*0.1), about 62.8 rad/s².
                torque = torque + inert1 * ((Speed1 - Speed1o) * 2.0 * Math.PI / (60 * timeav))
            End If

            ' Torque is forced to zero during the first second of timing.
            If time < 1.0 Then torque = 0.0
            ' Half-and-half smoothing. The smoothed value is written back to torque, so the next
            ' inertial term adds onto it.
            torqueav = torqueav * 0.5 + torque * 0.5
            torque = torqueav

            'Further calculations based on the analog array
            '************************************************************************************* 
            ' Account for distance travelled.
            km = km + (Speed1 * diam1 * Math.PI * timeav) / 60 / 1000

            ' Limit the number of points of each series to 2000.
            For i = 1 To anach
                ' At most one point per series is added each sample, so removing one keeps each
                ' series at about 2000 points.
                If Chart1.Series(i - 1).Points.Count > 2000 Then
                    Chart1.Series(i - 1).Points.RemoveAt(0)
                End If
            Next


            'Stuff that only happens every tenth of a second inside here
            If Math.Abs((time - tlstxt)) >= 0.1 Then
                tlstxt = time

                For i = 1 To anach
                    If anaon(i) = True Then
                        ' Channels whose label starts with RPM show one decimal; all others show
                        ' three.
                        If Mid(analabel(i), 1, 3) = "RPM" Then
                            tb(i).Text = String.Format("{0:n1}", analog(i))
                        Else
                            tb(i).Text = String.Format("{0:n3}", analog(i))
                        End If
                    Else
                        tb(i).Text = "OFF"
                    End If
                Next
            End If

            ' intcnt counts samples so that a log row is written once every saveInt samples.
            intcnt = intcnt + 1

            If Logging.Checked = True Then
                If intcnt >= saveInt Then

                    ' Write separates fields with commas. A row is time, then each enabled
                    ' channel, then the weight or an empty field that ends the line. File number 2
                    ' must be open while Logging is checked.
                    Write(2, Str(time))
                    For i = 1 To anach
                        If anaon(i) = True Then
                            Write(2, Str(analog(i)))
                        End If
                    Next

                    If FSON Then
                        WriteLine(2, Weight)
                    Else
                        WriteLine(2, "")
                    End If

                    intcnt = 0

                End If
            End If


            'Power in HP is the last term on the display
            If CBDyno.Checked = True Then
                ' The product of the two selected channels times 2π/60 turns N·m and rpm into
                ' watts, blended 50/50 with the previous power. 100 N·m at 3000 rpm gives about
                ' 31400 W before blending.
                power = (analog(ListBox2.SelectedIndex + 1) * analog(ListBox1.SelectedIndex + 1)) * 2 * Math.PI / 60 * 0.5 + power * 0.5
                LDPHP.Text = "Power (hp)"
                LDPkw.Text = "Power (kW)"
                LPHP.Text = (power / 750).ToString("N2")
                LPKW.Text = (power / 1000).ToString("N2")
            Else
                LDPHP.Text = ""
                LDPkw.Text = ""
                LPHP.Text = ""
                LPKW.Text = ""
            End If

            If Not timeav = 0.0 Then
                ' gskip is how many samples pass between Chart1 points so the window holds about
                ' 2000 points. For 30 s at 0.005 s it is 3; at 0.1 s it truncates to 0, plotting
                ' every sample.
                gskip = Int(grafxtime / timeav / 2000)
            End If

            ' A new window length is applied only after GrafBox loses focus. perfoc, set at the
            ' focus check below, remembers that it had focus.
            If GrafBox.Focused = False And perfoc = True Then
                perfoc = False
                grafxtime = Val(GrafBox.Text)
                If grafxtime < 1 Then grafxtime = 1
                If grafxtime > 10000 Then grafxtime = 10000
                GrafBox.Text = Str(grafxtime)
                gcount = 0
                ' Int(time + 0.8) rounds the right edge up once the fraction is at least 0.2. At
                ' 45.3 s with a 30 s window, the axis runs from 16 to 46.
                If time < grafxtime Then
                    Chart1.ChartAreas(0).AxisX.Maximum = grafxtime
                    Chart1.ChartAreas(0).AxisX.Minimum = 0
                Else
                    Chart1.ChartAreas(0).AxisX.Minimum = Int(time + 0.8) - grafxtime
                    Chart1.ChartAreas(0).AxisX.Maximum = Int(time + 0.8)
                End If

                ' Grid and label spacing follow the window length; for example, a 30 s window gets
                ' a spacing of 5.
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
            End If

            If GrafBox.Focused = True Then perfoc = True

            ' After the window fills, the axis scrolls with time. Points beyond grafxtime/timeav
            ' per series are trimmed one per sample.
            If time > grafxtime Then
                Chart1.ChartAreas(0).AxisX.Minimum = Int(time + 0.8) - grafxtime
                Chart1.ChartAreas(0).AxisX.Maximum = Int(time + 0.8)
                tctr = tctr + timeav

                'Calculate the maximum points to be stored so that the plot shows the longest time specified.
                For i = 1 To anach
                    ' Keeps the point limit below from dividing by zero.
                    If timeav = 0.0 Then timeav = 0.01
                    If Chart1.Series(i - 1).Points.Count > grafxtime / timeav Then
                        Chart1.Series(i - 1).Points.RemoveAt(0)
                    End If
                Next
            End If

            gcount = gcount + 1
            'Plot only once every gskip intervals
            If gcount > gskip Then
                gcount = 0
                For i = 1 To anach
                    If anaon(i) = True Then
                        If anamax(i) <> anamin(i) Then
                            ' Plots the value as a percentage of its range: 50 on a 0..100 channel
                            ' plots at 50.
                            Chart1.Series(i - 1).Points.AddXY(time, 100 * ((analog(i) - anamin(i)) / (anamax(i) - anamin(i))))
                        Else
                            Chart1.Series(i - 1).Points.AddXY(time, 100 * ((analog(i) - anamin(i)) / (anamax(i))))
                        End If
                    End If
                Next

            End If

            ' The channel count is read from CHbox on every sample; a value outside 1..24 becomes
            ' 1. It takes effect from the next sample.
            anach = Val(CHbox.Text)
            If anach > 24 Or anach < 1 Then anach = 1

            ' Chart2 axes are reset only when the X (ListBox2) or Y (ListBox1) selection changes
            ' and both lists have a selection. For a 0..10000 X range the label interval is 2000.
            If grinx1 <> ListBox2.SelectedIndex + 1 Or griny1 <> ListBox1.SelectedIndex + 1 Then
                If ListBox1.SelectedIndex > -1 And ListBox2.SelectedIndex > -1 Then
                    grinx1 = ListBox2.SelectedIndex + 1
                    griny1 = ListBox1.SelectedIndex + 1
                    y1.Text = analabel(ListBox1.SelectedIndex + 1)
                    X1.Text = analabel(ListBox2.SelectedIndex + 1)
                    Chart2.ChartAreas(0).AxisX.Minimum = anamin(ListBox2.SelectedIndex + 1)
                    Chart2.ChartAreas(0).AxisX.Maximum = anamax(ListBox2.SelectedIndex + 1)
                    Chart2.ChartAreas(0).AxisY.Minimum = anamin(ListBox1.SelectedIndex + 1)
                    Chart2.ChartAreas(0).AxisY.Maximum = anamax(ListBox1.SelectedIndex + 1)
                    Chart2.ChartAreas(0).AxisX.Interval = (anamax(ListBox2.SelectedIndex + 1) - anamin(ListBox2.SelectedIndex + 1)) / 5.0
                End If
            End If
            ' A point is added once every skip1+1 samples.
            tc1 = tc1 + 1
            If tc1 > skip1 Then
                Chart2.Series(0).Points.AddXY(analog(ListBox2.SelectedIndex + 1), analog(ListBox1.SelectedIndex + 1))
                tc1 = 0
            End If
            If Chart2.Series(0).Points.Count > 2000 Then
                Chart2.Series(0).Points.RemoveAt(0)
            End If
            If ClearBox2.Checked Then
                ClearBox2.Checked = False
                ' Setting tc1 to skip1 makes the next sample add a point at once.
                tc1 = skip1
                Chart2.Series(0).Points.Clear()
                ' Clearing Chart2 also throws away unread port input, without waiting for more.
                COMport.DiscardInBuffer()
            End If
            Timebox1.Text = Str(skip1)


            If grinx2 <> ListBox3.SelectedIndex + 1 Or griny2 <> ListBox4.SelectedIndex + 1 Then
                If ListBox3.SelectedIndex > -1 And ListBox4.SelectedIndex > -1 Then
                    grinx2 = ListBox3.SelectedIndex + 1
                    griny2 = ListBox4.SelectedIndex + 1
                    Y2.Text = analabel(ListBox4.SelectedIndex + 1)
                    X2.Text = analabel(ListBox3.SelectedIndex + 1)
                    Chart3.ChartAreas(0).AxisX.Minimum = anamin(ListBox3.SelectedIndex + 1)
                    Chart3.ChartAreas(0).AxisX.Maximum = anamax(ListBox3.SelectedIndex + 1)
                    Chart3.ChartAreas(0).AxisY.Minimum = anamin(ListBox4.SelectedIndex + 1)
                    Chart3.ChartAreas(0).AxisY.Maximum = anamax(ListBox4.SelectedIndex + 1)
                    Chart3.ChartAreas(0).AxisX.Interval = (anamax(ListBox3.SelectedIndex + 1) - anamin(ListBox3.SelectedIndex + 1)) / 5.0
                End If
            End If

            ' tc2 is tested before it is incremented. After a clear, the first new Chart3 point
            ' therefore comes one sample later than on Chart2.
            If tc2 > skip2 Then
                Chart3.Series(0).Points.AddXY(analog(ListBox3.SelectedIndex + 1), analog(ListBox4.SelectedIndex + 1))
                tc2 = 0
            End If
            If Chart3.Series(0).Points.Count > 2000 Then
                Chart3.Series(0).Points.RemoveAt(0)
            End If
            tc2 = tc2 + 1
            If ClearBox3.Checked Then
                ClearBox3.Checked = False
                tc2 = skip2
                Chart3.Series(0).Points.Clear()
            End If
            Timebox2.Text = Str(skip2)

            ' gon turns on the surface plot in f3d. Channels gcx and gcy pick the grid cell, and
            ' channel gcz gives its height.
            If gon Then
                f3d.Lz.Text = analabel(gcz)
                f3d.Lx.Text = analabel(gcx)
                f3d.Ly.Text = analabel(gcy)
                gxo = f3d.Gbox.Width / 2.0
                gxss = gs / gxs
                gyss = gs / gys
                gyo = f3d.Gbox.Height / 2.0


                'Plot scaling
                gx = Int(gxs * (analog(gcx) - anamin(gcx)) / (anamax(gcx) - anamin(gcx)) + 0.5)
                gy = Int(gys * (analog(gcy) - anamin(gcy)) / (anamax(gcy) - anamin(gcy)) + 0.5)
                If gx < 0 Then gx = 0
                If gy < 0 Then gy = 0
                If gx > gxs Then gx = gxs
                If gy > gys Then gy = gys

                ' Each cell moves 20% of the way toward the current gcz value, so it settles over
                ' several visits.
                g(gx, gy) = g(gx, gy) * 0.8 + analog(gcz) * 0.2

                'Do the 3d rotational/plot stuff
                ct = Math.Cos(gth)
                st = Math.Sin(gth)
                cp = Math.Cos(gph)
                sp = Math.Sin(gph)
                gc = gc + 1
                'Redraw the plot every tenth data sample.
                If gc > 9 Then
                    gc = 0

                    ' Clearing Image and then assigning bm again makes the picture box show the
                    ' redrawn bitmap.
                    f3d.Gbox.Image = Nothing 'Get rid of the old image
                    gd.Clear(Color.White) 'clear any drawing out of the bitmap
                    ' Each node is joined to its neighbour at i-1 and at j-1. Lines are gray where
                    ' both ends are still zero and black elsewhere. Screen y is gyo minus the
                    ' projected y, so height points up.
                    For i = 0 To gxs
                        io = i - gxs / 2.0
                        For j = 0 To gys
                            jo = j - gys / 2.0
                            gx1 = g(i, j) * gf * st + io * gxss * ct
                            gy1 = g(i, j) * gf * ct * sp + jo * gyss * cp - io * gxss * st * sp
                            If i <> 0 Then
                                gx2 = g(i - 1, j) * gf * st + (io - 1) * gxss * ct
                                gy2 = g(i - 1, j) * gf * sp * ct + jo * gyss * cp - (io - 1) * gxss * st * sp
                                If g(i, j) = 0 And g(i - 1, j) = 0 Then
                                    gd.DrawLine(Pens.Gray, gxo + gx2, gyo - gy2, gxo + gx1, gyo - gy1)
                                Else
                                    gd.DrawLine(Pens.Black, gxo + gx2, gyo - gy2, gxo + gx1, gyo - gy1)
                                End If
                            End If

                            If j <> 0 Then
                                gx3 = g(i, j - 1) * gf * st + io * gxss * ct
                                gy3 = g(i, j - 1) * gf * sp * ct + (jo - 1) * gyss * cp - io * gxss * st * sp
                                If g(i, j) = 0 And g(i, j - 1) = 0 Then
                                    gd.DrawLine(Pens.Gray, gx3 + gxo, gyo - gy3, gxo + gx1, gyo - gy1)
                                Else
                                    gd.DrawLine(Pens.Black, gx3 + gxo, gyo - gy3, gxo + gx1, gyo - gy1)
                                End If
                            End If
                            f3d.Gbox.Image = bm
                        Next
                    Next

                End If

            End If

            ' Clears the Chart1 series for the current anach and drops unread port input.
            If Clearbox.Checked = True Then
                Clearbox.Checked = False
                For i = 1 To anach
                    Chart1.Series(i - 1).Points.Clear()
                Next
                COMport.DiscardInBuffer()
            End If

        End If
' Jump target that lets the first sample skip parsing and plotting.
skipav:
    End Sub
#End Region



End Class
