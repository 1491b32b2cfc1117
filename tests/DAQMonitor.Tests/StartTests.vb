Imports System.IO
Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub OpensWithTheCalibrationFilesLabelsAndLogsTheirHeader()
        Using b As New Bench
            Directory.CreateDirectory(Path.Combine(b.Folder, "Calib"))
            Dim cal = b.Cal(Path.Combine("Calib", "RIGCAL.CSV"), 4, {Bench.Ch("Engine RPM", max:=6000), Bench.Ch("Oil C", isOn:=False), Bench.Ch("Boost kPa")})
            b.Port(4)
            Dim daq = b.Start(cal)
            ' Oil C is off but still gets its label; the log header leaves it out.
            Assert.Equal({"Engine RPM", "Oil C", "Boost kPa"}, {daq.Label1.Text, daq.Label2.Text, daq.Label3.Text})
            ' RIGCAL.CSV in Calib gives RIGLOG.CSV beside it.
            Assert.Equal(Path.Combine(b.Folder, "Calib", "RIGLOG.CSV"), daq.LogBox.Text)
            Dim log = b.Finish()
            Assert.Equal("""Time (s)"",""Engine RPM"",""Boost kPa"",""Weight (g)""", log(1))
        End Using
    End Sub

    <Fact>
    Public Sub AMissingCalibrationFileGivesTheDefaults()
        Using b As New Bench
            b.Port(0)
            ' NOCAL.CSV is never written, so the program falls back to its default channel names.
            Dim daq = b.Start(Path.Combine(b.Folder, "NOCAL.CSV"))
            Assert.Equal({"RPM1", "TC1 C", "A5 V", ""}, {daq.Label1.Text, daq.Label3.Text, daq.L16.Text, daq.L17.Text})
            Assert.Equal("0", daq.PortBox.Text)
            ' The header lists the default channels from RPM1 on.
            Assert.StartsWith("""Time (s)"",""RPM1"",""RPM2"",""TC1 C""", b.Finish()(1))
        End Using
    End Sub

End Class
