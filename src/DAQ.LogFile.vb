Option Explicit On
Partial Public Class DAQ
    Inherits System.Windows.Forms.Form

    Private Sub ButLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButLog.Click
        Dim sfd As New SaveFileDialog()
        Dim result As DialogResult
        Dim fname As String
        Dim file As System.IO.FileInfo

        With sfd
            .FileName = SaveFile
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "Save Data File"
            result = .ShowDialog()
            ' On Cancel the log goes on as it is.
            If result = DialogResult.OK Then
                SaveFile = .FileName
            Else
                Exit Sub
            End If
        End With

        ' The log is closed first, as an open file cannot be renamed to its backup.
        FileClose(2)
        If System.IO.File.Exists(SaveFile) Then
            file = New System.IO.FileInfo(SaveFile)
            ' Backup existing file
            fname = file.DirectoryName()
            tempstr = file.Name
            If InStr(tempstr, ".") Then
                ' Cuts at the last dot, so "run.1.csv" backs up as "run.1BAK.CSV".
                tempstr = Mid(tempstr, 1, InStrRev(tempstr, ".") - 1) & "BAK.CSV"
            Else
                tempstr = tempstr & "BAK.CSV"
            End If
            ' RenameFile fails if the target exists, so an older backup is deleted first.
            If System.IO.File.Exists(fname & "\" & tempstr) Then
                My.Computer.FileSystem.DeleteFile(fname & "\" & tempstr)
            End If
            ' RenameFile takes a bare name, so the backup stays in the same folder.
            My.Computer.FileSystem.RenameFile(SaveFile, tempstr)
        End If

        FileOpen(2, SaveFile, OpenMode.Output)
        WriteLine(2, "Northwind Instruments DAQ Log Version: " & ver & "    Opened: " & Now())
        Write(2, "Time (s)")
        ' anaon and analabel are read at indices 1 to anach.
        For i = 1 To anach
            If anaon(i) Then Write(2, analabel(i))
        Next
        WriteLine(2, "Weight (g)")
        WriteLine(2, " ")
        LogBox.Text = SaveFile
    End Sub

End Class
