Imports System.IO
Imports System.Threading
Imports DAQMonitor
Imports Xunit

Public Class ChartTests

    ''' <summary>
    ''' Port 4 and four channels: RPM ranged 1000 to 5000, Torque with its default range, Oil
    ''' switched off, and Volts with a maximum of 20.
    ''' </summary>
    Private Shared Function Started(b As Bench) As DAQ
        b.Port(4)
        Dim daq = b.Start(b.Cal("RIGCAL.CSV", 4, {Bench.Ch("RPM", min:=1000, max:=5000), Bench.Ch("Torque"),
                                                  Bench.Ch("Oil", isOn:=False), Bench.Ch("Volts", max:=20)}))
        b.Prime()
        Return daq
    End Function

    ''' <summary>
    ''' Returns the first Y value of every point in one series of a chart.
    ''' </summary>
    Private Shared Function Ys(chart As System.Windows.Forms.DataVisualization.Charting.Chart, Optional series As Integer = 0) As Double()
        Return chart.Series(series).Points.Select(Function(p) p.YValues(0)).ToArray()
    End Function

    <Fact>
    Public Sub HistoryPlotsEnabledChannelsAsPercentOfRangeAndClears()
        Using b As New Bench
            Dim daq = Started(b)
            ' RPM 2000 lies a quarter of the way from 1000 to 5000, so it plots as 25; Torque 40
            ' plots as 40; Oil, being off, gets no point.
            b.Sample("2000,40,7,5")
            Assert.Equal({25.0}, Ys(daq.Chart1, 0))
            Assert.Equal({40.0}, Ys(daq.Chart1, 1))
            Assert.Empty(Ys(daq.Chart1, 2))
            ' The clear is taken on the next sample, which unchecks the box and leaves the series
            ' empty, that sample included.
            daq.Clearbox.Checked = True
            b.Sample("3000,40,7,5")
            Assert.False(daq.Clearbox.Checked)
            Assert.Empty(Ys(daq.Chart1, 0))
        End Using
    End Sub

    <Fact>
    Public Sub PeriodTakesEffectOnceFocusLeavesAndIsClamped()
        Using b As New Bench
            Dim daq = Started(b)
            Dim axis = daq.Chart1.ChartAreas(0).AxisX
            ' The period is read from GrafBox only once focus leaves it, so the window is
            ' activated for the Focus calls to move focus.
            daq.Activate()
            daq.GrafBox.Focus()
            daq.GrafBox.Text = "20000"
            b.Sample("1,0,0,0")
            ' Typed but still focused, 20000 has no effect yet: the axis keeps 30.
            Assert.Equal(30.0, axis.Maximum)
            daq.SerCom.Focus()
            b.Sample("2,0,0,0")
            ' Once focus leaves, 20000 is clamped to 10000, written back with a leading space, and
            ' the grid interval becomes 1000.
            Assert.Equal({" 10000", "10000", "1000"}, {daq.GrafBox.Text, axis.Maximum.ToString(), axis.Interval.ToString()})
            daq.GrafBox.Focus()
            daq.GrafBox.Text = "0.5"
            b.Sample("3,0,0,0")
            daq.SerCom.Focus()
            b.Sample("4,0,0,0")
            ' At the low end, 0.5 is raised to 1, with an interval of 1.
            Assert.Equal({" 1", "1"}, {daq.GrafBox.Text, axis.Interval.ToString()})
        End Using
    End Sub

    <Fact>
    Public Sub ChannelsBoxOutsideOneToTwentyFourReadsOneChannel()
        Using b As New Bench
            Dim daq = Started(b)
            ' 30 is outside 1 to 24, so the next samples are read as a single channel.
            daq.CHbox.Text = "30"
            b.Sample("1000,1,0,1")
            b.Sample("2000,2,0,2")
            daq.CHbox.Text = "2"
            b.Sample("3000,3,0,3")
            b.Sample("4000,4,0,4")
            Dim rows = Bench.Rows(b.Finish())
            ' The second row has only RPM and the empty weight column; after the box is set to 2,
            ' the fourth row has RPM and Torque.
            Assert.Equal({"2000", ""}, rows(1).Skip(1))
            Assert.Equal({"4000", "4", ""}, rows(3).Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub TwoDPlotsPairTheirListsChannelsAndClear()
        Using b As New Bench
            Dim daq = Started(b)
            ' ListBox2 picks the first plot's X channel, RPM; ListBox3 and ListBox4 pick the
            ' second plot's X and Y channels, Volts and RPM.
            daq.ListBox2.SelectedIndex = 0
            daq.ListBox3.SelectedIndex = 3
            daq.ListBox4.SelectedIndex = 0
            b.Sample("2000,40,7,5")
            Dim plot2 = daq.Chart2.Series(0).Points.Single()
            Assert.Equal({2000.0, 40.0}, {plot2.XValue, plot2.YValues(0)})
            ' The X axis takes RPM's range, 1000 to 5000, in five steps of 800; Y runs 0 to 100.
            Assert.Equal({1000.0, 5000.0, 800.0, 0, 100}, {daq.Chart2.ChartAreas(0).AxisX.Minimum, daq.Chart2.ChartAreas(0).AxisX.Maximum,
                                                        daq.Chart2.ChartAreas(0).AxisX.Interval, daq.Chart2.ChartAreas(0).AxisY.Minimum, daq.Chart2.ChartAreas(0).AxisY.Maximum})
            ' The second plot gets no point from the first sample, and one from the next.
            Assert.Empty(daq.Chart3.Series(0).Points)
            b.Sample("2100,40,7,6")
            Dim plot3 = daq.Chart3.Series(0).Points.Single()
            Assert.Equal({6.0, 2100.0}, {plot3.XValue, plot3.YValues(0)})
            ' Its X axis follows Volts, 0 to 20, and its Y axis follows RPM, 1000 to 5000.
            Assert.Equal({0, 20.0, 1000.0, 5000.0}, {daq.Chart3.ChartAreas(0).AxisX.Minimum, daq.Chart3.ChartAreas(0).AxisX.Maximum,
                                                     daq.Chart3.ChartAreas(0).AxisY.Minimum, daq.Chart3.ChartAreas(0).AxisY.Maximum})
            daq.ClearBox3.Checked = True
            b.Sample("2200,40,7,5")
            Assert.Empty(daq.Chart3.Series(0).Points)
            Assert.Equal(3, daq.Chart2.Series(0).Points.Count)
            daq.ClearBox2.Checked = True
            Using cleared As New ManualResetEvent(False)
                ' Frees a window that waits for a "Z" the unit never sends, so that the test fails, not hangs.
                ThreadPool.QueueUserWorkItem(Sub() If Not cleared.WaitOne(3000) Then b.Send(4, "Z"))
                Dim clock = Stopwatch.StartNew()
                Try
                    b.Sample("2300,40,7,5")
                Finally
                    ' Set in Finally, so the fallback stays silent whether the sample returns or
                    ' throws.
                    cleared.Set()
                End Try
                ' The fallback only sends after 3 seconds, so finishing within 2 shows the clear
                ' didn't wait for a Z.
                Assert.InRange(clock.Elapsed.TotalSeconds, 0, 2)
            End Using
            Assert.Empty(daq.Chart2.Series(0).Points)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayIntervalsSetSamplesBetweenPlottedPoints()
        Using b As New Bench
            Dim daq = Started(b)
            b.Answer("Enter New Display Interval", "2")
            daq.Button4.PerformClick()
            b.Answer("Enter New Display Interval", Nothing)
            daq.Button4.PerformClick()
            b.Answer("Enter New Display Interval", "1")
            daq.Button5.PerformClick()
            Assert.Equal({" 2", " 1"}, {daq.Timebox1.Text, daq.Timebox2.Text})
            For n = 1 To 6
                b.Sample("1," & n & ",1,1")
            Next
            ' Torque counts the samples 1 to 6; an interval of 2 plots samples 3 and 6, and an
            ' interval of 1 plots 3 and 5.
            Assert.Equal({3.0, 6.0}, daq.Chart2.Series(0).Points.Select(Function(p) p.XValue))
            Assert.Equal({3.0, 5.0}, daq.Chart3.Series(0).Points.Select(Function(p) p.XValue))
        End Using
    End Sub

    <Fact>
    Public Sub DynoShowsAveragedPowerFromTheFirstPlotsChannels()
        Using b As New Bench
            Dim daq = Started(b)
            daq.ListBox2.SelectedIndex = 0
            daq.CBDyno.Checked = True
            b.Sample("1000,100,0,0")
            ' 1000 rpm at 100 gives 10.47 kW; the shown 5.24 and then 7.85 match halving the gap
            ' toward it on each sample, starting from 0, and HP reads 4/3 of kW.
            Assert.Equal({"5.24", "6.98"}, {daq.LPKW.Text, daq.LPHP.Text})
            b.Sample("1000,100,0,1")
            Assert.Equal({"7.85", "10.47", "Power (kW)"}, {daq.LPKW.Text, daq.LPHP.Text, daq.LDPkw.Text})
            daq.CBDyno.Checked = False
            b.Sample("1000,100,0,2")
            ' Unchecking the box blanks both readings and the power label.
            Assert.Equal({"", "", ""}, {daq.LPKW.Text, daq.LPHP.Text, daq.LDPkw.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ThreeDGraphAveragesCellsRedrawsAndSaves()
        Using b As New Bench
            Dim daq = Started(b)
            daq.LBx.SelectedIndex = 0
            daq.LBy.SelectedIndex = 1
            daq.LBz.SelectedIndex = 3
            daq.But3D.PerformClick()
            Dim f3d = Bench.Window(Of F3D)()
            b.Sample("3000,25,0,10")
            Assert.Equal({"RPM", "Torque", "Volts"}, {f3d.Lx.Text, f3d.Ly.Text, f3d.Lz.Text})
            b.Answer("Enter New 3D Graph Data Filename ", Nothing)
            f3d.ButSav.PerformClick()
            Dim saved = Path.Combine(b.Folder, "GRID.CSV")
            b.Answer("Enter New 3D Graph Data Filename ", saved)
            f3d.ButSav.PerformClick()
            Dim grid = File.ReadAllLines(saved)
            Assert.Equal("""X Axis:"",""RPM""", grid(2))
            ' Row 21 starts with Torque 25; its twelfth column reads 2 after the first sample, and
            ' 0 after the clear below.
            Assert.Equal("25", grid(21).Split(","c)(0))
            Assert.Equal("2", grid(21).Split(","c)(11))
            Assert.Null(f3d.Gbox.Image)
            For n = 1 To 9
                b.Sample("3000,25," & n & ",10")
            Next
            ' Nine samples later the graph box has an image, where after one sample it had none.
            Assert.NotNull(f3d.Gbox.Image)
            f3d.ButClr.PerformClick()
            b.Answer("Enter New 3D Graph Data Filename ", saved)
            f3d.ButSav.PerformClick()
            Assert.Equal("0", File.ReadAllLines(saved)(21).Split(","c)(11))
            f3d.ButEx3d.PerformClick()
            Assert.False(f3d.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ThreeDViewButtonsTurnAndScale()
        Using b As New Bench
            Dim daq = Started(b)
            daq.But3D.PerformClick()
            Dim f3d = Bench.Window(Of F3D)()
            ' Reads the view fields gth, gph and gf through the bench so the buttons' effect can
            ' be measured.
            Dim view = Function() {CDbl(b.Field("gth")), CDbl(b.Field("gph")), CDbl(b.Field("gf"))}
            Dim start = view()
            For Each button In {f3d.ButThi, f3d.ButPhi, f3d.ButZi}
                button.PerformClick()
            Next
            ' One press of each raising button adds 0.1, 0.1 and 1.
            Assert.Equal({start(0) + 0.1, start(1) + 0.1, start(2) + 1}, view(), New DoubleTolerance())
            For Each button In {f3d.ButThd, f3d.ButThd, f3d.ButPhd, f3d.ButPhd, f3d.ButZd, f3d.ButZd}
                button.PerformClick()
            Next
            ' Two presses of each lowering button end one step below the start, so the lowering
            ' steps match the raising ones.
            Assert.Equal({start(0) - 0.1, start(1) - 0.1, start(2) - 1}, view(), New DoubleTolerance())
        End Using
    End Sub

    ''' <summary>
    ''' Compares doubles within 1e-6, since sums like start plus 0.1 are seldom exact in binary.
    ''' </summary>
    Private Class DoubleTolerance
        Implements IEqualityComparer(Of Double)
        Public Overloads Function Equals(x As Double, y As Double) As Boolean Implements IEqualityComparer(Of Double).Equals
            Return Math.Abs(x - y) < 0.000001
        End Function
        Public Overloads Function GetHashCode(obj As Double) As Integer Implements IEqualityComparer(Of Double).GetHashCode
            ' Every value hashes to 0 so that only Equals decides; a tolerance can't give equal
            ' hashes to all the values it calls equal.
            Return 0
        End Function
    End Class

End Class
