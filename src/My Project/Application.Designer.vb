Namespace My

    ' The start: Main comes from MyType WindowsForms, which runs this application with DAQ as its
    ' main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.DAQMonitor.DAQ()
        End Sub
    End Class

End Namespace
