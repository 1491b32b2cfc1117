Imports System.IO
Imports DAQMonitor
Imports Xunit

Public Class CalibrationTests

    ''' <summary>
    ''' Each test in this class starts here: port 4 is set up, RIGCAL.CSV is written with two
    ''' channels (the first with factor 2 and maximum 6000), and the program is started on it and
    ''' primed.
    ''' </summary>
    Private Shared Function Started(b As Bench) As DAQ
        b.Port(4)
        Dim daq = b.Start(b.Cal("RIGCAL.CSV", 4, {Bench.Ch("RPM Eng", factor:=2, max:=6000), Bench.Ch("Temp")}))
        b.Prime()
        Return daq
    End Function

    <Fact>
    Public Sub OkAppliesTheDialogsFields()
        Using b As New Bench
            Dim daq = Started(b)
            daq.CalBut.PerformClick()
            Dim fcal = Bench.Window(Of Fcal)()
            ' The dialog opens filled from the current calibration: the first channel's name,
            ' factor and maximum, then the second channel's name.
            Assert.Equal({"RPM Eng", "2", "6000", "Temp"}, {fcal.TextBox1.Text, fcal.TextBox32.Text, fcal.TextBox80.Text, fcal.TextBox2.Text})
            fcal.TextBox1.Text = "Crank RPM"
            fcal.TextBox32.Text = "3"
            fcal.TextBox80.Text = "9000"
            ' 1.5 isn't kept as typed: reopening the dialog below shows 0.99 in this box.
            fcal.TextBox96.Text = "1.5"
            ' Clearing this box is what makes the main window's TextBox2 read OFF after the next
            ' sample.
            fcal.CheckBox2.Checked = False
            fcal.ButEx.PerformClick()
            Assert.False(fcal.Visible)
            ' OK hands the new name to the label and to both channel lists at once.
            Assert.Equal({"Crank RPM", "Crank RPM", "Crank RPM"}, {daq.Label1.Text, daq.ListBox1.Items(0), daq.LBz.Items(0)})
            daq.ListBox2.SelectedIndex = 0
            b.Sample("100,5")
            ' With the first channel picked for the first 2D plot, that plot's X axis ends at the
            ' new maximum of 9000.
            Assert.Equal({"9000", "OFF"}, {daq.Chart2.ChartAreas(0).AxisX.Maximum.ToString(), daq.TextBox2.Text})
            daq.CalBut.PerformClick()
            Assert.Equal("0.99", fcal.TextBox96.Text)
            Dim log = b.Finish()
            ' The log header carries the new name and no longer lists Temp, whose box was cleared.
            Assert.Contains("""Time (s)"",""Crank RPM"",""Weight (g)""", log)
        End Using
    End Sub

    <Fact>
    Public Sub AbortKeepsTheProgramsValues()
        Using b As New Bench
            Dim daq = Started(b)
            daq.CalBut.PerformClick()
            Dim fcal = Bench.Window(Of Fcal)()
            fcal.TextBox1.Text = "Junk"
            fcal.TextBox32.Text = "7"
            fcal.CheckBox3.Checked = True
            ' Abort hides the dialog and drops the edits made in it, the checked CheckBox3
            ' included.
            fcal.ButAbort.PerformClick()
            Assert.False(fcal.Visible)
            b.Sample("100,5")
            ' The old factor still scales samples: raw 100 times 2 shows as 200.0.
            Assert.Equal({"RPM Eng", "200.0"}, {daq.Label1.Text, daq.TextBox1.Text})
            daq.CalBut.PerformClick()
            ' Reopening refills the dialog from the program's values, not from what was typed
            ' before Abort.
            Assert.Equal({"RPM Eng", "2"}, {fcal.TextBox1.Text, fcal.TextBox32.Text})
            Assert.False(fcal.CheckBox3.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub LoadTakesAnotherCalibrationFilePortAndLog()
        Using b As New Bench
            Dim daq = Started(b)
            Dim other = b.Cal("DYNOCAL.CSV", 5, {Bench.Ch("Speed", max:=300), Bench.Ch("Torque", factor:=10)})
            ' A log from an earlier run sits where the loaded file's log will go, so its backup
            ' can be checked.
            File.WriteAllText(Path.Combine(b.Folder, "DYNOLOG.CSV"), "earlier run")
            b.Port(5)
            daq.CalBut.PerformClick()
            Dim fcal = Bench.Window(Of Fcal)()
            ' Cancelling the file dialog leaves the name and port as they were.
            b.Answer("Load Calibration File", Nothing)
            fcal.Button1.PerformClick()
            Assert.Equal({"RPM Eng", "4"}, {daq.Label1.Text, daq.PortBox.Text})
            b.Answer("Load Calibration File", other)
            fcal.CheckBox17.Checked = True
            fcal.Button1.PerformClick()
            Assert.False(fcal.CheckBox17.Checked)
            Assert.Equal({"Speed", "Torque", "10", "5"}, {daq.Label1.Text, fcal.TextBox2.Text, fcal.TextBox31.Text, daq.PortBox.Text})
            ' The log is named after the calibration file and kept in its folder: DYNOCAL.CSV
            ' gives DYNOLOG.CSV.
            Assert.Equal(Path.Combine(b.Folder, "DYNOLOG.CSV"), daq.LogBox.Text)
            Assert.Equal("earlier run", File.ReadAllText(Path.Combine(b.Folder, "DYNOLOGBAK.CSV")))
            b.Sample("120,3", port:=5)
            ' Torque's factor of 10 turns raw 3 into 30.000.
            Assert.Equal("30.000", daq.TextBox2.Text)
            Dim log = b.Finish()
            Assert.Equal("""Time (s)"",""Speed"",""Torque"",""Weight (g)""", log(1))
            ' The single row holds Speed 120, Torque 30 and an empty weight column.
            Assert.Equal({"120", "30", ""}, Bench.Rows(log).Single().Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub LoadFromACalFolderNamingMissingPortsKeepsTheBaudAndStartsTheLogBesideIt()
        Using b As New Bench
            Dim daq = Started(b)
            Directory.CreateDirectory(Path.Combine(b.Folder, "Calib"))
            ' Port 7 is named here but never set up with b.Port, so the load asks for a new port;
            ' the baud prompt is cancelled, and the baud stays 19200.
            Dim other = b.Cal(Path.Combine("Calib", "DYNOCAL.CSV"), 7, {Bench.Ch("Speed")})
            daq.CalBut.PerformClick()
            b.Answer("Load Calibration File", other)
            b.Answer("Enter New Com Port #", "8")
            b.Answer("Enter New Baud Rate", Nothing)
            b.Answer("DAQMonitor", "")
            Bench.Window(Of Fcal)().Button1.PerformClick()
            Dim log = Path.Combine(b.Folder, "Calib", "DYNOLOG.CSV")
            Assert.Equal({log, "Speed", "8", "19200"}, {daq.LogBox.Text, daq.Label1.Text, daq.PortBox.Text, daq.TBBaud.Text})
            Assert.Equal("""Time (s)"",""Speed"",""Weight (g)""", b.Finish()(1))
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesAFileThatLoadsBackTheSameValues()
        Using b As New Bench
            Dim daq = Started(b)
            daq.CalBut.PerformClick()
            Dim fcal = Bench.Window(Of Fcal)()
            fcal.TextBox48.Text = "0.25"
            ' A cancelled save writes no file.
            b.Answer("Save Calibration File", Nothing)
            fcal.Button2.PerformClick()
            Assert.False(File.Exists(Path.Combine(b.Folder, "SAVEDCAL.CSV")))
            fcal.ButEx.PerformClick()
            Dim saved = Path.Combine(b.Folder, "SAVEDCAL.CSV")
            b.Answer("Save Calibration File", saved)
            daq.CalBut.PerformClick()
            ' Saving happens before the edits below, so loading the file must bring back 0.25 and
            ' the original name.
            fcal.Button2.PerformClick()
            fcal.TextBox1.Text = "Changed"
            fcal.TextBox48.Text = "9"
            fcal.ButEx.PerformClick()
            daq.CalBut.PerformClick()
            b.Answer("Load Calibration File", saved)
            fcal.Button1.PerformClick()
            Assert.Equal({"RPM Eng", "2", "0.25", "6000", "Temp"}, {fcal.TextBox1.Text, fcal.TextBox32.Text, fcal.TextBox48.Text, fcal.TextBox80.Text, fcal.TextBox2.Text})
            Assert.Equal({"RPM Eng", "Bench"}, {daq.Label1.Text, daq.TBTitle.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ExitSavesTheSettingsClosesTheLogAndEnds()
        Using b As New Bench
            Dim daq = Started(b)
            b.Answer("Enter New Save Interval", "4")
            daq.Button3.PerformClick()
            daq.TBTitle.Text = "Night run"
            For n = 1 To 4
                b.Sample(n & ",0")
            Next
            Dim log = b.Finish()
            Assert.True(daq.IsDisposed)
            ' With a save interval of 4, four samples make one row, holding the last raw value 4
            ' times factor 2.
            Assert.Equal("8", Bench.Rows(log).Single()(1))
            Dim again = b.Start(Path.Combine(b.Folder, "RIGCAL.CSV"))
            b.Prime()
            ' Restarting on the same file shows the interval and title set before exit, so both
            ' outlive the closed window.
            Assert.Equal({"4", "Night run", "RPM Eng"}, {again.IntBox.Text, again.TBTitle.Text, again.Label1.Text})
        End Using
    End Sub

End Class
