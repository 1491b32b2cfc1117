' Stand-in for the serial port's receive event: Mono's SerialPort never raises DataReceived. A
' background thread raises it, through the port's own internal OnDataReceived, for each open
' SerialPort that an open form holds, whenever its unread byte count has changed since the
' handler last returned, and each round while it holds more than 128 unread bytes: a pty that has
' filled holds its writer back until its reader has taken it down to 128, where a device that keeps
' sending would have more arriving. Main starts that thread, then runs DAQMonitor.exe's own entry
' point.
Imports System.Collections.Generic
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

Public Class SerialEvents

    <STAThread>
    Public Shared Sub Main(args As String())
        Start()
        GetType(DAQMonitor.DAQ).Assembly.EntryPoint.Invoke(Nothing, New Object() {args})
    End Sub

    Public Shared Sub Start()
        Dim pump As New Thread(AddressOf Run) With {.IsBackground = True}
        pump.Start()
    End Sub

    ''' <summary>The unread bytes that a filled pty must come down to before it lets its writer on.</summary>
    Private Const Held As Integer = 128

    Private Shared Sub Run()
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", Flags, Nothing,
                                                                New Type() {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim chars As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), Flags, Nothing,
                                                       New Object() {SerialData.Chars}, Nothing)
        Dim seen As New Dictionary(Of SerialPort, Integer)
        Do
            Dim ports As New List(Of SerialPort)
            Try
                For Each form As Form In Application.OpenForms
                    For Each field In form.GetType().GetFields(Flags)
                        If field.FieldType Is GetType(SerialPort) Then ports.Add(CType(field.GetValue(form), SerialPort))
                    Next
                Next
            Catch ex As InvalidOperationException
                ' A form opened or closed meanwhile: the next round sees them.
            End Try
            For Each port In ports
                Try
                    If port Is Nothing OrElse Not port.IsOpen Then Continue For
                    Dim last As Integer
                    seen.TryGetValue(port, last)
                    Dim count As Integer = port.BytesToRead
                    If count > 0 AndAlso (count <> last OrElse count > Held) Then
                        raise.Invoke(port, New Object() {chars})
                        count = If(port.IsOpen, port.BytesToRead, 0)
                    End If
                    seen(port) = count
                Catch ex As Exception
                    ' The port closed under the handler: nothing to raise.
                End Try
            Next
            Thread.Sleep(10)
        Loop
    End Sub

End Class
