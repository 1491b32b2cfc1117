Imports System.IO.Ports
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Security.Permissions

Partial Public Class DAQ
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' The same button toggles the calibration dialog. When the dialog is hidden, this fills it
    ''' from the channel arrays and shows it. When it is showing, this reads every field back, hides
    ''' it, and pushes labels and ranges into the captions, charts and selection lists.
    ''' </summary>
    Private Sub CalBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalBut.Click

        ' Visible alone picks the branch. A shown dialog is read back and hidden, and a hidden one
        ' is refilled from the arrays and shown. If the dialog is hidden by any other route, its
        ' edits are never read back, and the next click overwrites them with the stored values.
        If fcal.Visible = True Then


            ' Snapshot the on/off flags before any are overwritten. The loop after the dialog is
            ' hidden compares against this copy to decide whether the log header must be
            ' rewritten, so this copy must stay ahead of the first anaon assignment.
            For i = 1 To anach
                ' The snapshot runs only to anach, while the reads below always cover the fixed 24
                ' channels. A flag changed on a channel above anach is still stored, but the
                ' header loop never compares it, so it cannot start a new header.
                OldOn(i) = anaon(i)
            Next i

            ' Channels 1 to 16 map to dialog fields by a fixed offset. For channel n the label is
            ' TextBox n, factor TextBox(33-n), offset TextBox(49-n), min TextBox(65-n), max
            ' TextBox(81-n) and filter TextBox(97-n). Channel 1 thus uses 1, 32, 48, 64, 80, 96,
            ' and channel 16 uses 16, 17, 33, 49, 65, 81.
            analabel(1) = fcal.TextBox1.Text
            ' Val reads only the leading number and always takes a period as the decimal point.
            ' Blank or non-numeric text becomes 0, and "1,5" becomes 1. Nothing here rejects such
            ' input.
            anafact(1) = Val(fcal.TextBox32.Text)
            ' Each numeric field is parsed on its own. Nothing here compares min with max, so a
            ' minimum typed above the maximum is stored as entered. It is later given straight to
            ' the chart axes when that channel is selected.
            anaofs(1) = Val(fcal.TextBox48.Text)
            anamin(1) = Val(fcal.TextBox64.Text)
            anamax(1) = Val(fcal.TextBox80.Text)
            ' The filter value is stored unclamped at this point. A typed 1.5 stays 1.5 until the
            ' loop after Hide cuts it to 0.99, so any code between here and that loop sees the raw
            ' value.
            anafilt(1) = Val(fcal.TextBox96.Text)

            ' Each checkbox maps to exactly one flag, and the If/Else leaves anaon(1) equal to the
            ' Checked state. This overwrite is why the OldOn copy has to be taken first.
            If fcal.CheckBox1.Checked Then
                anaon(1) = True
            Else
                anaon(1) = False
            End If

            ' Channel 2 follows the same offset rule: label TextBox2, factor TextBox31, offset
            ' TextBox47, min TextBox63, max TextBox79 and filter TextBox95.
            analabel(2) = fcal.TextBox2.Text
            anafact(2) = Val(fcal.TextBox31.Text)
            anaofs(2) = Val(fcal.TextBox47.Text)
            anamin(2) = Val(fcal.TextBox63.Text)
            anamax(2) = Val(fcal.TextBox79.Text)
            anafilt(2) = Val(fcal.TextBox95.Text)
            If fcal.CheckBox2.Checked Then
                anaon(2) = True
            Else
                anaon(2) = False
            End If

            analabel(3) = fcal.TextBox3.Text
            anafact(3) = Val(fcal.TextBox30.Text)
            anaofs(3) = Val(fcal.TextBox46.Text)
            anamin(3) = Val(fcal.TextBox62.Text)
            anamax(3) = Val(fcal.TextBox78.Text)
            anafilt(3) = Val(fcal.TextBox94.Text)
            If fcal.CheckBox3.Checked Then
                anaon(3) = True
            Else
                anaon(3) = False
            End If

            analabel(4) = fcal.TextBox4.Text
            anafact(4) = Val(fcal.TextBox29.Text)
            anaofs(4) = Val(fcal.TextBox45.Text)
            anamin(4) = Val(fcal.TextBox61.Text)
            anamax(4) = Val(fcal.TextBox77.Text)
            anafilt(4) = Val(fcal.TextBox93.Text)
            If fcal.CheckBox4.Checked Then
                anaon(4) = True
            Else
                anaon(4) = False
            End If

            analabel(5) = fcal.TextBox5.Text
            anafact(5) = Val(fcal.TextBox28.Text)
            anaofs(5) = Val(fcal.TextBox44.Text)
            anamin(5) = Val(fcal.TextBox60.Text)
            anamax(5) = Val(fcal.TextBox76.Text)
            anafilt(5) = Val(fcal.TextBox92.Text)
            If fcal.CheckBox5.Checked Then
                anaon(5) = True
            Else
                anaon(5) = False
            End If

            analabel(6) = fcal.TextBox6.Text
            anafact(6) = Val(fcal.TextBox27.Text)
            anaofs(6) = Val(fcal.TextBox43.Text)
            anamin(6) = Val(fcal.TextBox59.Text)
            anamax(6) = Val(fcal.TextBox75.Text)
            anafilt(6) = Val(fcal.TextBox91.Text)
            If fcal.CheckBox6.Checked Then
                anaon(6) = True
            Else
                anaon(6) = False
            End If

            analabel(7) = fcal.TextBox7.Text
            anafact(7) = Val(fcal.TextBox26.Text)
            anaofs(7) = Val(fcal.TextBox42.Text)
            anamin(7) = Val(fcal.TextBox58.Text)
            anamax(7) = Val(fcal.TextBox74.Text)
            anafilt(7) = Val(fcal.TextBox90.Text)
            If fcal.CheckBox7.Checked Then
                anaon(7) = True
            Else
                anaon(7) = False
            End If

            ' Channels 8 and 9 sit on either side of the midpoint: channel 8 takes its factor from
            ' TextBox25 and channel 9 from TextBox24. A block copied from one channel to another
            ' must have all five numeric fields renumbered, not just the label.
            analabel(8) = fcal.TextBox8.Text
            anafact(8) = Val(fcal.TextBox25.Text)
            anaofs(8) = Val(fcal.TextBox41.Text)
            anamin(8) = Val(fcal.TextBox57.Text)
            anamax(8) = Val(fcal.TextBox73.Text)
            anafilt(8) = Val(fcal.TextBox89.Text)
            If fcal.CheckBox8.Checked Then
                anaon(8) = True
            Else
                anaon(8) = False
            End If

            analabel(9) = fcal.TextBox9.Text
            anafact(9) = Val(fcal.TextBox24.Text)
            anaofs(9) = Val(fcal.TextBox40.Text)
            anamin(9) = Val(fcal.TextBox56.Text)
            anamax(9) = Val(fcal.TextBox72.Text)
            anafilt(9) = Val(fcal.TextBox88.Text)
            If fcal.CheckBox9.Checked Then
                anaon(9) = True
            Else
                anaon(9) = False
            End If

            analabel(10) = fcal.TextBox10.Text
            anafact(10) = Val(fcal.TextBox23.Text)
            anaofs(10) = Val(fcal.TextBox39.Text)
            anamin(10) = Val(fcal.TextBox55.Text)
            anamax(10) = Val(fcal.TextBox71.Text)
            anafilt(10) = Val(fcal.TextBox87.Text)
            If fcal.CheckBox10.Checked Then
                anaon(10) = True
            Else
                anaon(10) = False
            End If

            analabel(11) = fcal.TextBox11.Text
            anafact(11) = Val(fcal.TextBox22.Text)
            anaofs(11) = Val(fcal.TextBox38.Text)
            anamin(11) = Val(fcal.TextBox54.Text)
            anamax(11) = Val(fcal.TextBox70.Text)
            anafilt(11) = Val(fcal.TextBox86.Text)
            If fcal.CheckBox11.Checked Then
                anaon(11) = True
            Else
                anaon(11) = False
            End If

            ' Channel 12 reads TextBox12, 21, 37, 53, 69 and 85. Each column of fields counts down
            ' as the label counts up.
            analabel(12) = fcal.TextBox12.Text
            anafact(12) = Val(fcal.TextBox21.Text)
            anaofs(12) = Val(fcal.TextBox37.Text)
            anamin(12) = Val(fcal.TextBox53.Text)
            anamax(12) = Val(fcal.TextBox69.Text)
            anafilt(12) = Val(fcal.TextBox85.Text)
            If fcal.CheckBox12.Checked Then
                anaon(12) = True
            Else
                anaon(12) = False
            End If

            analabel(13) = fcal.TextBox13.Text
            anafact(13) = Val(fcal.TextBox20.Text)
            anaofs(13) = Val(fcal.TextBox36.Text)
            anamin(13) = Val(fcal.TextBox52.Text)
            anamax(13) = Val(fcal.TextBox68.Text)
            anafilt(13) = Val(fcal.TextBox84.Text)
            If fcal.CheckBox13.Checked Then
                anaon(13) = True
            Else
                anaon(13) = False
            End If

            analabel(14) = fcal.TextBox14.Text
            anafact(14) = Val(fcal.TextBox19.Text)
            anaofs(14) = Val(fcal.TextBox35.Text)
            anamin(14) = Val(fcal.TextBox51.Text)
            anamax(14) = Val(fcal.TextBox67.Text)
            anafilt(14) = Val(fcal.TextBox83.Text)
            If fcal.CheckBox14.Checked Then
                anaon(14) = True
            Else
                anaon(14) = False
            End If

            analabel(15) = fcal.TextBox15.Text
            anafact(15) = Val(fcal.TextBox18.Text)
            anaofs(15) = Val(fcal.TextBox34.Text)
            anamin(15) = Val(fcal.TextBox50.Text)
            anamax(15) = Val(fcal.TextBox66.Text)
            anafilt(15) = Val(fcal.TextBox82.Text)
            If fcal.CheckBox15.Checked Then
                anaon(15) = True
            Else
                anaon(15) = False
            End If

            ' Channel 16 is where the label column and the factor column meet in the numbering:
            ' label TextBox16, factor TextBox17. Its offset, min, max and filter fields,
            ' TextBox33, 49, 65 and 81, likewise sit one past the end of the previous column.
            analabel(16) = fcal.TextBox16.Text
            anafact(16) = Val(fcal.TextBox17.Text)
            anaofs(16) = Val(fcal.TextBox33.Text)
            anamin(16) = Val(fcal.TextBox49.Text)
            anamax(16) = Val(fcal.TextBox65.Text)
            anafilt(16) = Val(fcal.TextBox81.Text)
            If fcal.CheckBox16.Checked Then
                anaon(16) = True
            Else
                anaon(16) = False
            End If

            analabel(17) = fcal.T17.Text
            anafact(17) = Val(fcal.Y17.Text)
            anaofs(17) = Val(fcal.U17.Text)
            anamin(17) = Val(fcal.I17.Text)
            anamax(17) = Val(fcal.O17.Text)
            anafilt(17) = Val(fcal.P17.Text)
            If fcal.CheckBox17.Checked Then
                anaon(17) = True
            Else
                anaon(17) = False
            End If

            analabel(18) = fcal.T18.Text
            anafact(18) = Val(fcal.Y18.Text)
            anaofs(18) = Val(fcal.U18.Text)
            anamin(18) = Val(fcal.I18.Text)
            anamax(18) = Val(fcal.O18.Text)
            anafilt(18) = Val(fcal.P18.Text)
            If fcal.CheckBox18.Checked Then
                anaon(18) = True
            Else
                anaon(18) = False
            End If

            analabel(19) = fcal.T19.Text
            anafact(19) = Val(fcal.Y19.Text)
            anaofs(19) = Val(fcal.U19.Text)
            anamin(19) = Val(fcal.I19.Text)
            anamax(19) = Val(fcal.O19.Text)
            anafilt(19) = Val(fcal.P19.Text)
            If fcal.CheckBox19.Checked Then
                anaon(19) = True
            Else
                anaon(19) = False
            End If

            analabel(20) = fcal.T20.Text
            anafact(20) = Val(fcal.Y20.Text)
            anaofs(20) = Val(fcal.U20.Text)
            anamin(20) = Val(fcal.I20.Text)
            anamax(20) = Val(fcal.O20.Text)
            anafilt(20) = Val(fcal.P20.Text)
            If fcal.CheckBox20.Checked Then
                anaon(20) = True
            Else
                anaon(20) = False
            End If

            analabel(21) = fcal.T21.Text
            anafact(21) = Val(fcal.Y21.Text)
            anaofs(21) = Val(fcal.U21.Text)
            anamin(21) = Val(fcal.I21.Text)
            anamax(21) = Val(fcal.O21.Text)
            anafilt(21) = Val(fcal.P21.Text)
            If fcal.CheckBox21.Checked Then
                anaon(21) = True
            Else
                anaon(21) = False
            End If

            analabel(22) = fcal.T22.Text
            anafact(22) = Val(fcal.Y22.Text)
            anaofs(22) = Val(fcal.U22.Text)
            anamin(22) = Val(fcal.I22.Text)
            anamax(22) = Val(fcal.O22.Text)
            anafilt(22) = Val(fcal.P22.Text)
            If fcal.CheckBox22.Checked Then
                anaon(22) = True
            Else
                anaon(22) = False
            End If

            analabel(23) = fcal.T23.Text
            anafact(23) = Val(fcal.Y23.Text)
            anaofs(23) = Val(fcal.U23.Text)
            anamin(23) = Val(fcal.I23.Text)
            anamax(23) = Val(fcal.O23.Text)
            anafilt(23) = Val(fcal.P23.Text)
            If fcal.CheckBox23.Checked Then
                anaon(23) = True
            Else
                anaon(23) = False
            End If

            analabel(24) = fcal.T24.Text
            anafact(24) = Val(fcal.Y24.Text)
            anaofs(24) = Val(fcal.U24.Text)
            anamin(24) = Val(fcal.I24.Text)
            anamax(24) = Val(fcal.O24.Text)
            anafilt(24) = Val(fcal.P24.Text)
            If fcal.CheckBox24.Checked Then
                anaon(24) = True
            Else
                anaon(24) = False
            End If

            ' Captions are refreshed for all 24 channels, whether or not a channel is enabled and
            ' whether or not it lies below anach. Joining with an empty string turns a label that
            ' is Nothing into an empty string before it reaches the caption.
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
            ' Channels 13 to 24 write to the L-prefixed captions, whose number matches the
            ' channel.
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

            ' HS round-trips through CBHS; the other branch copies it back into the checkbox when
            ' the dialog is reopened.
            HS = fcal.CBHS.Checked
            ' Hide comes only after every field has been read, because the arrays above are filled
            ' from the dialog controls. It also comes before the header and chart updates. If a
            ' later step throws, the dialog is already hidden, so the next click refills it from
            ' the arrays instead of applying again.
            fcal.Hide()

            ' The flag is reset on every apply, so only changes made by this apply count. A true
            ' value left from an earlier apply cannot trigger a second header.
            reHeader = False
            For i = 1 To anach
                ' The filter value is clamped to the range 0 to 0.99 only after parsing: 1.5 is
                ' stored as 0.99 and -0.2 as 0. The text boxes keep what was typed until the
                ' dialog is refilled on the next opening.
                If anafilt(i) < 0 Then
                    anafilt(i) = 0.0
                End If
                If anafilt(i) > 0.99 Then
                    anafilt(i) = 0.99
                End If
                ' Only a change in the set of enabled channels starts a new header. Renaming a
                ' channel that stays enabled, or changing its factor, offset or range, does not.
                If anaon(i) <> OldOn(i) Then
                    reHeader = True
                End If
            Next i

            ' The header is written to file number 2 at its current write position, so earlier
            ' rows and headers stay above it. A single file can therefore hold several header
            ' sections, one for each change in the set of enabled channels.
            If reHeader = True Then
                ' Write and WriteLine are the Visual Basic file functions on file number 2, which
                ' must already be open for output. Write emits comma-separated quoted fields, and
                ' WriteLine ends the record.
                Write(2, "Time (s)")
                ' Columns follow ascending channel number and include only enabled channels, so
                ' the column layout shifts whenever a flag changes.
                For i = 1 To anach
                    If anaon(i) Then
                        ' Write quotes each string, so a label that contains a comma still takes
                        ' up one column.
                        Write(2, analabel(i))
                    End If
                Next i
                ' Weight (g) is always the last column and closes the header row.
                WriteLine(2, "Weight (g)")
                ' WriteLine with an empty string writes one more record holding only an empty
                ' quoted field. One extra line therefore follows the header row before any data.
                WriteLine(2, "")
            End If

            ' SelectedIndex is zero-based and channels are one-based, hence the +1. Chart2 takes
            ' its Y axis from ListBox1 and its X axis from ListBox2.
            y1.Text = analabel(ListBox1.SelectedIndex + 1)
            ' With no selection, SelectedIndex is -1 and element 0 of the arrays is read. The same
            ' holds for every list lookup below.
            X1.Text = analabel(ListBox2.SelectedIndex + 1)

            ' Worked example: ListBox2 at index 2 selects channel 3, so the X axis runs from
            ' anamin(3) to anamax(3). These are the values just read back from the dialog for that
            ' channel.
            Chart2.ChartAreas(0).AxisX.Minimum = anamin(ListBox2.SelectedIndex + 1)
            Chart2.ChartAreas(0).AxisX.Maximum = anamax(ListBox2.SelectedIndex + 1)

            Chart2.ChartAreas(0).AxisY.Minimum = anamin(ListBox1.SelectedIndex + 1)
            Chart2.ChartAreas(0).AxisY.Maximum = anamax(ListBox1.SelectedIndex + 1)
            ' Only the X axis gets a fixed interval, the range split into five steps; min 0 and
            ' max 100 give ticks every 20.
            Chart2.ChartAreas(0).AxisX.Interval = (anamax(ListBox2.SelectedIndex + 1) - anamin(ListBox2.SelectedIndex + 1)) / 5.0

            ' Chart3 pairs the lists the other way round from Chart2: ListBox4 drives Y and
            ' ListBox3 drives X.
            Y2.Text = analabel(ListBox4.SelectedIndex + 1)
            ' X2 and Y2 name Chart3's axes in the same way that X1 and y1 name Chart2's.
            X2.Text = analabel(ListBox3.SelectedIndex + 1)

            ' Chart3 repeats the Chart2 steps with its own pair of lists. Nothing links the
            ' selections of the four lists, so the two charts can show different channels.
            Chart3.ChartAreas(0).AxisX.Minimum = anamin(ListBox3.SelectedIndex + 1)
            Chart3.ChartAreas(0).AxisX.Maximum = anamax(ListBox3.SelectedIndex + 1)

            Chart3.ChartAreas(0).AxisY.Minimum = anamin(ListBox4.SelectedIndex + 1)
            Chart3.ChartAreas(0).AxisY.Maximum = anamax(ListBox4.SelectedIndex + 1)
            ' Worked example: a channel range of -10 to 40 gives (40 - (-10)) / 5 = 10, so
            ' Chart3's X ticks fall every 10.
            Chart3.ChartAreas(0).AxisX.Interval = (anamax(ListBox3.SelectedIndex + 1) - anamin(ListBox3.SelectedIndex + 1)) / 5.0

            ' Items are replaced by index rather than cleared and re-added, so each list must
            ' already hold at least anach entries or the assignment throws. The number of entries
            ' in each list stays the same.
            For i = 1 To anach
                ' Writing channel i to item i - 1 keeps every list in channel order, which the
                ' SelectedIndex + 1 lookups above rely on. The axis titles and ranges were already
                ' set from the selections before these item texts changed.
                ListBox1.Items(i - 1) = (analabel(i))
                ListBox2.Items(i - 1) = (analabel(i))
                ListBox3.Items(i - 1) = (analabel(i))
                ListBox4.Items(i - 1) = (analabel(i))
                ' LBx, LBy and LBz receive the same channel names as the four chart lists. This
                ' handler does not set what they drive.
                LBx.Items(i - 1) = (analabel(i))
                LBy.Items(i - 1) = (analabel(i))
                LBz.Items(i - 1) = (analabel(i))
            Next i

        Else
            ' The dialog is shown first and then filled; whatever these fields hold is what the
            ' apply branch reads back on the next click.
            fcal.Text = "Calibration File: " & CalFile
            ' Show is modeless: this handler returns right after filling the fields, and the main
            ' form keeps running while the dialog is open. Edits take effect only on the next
            ' click of the same button, and the title shows the current CalFile.
            fcal.Show()

            fcal.TextBox1.Text = analabel(1)
            ' The numbers are assigned to Text by implicit conversion to String, and the apply
            ' branch parses them back with Val.
            fcal.TextBox32.Text = anafact(1)
            fcal.TextBox48.Text = anaofs(1)
            fcal.TextBox64.Text = anamin(1)
            fcal.TextBox80.Text = anamax(1)
            ' The filter shown is the value clamped on the last apply, so an earlier entry of 1.5
            ' reappears as 0.99 and a negative one as 0.
            fcal.TextBox96.Text = anafilt(1)
            ' Clearing and then setting leaves Checked equal to anaon(1). A box that was ticked
            ' when the dialog was last hidden is shown unticked if its channel is disabled.
            fcal.CheckBox1.Checked = False
            If anaon(1) Then
                fcal.CheckBox1.Checked = True
            End If

            ' This fill mapping has to mirror the apply branch field for field. If a TextBox
            ' number changes in only one branch, values are read back into a different channel or
            ' field.
            fcal.TextBox2.Text = analabel(2)
            fcal.TextBox31.Text = anafact(2)
            fcal.TextBox47.Text = anaofs(2)
            fcal.TextBox63.Text = anamin(2)
            fcal.TextBox79.Text = anamax(2)
            fcal.TextBox95.Text = anafilt(2)
            fcal.CheckBox2.Checked = False
            If anaon(2) Then
                fcal.CheckBox2.Checked = True
            End If

            fcal.TextBox3.Text = analabel(3)
            fcal.TextBox30.Text = anafact(3)
            fcal.TextBox46.Text = anaofs(3)
            fcal.TextBox62.Text = anamin(3)
            fcal.TextBox78.Text = anamax(3)
            fcal.TextBox94.Text = anafilt(3)
            fcal.CheckBox3.Checked = False
            If anaon(3) Then
                fcal.CheckBox3.Checked = True
            End If

            fcal.TextBox4.Text = analabel(4)
            fcal.TextBox29.Text = anafact(4)
            fcal.TextBox45.Text = anaofs(4)
            fcal.TextBox61.Text = anamin(4)
            fcal.TextBox77.Text = anamax(4)
            fcal.TextBox93.Text = anafilt(4)
            fcal.CheckBox4.Checked = False
            If anaon(4) Then
                fcal.CheckBox4.Checked = True
            End If

            fcal.TextBox5.Text = analabel(5)
            fcal.TextBox28.Text = anafact(5)
            fcal.TextBox44.Text = anaofs(5)
            fcal.TextBox60.Text = anamin(5)
            fcal.TextBox76.Text = anamax(5)
            fcal.TextBox92.Text = anafilt(5)
            fcal.CheckBox5.Checked = False
            If anaon(5) Then
                fcal.CheckBox5.Checked = True
            End If

            fcal.TextBox6.Text = analabel(6)
            fcal.TextBox27.Text = anafact(6)
            fcal.TextBox43.Text = anaofs(6)
            fcal.TextBox59.Text = anamin(6)
            fcal.TextBox75.Text = anamax(6)
            fcal.TextBox91.Text = anafilt(6)
            fcal.CheckBox6.Checked = False
            If anaon(6) Then
                fcal.CheckBox6.Checked = True
            End If

            fcal.TextBox7.Text = analabel(7)
            fcal.TextBox26.Text = anafact(7)
            fcal.TextBox42.Text = anaofs(7)
            fcal.TextBox58.Text = anamin(7)
            fcal.TextBox74.Text = anamax(7)
            fcal.TextBox90.Text = anafilt(7)
            fcal.CheckBox7.Checked = False
            If anaon(7) Then
                fcal.CheckBox7.Checked = True
            End If

            fcal.TextBox8.Text = analabel(8)
            fcal.TextBox25.Text = anafact(8)
            fcal.TextBox41.Text = anaofs(8)
            fcal.TextBox57.Text = anamin(8)
            fcal.TextBox73.Text = anamax(8)
            fcal.TextBox89.Text = anafilt(8)
            fcal.CheckBox8.Checked = False
            If anaon(8) Then
                fcal.CheckBox8.Checked = True
            End If

            fcal.TextBox9.Text = analabel(9)
            fcal.TextBox24.Text = anafact(9)
            fcal.TextBox40.Text = anaofs(9)
            fcal.TextBox56.Text = anamin(9)
            fcal.TextBox72.Text = anamax(9)
            fcal.TextBox88.Text = anafilt(9)
            fcal.CheckBox9.Checked = False
            If anaon(9) Then
                fcal.CheckBox9.Checked = True
            End If

            ' Channel 10 fills TextBox10, 23, 39, 55, 71 and 87, the same fields the apply branch
            ' reads for it.
            fcal.TextBox10.Text = analabel(10)
            fcal.TextBox23.Text = anafact(10)
            fcal.TextBox39.Text = anaofs(10)
            fcal.TextBox55.Text = anamin(10)
            fcal.TextBox71.Text = anamax(10)
            fcal.TextBox87.Text = anafilt(10)
            fcal.CheckBox10.Checked = False
            If anaon(10) Then
                fcal.CheckBox10.Checked = True
            End If

            fcal.TextBox11.Text = analabel(11)
            fcal.TextBox22.Text = anafact(11)
            fcal.TextBox38.Text = anaofs(11)
            fcal.TextBox54.Text = anamin(11)
            fcal.TextBox70.Text = anamax(11)
            fcal.TextBox86.Text = anafilt(11)
            fcal.CheckBox11.Checked = False
            If anaon(11) Then
                fcal.CheckBox11.Checked = True
            End If

            fcal.TextBox12.Text = analabel(12)
            fcal.TextBox21.Text = anafact(12)
            fcal.TextBox37.Text = anaofs(12)
            fcal.TextBox53.Text = anamin(12)
            fcal.TextBox69.Text = anamax(12)
            fcal.TextBox85.Text = anafilt(12)
            fcal.CheckBox12.Checked = False
            If anaon(12) Then
                fcal.CheckBox12.Checked = True
            End If

            fcal.TextBox13.Text = analabel(13)
            fcal.TextBox20.Text = anafact(13)
            fcal.TextBox36.Text = anaofs(13)
            fcal.TextBox52.Text = anamin(13)
            fcal.TextBox68.Text = anamax(13)
            fcal.TextBox84.Text = anafilt(13)
            fcal.CheckBox13.Checked = False
            If anaon(13) Then
                fcal.CheckBox13.Checked = True
            End If

            fcal.TextBox14.Text = analabel(14)
            fcal.TextBox19.Text = anafact(14)
            fcal.TextBox35.Text = anaofs(14)
            fcal.TextBox51.Text = anamin(14)
            fcal.TextBox67.Text = anamax(14)
            fcal.TextBox83.Text = anafilt(14)
            fcal.CheckBox14.Checked = False
            If anaon(14) Then
                fcal.CheckBox14.Checked = True
            End If

            fcal.TextBox15.Text = analabel(15)
            fcal.TextBox18.Text = anafact(15)
            fcal.TextBox34.Text = anaofs(15)
            fcal.TextBox50.Text = anamin(15)
            fcal.TextBox66.Text = anamax(15)
            fcal.TextBox82.Text = anafilt(15)
            fcal.CheckBox15.Checked = False
            If anaon(15) Then
                fcal.CheckBox15.Checked = True
            End If

            ' Channel 16 is the last one in the numbered TextBox series; the next block switches
            ' to the suffixed fields.
            fcal.TextBox16.Text = analabel(16)
            fcal.TextBox17.Text = anafact(16)
            fcal.TextBox33.Text = anaofs(16)
            fcal.TextBox49.Text = anamin(16)
            fcal.TextBox65.Text = anamax(16)
            fcal.TextBox81.Text = anafilt(16)
            fcal.CheckBox16.Checked = False
            If anaon(16) Then
                fcal.CheckBox16.Checked = True
            End If

            ' Channels 17 to 24 are filled regardless of anach, matching the fixed count of
            ' channels read in the apply branch.
            fcal.T17.Text = analabel(17)
            fcal.Y17.Text = anafact(17)
            fcal.U17.Text = anaofs(17)
            fcal.I17.Text = anamin(17)
            fcal.O17.Text = anamax(17)
            fcal.P17.Text = anafilt(17)
            fcal.CheckBox17.Checked = False
            If anaon(17) Then
                fcal.CheckBox17.Checked = True
            End If

            fcal.T18.Text = analabel(18)
            fcal.Y18.Text = anafact(18)
            fcal.U18.Text = anaofs(18)
            fcal.I18.Text = anamin(18)
            fcal.O18.Text = anamax(18)
            fcal.P18.Text = anafilt(18)
            fcal.CheckBox18.Checked = False
            If anaon(18) Then
                fcal.CheckBox18.Checked = True
            End If

            fcal.T19.Text = analabel(19)
            fcal.Y19.Text = anafact(19)
            fcal.U19.Text = anaofs(19)
            fcal.I19.Text = anamin(19)
            fcal.O19.Text = anamax(19)
            fcal.P19.Text = anafilt(19)
            fcal.CheckBox19.Checked = False
            If anaon(19) Then
                fcal.CheckBox19.Checked = True
            End If

            fcal.T20.Text = analabel(20)
            fcal.Y20.Text = anafact(20)
            fcal.U20.Text = anaofs(20)
            fcal.I20.Text = anamin(20)
            fcal.O20.Text = anamax(20)
            fcal.P20.Text = anafilt(20)
            fcal.CheckBox20.Checked = False
            If anaon(20) Then
                fcal.CheckBox20.Checked = True
            End If

            fcal.T21.Text = analabel(21)
            fcal.Y21.Text = anafact(21)
            fcal.U21.Text = anaofs(21)
            fcal.I21.Text = anamin(21)
            fcal.O21.Text = anamax(21)
            fcal.P21.Text = anafilt(21)
            fcal.CheckBox21.Checked = False
            If anaon(21) Then
                fcal.CheckBox21.Checked = True
            End If

            fcal.T22.Text = analabel(22)
            fcal.Y22.Text = anafact(22)
            fcal.U22.Text = anaofs(22)
            fcal.I22.Text = anamin(22)
            fcal.O22.Text = anamax(22)
            fcal.P22.Text = anafilt(22)
            fcal.CheckBox22.Checked = False
            If anaon(22) Then
                fcal.CheckBox22.Checked = True
            End If

            fcal.T23.Text = analabel(23)
            fcal.Y23.Text = anafact(23)
            fcal.U23.Text = anaofs(23)
            fcal.I23.Text = anamin(23)
            fcal.O23.Text = anamax(23)
            fcal.P23.Text = anafilt(23)
            fcal.CheckBox23.Checked = False
            If anaon(23) Then
                fcal.CheckBox23.Checked = True
            End If

            ' Channel 24 closes the fixed set. Adding a channel means adding a block here, a block
            ' in the apply branch and a caption assignment, since anach drives none of these
            ' three.
            fcal.T24.Text = analabel(24)
            fcal.Y24.Text = anafact(24)
            fcal.U24.Text = anaofs(24)
            fcal.I24.Text = anamin(24)
            fcal.O24.Text = anamax(24)
            fcal.P24.Text = anafilt(24)
            fcal.CheckBox24.Checked = False
            If anaon(24) Then
                fcal.CheckBox24.Checked = True
            End If

            ' Restores the CBHS state that was captured into HS when the dialog was last applied.
            fcal.CBHS.Checked = HS

        End If
    End Sub

End Class
