Imports System.IO
Imports Xunit

Public Class AcquisitionTests

    ''' <summary>
    ''' Values scale as raw × factor + offset, so RPM Eng 100 shows 201.0 and Temp 20 shows 9.000;
    ''' Oil is off, so it shows OFF and has no log column; Volts' filter 0.5 keeps half the last
    ''' value, so 10 after 0 gives 5, and then 12 gives 8.5.
    ''' </summary>
    Private Shared ReadOnly Channels As String() = {
        Bench.Ch("RPM Eng", factor:=2, offset:=1, max:=6000), Bench.Ch("Temp", factor:=0.5, offset:=-1),
        Bench.Ch("Oil", isOn:=False), Bench.Ch("Volts", filter:=0.5)}

    ''' <summary>
    ''' Makes COM4, starts DAQ on RIGCAL.CSV naming COM4 at 19200 baud, and primes it, so the next
    ''' line on port 4 counts as data.
    ''' </summary>
    Private Shared Function Started(b As Bench, Optional highSpeed As Boolean = False) As DAQMonitor.DAQ
        b.Port(4)
        Dim daq = b.Start(b.Cal("RIGCAL.CSV", 4, Channels, highSpeed))
        b.Prime()
        Return daq
    End Function

    <Fact>
    Public Sub ScalesFiltersShowsAndLogsEachLine()
        Using b As New Bench
            Dim daq = Started(b)
            b.Sample("100,20,7,10")
            Assert.Equal({"201.0", "9.000", "OFF", "5.000"}, {daq.TextBox1.Text, daq.TextBox2.Text, daq.TextBox3.Text, daq.TextBox4.Text})
            ' A line in angle brackets is neither shown nor logged: SerCom keeps the previous
            ' line, and only two rows reach the log.
            b.Send(4, "<1,2,3,4>" & vbCrLf)
            Bench.Settle()
            Assert.Equal("100,20,7,10", daq.SerCom.Text.Trim())
            b.Sample("100,20,7,12")
            Assert.Equal("8.500", daq.TextBox4.Text)
            Dim rows = Bench.Rows(b.Finish())
            Assert.Equal(2, rows.Length)
            Assert.Equal({"201", "9", "5", ""}, rows(0).Skip(1))
            Assert.Equal({"201", "9", "8.5", ""}, rows(1).Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub HighSpeedJoinsALineSplitAcrossTwoReads()
        Using b As New Bench
            Dim daq = Started(b, highSpeed:=True)
            ' The trailing 5, has no line end, so the display stops at the third line until 6,7,8
            ' completes 5,6,7,8, which is logged as one reading: RPM 5 × 2 + 1 = 11.
            b.Send(4, "1,2,3,4" & vbCrLf & "2,2,3,4" & vbCrLf & "3,2,3,4" & vbCrLf & "5,")
            Bench.WaitFor(Function() daq.SerCom.Text.Trim() = "3,2,3,4")
            Bench.Settle(0.12)
            b.Send(4, "6,7,8" & vbCrLf)
            Bench.WaitFor(Function() daq.SerCom.Text.Trim() = "5,6,7,8")
            Assert.Equal("11.0", daq.TextBox1.Text)
            Dim rows = Bench.Rows(b.Finish())
            Assert.Equal({"3", "5", "7", "11"}, rows.Select(Function(r) r(1)))
            ' Volts 4, 4, 4, 8 filter from 0 to 2, 3, 3.5 and then 5.75; Temp is 6 × 0.5 − 1 = 2.
            Assert.Equal({"11", "2", "5.75", ""}, rows.Last().Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub LoggingOffWritesNoRows()
        Using b As New Bench
            Dim daq = Started(b)
            b.Sample("1,0,0,0")
            daq.Logging.Checked = False
            b.Sample("2,0,0,0")
            daq.Logging.Checked = True
            b.Sample("3,0,0,0")
            ' RPM 3, 5, 7 stand for raw 1, 2, 3; raw 2 came while Logging was unchecked.
            Assert.Equal({"3", "7"}, Bench.Rows(b.Finish()).Select(Function(r) r(1)))
        End Using
    End Sub

    <Fact>
    Public Sub SaveIntervalLogsEveryNthSample()
        Using b As New Bench
            Dim daq = Started(b)
            b.Answer("Enter New Save Interval", "3")
            daq.Button3.PerformClick()
            b.Answer("Enter New Save Interval", Nothing)
            daq.Button3.PerformClick()
            Assert.Equal("3", daq.IntBox.Text)
            For n = 1 To 7
                b.Sample(n & ",0,0,0")
            Next
            ' The cancelled second prompt left the interval at 3, so of samples 1 to 7 only the
            ' third and sixth are logged, as 2 × 3 + 1 = 7 and 2 × 6 + 1 = 13.
            Assert.Equal({"7", "13"}, Bench.Rows(b.Finish()).Select(Function(r) r(1)))
        End Using
    End Sub

    <Fact>
    Public Sub LogFileNameStartsANewLogAndKeepsTheOldFileAsBak()
        Using b As New Bench
            Dim daq = Started(b)
            b.Sample("3,0,0,0")
            b.Answer("Save Data File", Nothing)
            daq.ButLog.PerformClick()
            Assert.False(File.Exists(Path.Combine(b.Folder, "RIGLOGBAK.CSV")))
            Dim run = Path.Combine(b.Folder, "RUN2.CSV")
            File.WriteAllText(run, "earlier run")
            b.Answer("Save Data File", run)
            b.Answer("Save", "") ' Mono's dialog asks whether to overwrite the file
            daq.ButLog.PerformClick()
            Assert.Equal(run, daq.LogBox.Text)
            Assert.Equal("earlier run", File.ReadAllText(Path.Combine(b.Folder, "RUN2BAK.CSV")))
            b.Sample("4,0,0,0")
            Dim log = b.Finish()
            ' The second line is the column header; Oil, being off, has no column, and Weight (g)
            ' ends it.
            Assert.Equal("""Time (s)"",""RPM Eng"",""Temp"",""Volts"",""Weight (g)""", log(1))
            Assert.Equal("9", Bench.Rows(log).Single()(1))
            ' RIGLOG.CSV keeps only raw 3 (RPM 7), taken before the switch to RUN2.CSV.
            Assert.Equal("7", Bench.Rows(File.ReadAllLines(Path.Combine(b.Folder, "RIGLOG.CSV"))).Single()(1))
        End Using
    End Sub

    <Fact>
    Public Sub ChangeComsReopensOnTheNewPort()
        Using b As New Bench
            Dim daq = Started(b)
            b.Port(5)
            b.Answer("Enter New Com Port #", "5")
            b.Answer("Enter New Baud Rate", "38400")
            daq.ButCom.PerformClick()
            Assert.Equal({"5", "38400"}, {daq.PortBox.Text, daq.TBBaud.Text})
            b.Sample("50,0,0,0", port:=5)
            Assert.Equal("101.0", daq.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeComsToMissingPortsKeepsTheBaudReportsAndALoadReopens()
        Using b As New Bench
            Dim daq = Started(b)
            ' Answers are used in order: COM7, Cancel on the baud prompt, COM8 when the port
            ' prompt comes again, then OK on the DAQMonitor message; neither port was made.
            b.Answer("Enter New Com Port #", "7")
            b.Answer("Enter New Baud Rate", Nothing)
            b.Answer("Enter New Com Port #", "8")
            b.Answer("DAQMonitor", "")
            daq.ButCom.PerformClick()
            Assert.Equal({"8", "19200"}, {daq.PortBox.Text, daq.TBBaud.Text})
            b.Port(5)
            daq.CalBut.PerformClick()
            ' CalBut returns without waiting, so this answer can be queued after it; Button1 of
            ' the visible Fcal window brings up the dialog it answers, and DYNOCAL.CSV names COM5.
            b.Answer("Load Calibration File", b.Cal("DYNOCAL.CSV", 5, Channels))
            Bench.Window(Of DAQMonitor.Fcal)().Button1.PerformClick()
            b.Sample("50,0,0,0", port:=5)
            Assert.Equal("101.0", daq.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FuelScaleWeightShowsAndEndsEachLogRow()
        Using b As New Bench
            Dim daq = Started(b)
            b.Port(6)
            b.Answer("Enter New Fuel Scale Com Port #", "6")
            b.Answer("Enter New Baud Rate", "9600")
            daq.FSBut.PerformClick()
            ' The weight is sent before the sample, so the row that the sample logs ends with this
            ' weight.
            b.Send(6, "123.5" & vbCrLf)
            Bench.Settle()
            b.Sample("5,0,0,0")
            Assert.Equal("123.5", daq.FSBut.Text.Trim())
            daq.FSBut.PerformClick()
            Assert.Equal("Fuel Scale", daq.FSBut.Text)
            Assert.Equal("123.5", Bench.Rows(b.Finish()).Single().Last())
        End Using
    End Sub

End Class
