' The test bench: a working folder with a calibration file and the program's ports (pty pairs, as
' the device stand-in makes them), DAQ started as My.Application starts it, and a clerk that answers
' the program's dialogs, so that nothing waits on a person.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports DAQMonitor
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Bench
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "daq-" & Guid.NewGuid().ToString("N"))
    Public Daq As DAQ
    Private ReadOnly cables As New List(Of Process)
    Private ReadOnly lines As New Dictionary(Of Integer, Stream)
    Private ReadOnly answers As New Queue(Of String())
    Private WithEvents clerk As New System.Windows.Forms.Timer With {.Interval = 100}
    Private Shared pumping As Boolean

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Directory.SetCurrentDirectory(Folder)
        If Not pumping Then SerialEvents.Start()
        pumping = True
        clerk.Start()
    End Sub

    ''' <summary>A channel line of a calibration file.</summary>
    Public Shared Function Ch(label As String, Optional factor As Double = 1, Optional offset As Double = 0,
                              Optional min As Double = 0, Optional max As Double = 100,
                              Optional filter As Double = 0, Optional isOn As Boolean = True) As String
        Return String.Format(Globalization.CultureInfo.InvariantCulture, """{0}"",{1},{2},{3},{4},{5},#{6}#",
                             label, factor, offset, min, max, filter, If(isOn, "TRUE", "FALSE"))
    End Function

    ''' <summary>Writes a calibration file, as a user would, for the port COM(port).</summary>
    Public Function Cal(name As String, port As Integer, channels As String(), Optional highSpeed As Boolean = False) As String
        Dim text As New List(Of String) From {
            """Title"",""Bench""", """Cal Revision"",3", """Version"",""B1""",
            """Com Port, Baud""," & port & ",19200", """3D File"",""3D.CSV""",
            """Engine Dyno"",4,0,1,0,0,0", """Chassis Dyno"",1,0,1,0,0,0",
            """Graph X, Period (s), Data Rate (s)"",1000,30,0.1", """Save Interval, Display Intervals"",1,0,0",
            """Channels, High Speed""," & channels.Length & ",#" & If(highSpeed, "TRUE", "FALSE") & "#",
            """Channel"",""Label"",""Factor"",""Offset"",""Min"",""Max"",""Filter"",""On"""}
        For n = 1 To 24
            text.Add(n & "," & If(n <= channels.Length, channels(n - 1), Ch("", isOn:=False)))
        Next
        Dim file = Path.Combine(Folder, name)
        IO.File.WriteAllLines(file, text)
        Return file
    End Function

    ''' <summary>Makes the port COM(n) in the folder; what Send writes arrives on it.</summary>
    Public Sub Port(n As Integer)
        cables.Add(Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link=COM{n} pty,raw,echo=0,link=DEV{n}") With {
                                 .UseShellExecute = False, .WorkingDirectory = Folder}))
        Dim device = Path.Combine(Folder, "DEV" & n)
        WaitFor(Function() IO.File.Exists(device))
        lines(n) = New FileStream(device, FileMode.Open, FileAccess.Write)
    End Sub

    Public Sub Send(port As Integer, data As String)
        Dim bytes = System.Text.Encoding.ASCII.GetBytes(data)
        lines(port).Write(bytes, 0, bytes.Length)
        lines(port).Flush()
    End Sub

    ''' <summary>Starts DAQ with these command-line arguments, as My.Application does.</summary>
    Public Function Start(ParamArray args As String()) As DAQ
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .SetValue(DAQMonitor.My.MyProject.Application, New ReadOnlyCollection(Of String)(args))
        Daq = New DAQ()
        Daq.Show()
        Return Daq
    End Function

    ''' <summary>Sends one line from the DAQ unit on port 4 and waits until the window shows it.</summary>
    Public Sub Sample(line As String, Optional port As Integer = 4)
        Settle(0.12) ' the channel boxes take a value at most every 0.1 s
        Send(port, line & vbCrLf)
        WaitFor(Function() Daq.SerCom.Text.Trim() = line)
    End Sub

    ''' <summary>Sends the first line, which the program takes only as its start.</summary>
    Public Sub Prime()
        Send(4, "0" & vbCrLf)
        WaitFor(Function() Daq.TimeBox.Text <> "")
    End Sub

    ''' <summary>The next dialog titled so gets this reply and its OK; Nothing presses Cancel.</summary>
    Public Sub Answer(title As String, reply As String)
        answers.Enqueue({title, reply})
    End Sub

    Private Sub clerk_Tick(sender As Object, e As EventArgs) Handles clerk.Tick
        If answers.Count = 0 Then Exit Sub
        For Each dialog In Application.OpenForms.Cast(Of Form)().Reverse()
            If dialog.Text <> answers.Peek()(0) Then Continue For
            Dim reply = answers.Dequeue()(1)
            For Each box In Descendants(dialog).Where(Function(c) reply IsNot Nothing AndAlso (TypeOf c Is TextBox OrElse TypeOf c Is ComboBox))
                box.Text = reply
            Next
            ' Pressed once this tick is over, so that the clerk also answers a dialog the press opens.
            dialog.BeginInvoke(New MethodInvoker(AddressOf If(reply Is Nothing, dialog.CancelButton, dialog.AcceptButton).PerformClick))
            Exit For
        Next
    End Sub

    Private Shared Function Descendants(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ''' <summary>The log's data rows after its first header, each split into its fields.</summary>
    Public Shared Function Rows(log As String()) As String()()
        Return log.Skip(3).Select(Function(row) row.Split(","c).Select(Function(f) f.Trim(""""c).Trim()).ToArray()).ToArray()
    End Function

    ''' <summary>The open window of this type (DAQ keeps its dialogs to itself).</summary>
    Public Shared Function Window(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single(Function(f) f.Visible)
    End Function

    ''' <summary>A value the program keeps to itself, such as the 3-D view's angles.</summary>
    Public Function Field(name As String) As Object
        Return GetType(DAQ).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Daq)
    End Function

    Public Shared Sub WaitFor(done As Func(Of Boolean), Optional seconds As Double = 10)
        Dim until = Date.Now.AddSeconds(seconds)
        Do Until done()
            If Date.Now > until Then Throw New TimeoutException("waited in vain")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Lets the window take up what has come, for a moment.</summary>
    Public Shared Sub Settle(Optional seconds As Double = 0.3)
        Dim until = Date.Now.AddSeconds(seconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Presses EXIT, which saves the settings and closes the log, and gives the log's rows.</summary>
    Public Function Finish() As String()
        Dim log = Daq.LogBox.Text
        Daq.butExit.PerformClick()
        Return IO.File.ReadAllLines(log)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        clerk.Stop()
        If Daq IsNot Nothing AndAlso Not Daq.IsDisposed Then Daq.butExit.PerformClick()
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        For Each line In lines.Values
            line.Dispose()
        Next
        For Each cable In cables
            cable.Kill()
        Next
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Folder, True)
    End Sub

End Class
