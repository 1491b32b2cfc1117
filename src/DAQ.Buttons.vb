' Handles the main window's buttons and the events raised by the fcal and f3d forms, mostly by
' changing shared fields of the partial DAQ class that other code reads. Setup for the data port
' and the fuel scale port asks for a port and baud rate in input boxes, lists the current port
' names, retries once on a failed open, and then shows the result. The f3d handlers change gth and
' gph in steps of 0.1 and gf in steps of 1, with gf kept at 1 or more; they also clear the g grid
' or write it to a text file. Exit saves the calibration, sets quit, and closes the log file and
' both ports before closing the form.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Convert

Partial Public Class DAQ
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Only an OK result changes CalFile and calls savcal, so cancelling leaves both the name and
    ''' the file unchanged.
    ''' </summary>
    Private Sub fcal_Sav() Handles fcal.Sav
        Dim SaveFileDialog1 As New SaveFileDialog()
        Dim Result As DialogResult
        With SaveFileDialog1
            .FileName = CalFile
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "Save Calibration File"
            Result = .ShowDialog()
            If Result = Windows.Forms.DialogResult.OK Then
                CalFile = .FileName
                savcal()
            End If
        End With
    End Sub

    Private Sub ButCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCom.Click
        'Set Port Selections
        comstr = "COM" & LTrim(Str(compt))
        ' The port is closed before PortName is set below, because SerialPort does not allow
        ' PortName to change while the port is open.
        COMport.Close()
        COMport.Dispose()
        ' Builds a prompt list such as "COM1, COM3, ", with a trailing separator after each name.
        serports = ""
        For Each sport As String In My.Computer.Ports.SerialPortNames
            serports = serports & sport & ", "
        Next
        COMport.ReadBufferSize = 64
        compts = InputBox("Currently using: " & comstr & "." & vbCr & "Available Ports: " & serports, "Enter New Com Port #", compt, 5, 5)
        ' Cancel or an empty answer calls End, which stops the whole program at once rather than
        ' keeping the old port.
        If compts = "" Then End


        ' Val reads leading digits, so "5x" gives 5 and COM5, and text with no digits gives 0 and
        ' COM0.
        compt = CInt(Val(compts))
        comstr = "COM" & LTrim(Str(compt))
        COMport.PortName = comstr
        ' Cancel, an empty or a non-numeric answer keeps the baud rate.
        tempstr = InputBox("Currently using: " & Str(compBR) & ". Enter Baud Rate." & vbCr & "Typically: 19200, 38400", "Enter New Baud Rate", compBR, 5, 5)
        If Val(tempstr) > 0 Then compBR = Val(tempstr)
        COMport.BaudRate = compBR
        Try
            COMport.Open()
        Catch ex As Exception
            serports = ""
            For Each sport As String In My.Computer.Ports.SerialPortNames
                serports = serports & sport & ", "
            Next
            ' The list is rebuilt before the retry. The prompt offers 1 as the default, and compBR
            ' is kept for the second attempt.
            compts = InputBox(comstr & " Does Not Exist or is being used by another application." & vbCr & "Available Ports: " & serports, "Enter New Com Port #", 1, 5, 5)
            If compts = "" Then End
            compt = CInt(Val(compts))
            comstr = "COM" & LTrim(Str(compt))
            COMport.PortName = comstr
            ' A second failure is reported and leaves the port closed.
            Try
                COMport.Open()
            Catch ex2 As Exception
                MsgBox(comstr & " could not be opened:" & vbCr & ex2.Message)
            End Try
        End Try
        ' The boxes show the port and rate that were tried, even if the second open failed.
        TBBaud.Text = compBR
        PortBox.Text = compt
        ' Invoke runs Display on the form's thread once the new settings are in place.
        Me.Invoke(New MethodInvoker(AddressOf Display))
    End Sub

    Private Sub f3d_ex3dg() Handles f3d.ex3dg
        ' The f3d event acts like a press of But3D, so it toggles the 3-D window.
        But3D.PerformClick()
    End Sub

    Private Sub f3d_thi() Handles f3d.thi
        gth = gth + 0.1
    End Sub

    Private Sub f3d_thd() Handles f3d.thd
        gth = gth - 0.1
    End Sub

    Private Sub f3d_phi() Handles f3d.phi
        gph = gph + 0.1
    End Sub

    Private Sub f3d_phd() Handles f3d.phd
        gph = gph - 0.1
    End Sub

    Private Sub f3d_zd() Handles f3d.zd
        gf = gf - 1
        ' At 1, a decrease leaves gf at 1.
        If (gf < 1) Then gf = 1
    End Sub

    Private Sub f3d_zi() Handles f3d.zi
        gf = gf + 1
    End Sub

    Private Sub fcal_Ex() Handles fcal.Ex
        CalBut.PerformClick()
    End Sub

    Private Sub fcal_ab() Handles fcal.ab
        fcal.Hide()
    End Sub

    Private Sub f3d_clr() Handles f3d.clr
        ' Both bounds are inclusive, so g is cleared over (gxs+1) by (gys+1) cells.
        For i = 0 To gxs 'col
            For j = 0 To gys 'row
                g(i, j) = 0
            Next
        Next

    End Sub

    Private Sub But3D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But3D.Click
        If (f3d.Visible = True) Then
            f3d.Hide()
            ' gon is kept in step with whether f3d is showing.
            gon = False
        Else
            f3d.Show()
            gon = True
            ' List indexes are zero-based, so the first entry maps to axis column 1.
            gcx = LBx.SelectedIndex + 1
            ' When a list has no selection, SelectedIndex is -1, so the column becomes 0.
            gcy = LBy.SelectedIndex + 1
            gcz = LBz.SelectedIndex + 1
        End If
    End Sub
    Private Sub f3d_sav() Handles f3d.sav
        tempstr = InputBox("Current 3D Save File: " & file3d, "Enter New 3D Graph Data Filename ", file3d)
        ' Cancel or an empty name saves nothing.
        If tempstr = "" Then Exit Sub
        file3d = tempstr
        ' Unit 3 is closed first in case an earlier save left it open; Output mode then replaces
        ' any existing file.
        FileClose(3)

        FileOpen(3, file3d, OpenMode.Output)

        WriteLine(3, "Contoso Labs DAQ 3-D Data File    Opened: " & Now())
        WriteLine(3)
        WriteLine(3, "X Axis:", analabel(gcx))
        WriteLine(3, "Y Axis:", analabel(gcy))
        WriteLine(3, "Z Axis:", analabel(gcz))
        WriteLine(3)
        ' Rows are written from gys down to 0, so the highest Y comes first. Each row starts with
        ' j*anamax(gcy)/gys; with gys=10 and anamax=50, row 5 is labelled 25, followed by gxs+1
        ' grid values.
        For j = gys To 0 Step -1
            Write(3, j * anamax(gcy) / gys)
            For i = 0 To gxs
                Write(3, g(i, j))
            Next
            WriteLine(3)
        Next
        Write(3)
        ' The last line gives each column's X value, i*anamax(gcx)/gxs; with gxs=20 and
        ' anamax=100, column 4 is 20.
        For i = 0 To gxs
            Write(3, i * anamax(gcx) / gxs)
        Next
        WriteLine(3)
        FileClose(3)

    End Sub

    Private Sub FSBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FSBut.Click
        Dim Cmd As String
        ' FSON and the button text record whether the scale port is open.
        If FSON = True Then
            FSCOMport.Close()
            FSON = False
            FSBut.Text = "Fuel Scale"
        Else
            Cmd = ("COM" & LTrim(Str(FScompt)))
            ' Cancel, or an empty or non-numeric baud rate, leaves the scale off.
            compts = InputBox("Current Port: " & Cmd & vbCr & "Available Ports: " & serports, "Enter New Fuel Scale Com Port #", FScompt, 5, 5)
            If compts = "" Then Exit Sub
            FScompt = CInt(Val(compts))
            tempstr = InputBox("Currently using: " & Str(FSBaud) & ". Enter Baud Rate." & vbCr & "Typically: 9600, 19200", "Enter New Baud Rate", FSBaud, 5, 5)
            If Val(tempstr) <= 0 Then Exit Sub
            FSBaud = Val(tempstr)
            Cmd = "COM" & LTrim(Str(FScompt))
            FSCOMport.PortName = Cmd
            FSCOMport.BaudRate = FSBaud
            FSCOMport.ReadBufferSize = 64
            Try
                FSCOMport.Open()
            Catch ex As Exception
                serports = ""
                For Each sport As String In My.Computer.Ports.SerialPortNames
                    serports = serports & sport & ", "
                Next
                ' On the retry, cancelling the port prompt ends the program, unlike the first
                ' prompt, which only returns.
                compts = InputBox(Cmd & " Does Not Exist." & vbCr & "Available Ports: " & serports, "Enter New Fuel Scale Com Port #", 1, 5, 5)
                If compts = "" Then End
                FScompt = CInt(Val(compts))
                tempstr = InputBox("Currently using: " & Str(FSBaud) & ". Enter Baud Rate." & vbCr & "Typically: 9600, 19200", "Enter New Baud Rate", FSBaud, 5, 5)
                If Val(tempstr) <= 0 Then Exit Sub
                FSBaud = Val(tempstr)
                Cmd = "COM" & LTrim(FScompt)
                FSCOMport.PortName = Cmd
                FSCOMport.BaudRate = FSBaud
                ' A second failure is reported and leaves the scale off.
                Try
                    FSCOMport.Open()
                Catch ex2 As Exception
                    MsgBox(Cmd & " could not be opened:" & vbCr & ex2.Message)
                    Exit Sub
                End Try
            End Try
            ' Reached only after one of the two Open calls succeeds.
            FSON = True
            FSBut.Text = "Scale is ON"
        End If
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The new interval is shown in IntBox at once.
        saveInt = AskSamples("Save Interval", "per log record", saveInt)
        IntBox.Text = saveInt
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        skip1 = AskSamples("Display Interval", "between plotted points", skip1)
        Timebox1.Text = Str(skip1)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        skip2 = AskSamples("Display Interval", "between plotted points", skip2)
        Timebox2.Text = Str(skip2)
    End Sub

    ''' <summary>
    ''' Asks for a number of samples. Cancel or an empty answer keeps the current one.
    ''' </summary>
    Private Function AskSamples(ByVal what As String, ByVal use As String, ByVal current As Integer) As Integer
        tempstr = InputBox("Currently using: " & Str(current) & "." & vbCr & "Enter samples " & use & ".", "Enter New " & what, current, 5, 5)
        ' Only an empty answer keeps the current value. Text with no leading digits makes Val
        ' return 0, and that 0 is used.
        If tempstr = "" Then Return current
        Return Val(tempstr)
    End Function

    ''' <summary>
    ''' Saves the settings to CalFile, closes the log and the ports, and closes the main window,
    ''' which ends the program.
    ''' </summary>
    Private Sub butExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExit.Click
        ' The settings are saved while the ports and log are still open.
        savcal()
        quit = True 'the receive code stops reading
        ' Unit 2 is the log file that the receive code writes to.
        FileClose(2)
        COMport.Close()
        FSCOMport.Close()
        Close()
    End Sub

    Private Sub DAQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
