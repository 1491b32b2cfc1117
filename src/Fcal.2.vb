Partial Public Class Fcal
    Inherits System.Windows.Forms.Form

    ' Window to set program calibration values

    Friend WithEvents TextBox95 As TextBox
    Friend WithEvents TextBox96 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents CheckBox16 As CheckBox
    ''' <summary>
    ''' ButAbort, ButEx, Button1 and Button2 must stay declared WithEvents, or the Handles clauses
    ''' below will not compile.
    ''' </summary>
    Friend WithEvents ButAbort As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ButEx As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents CBHS As CheckBox
    ''' <summary>
    ''' Channels 17 to 24 each declare one CheckBox and six TextBoxes in the same order.
    ''' </summary>
    Friend WithEvents CheckBox17 As CheckBox
    Friend WithEvents P17 As TextBox
    Friend WithEvents O17 As TextBox
    Friend WithEvents I17 As TextBox
    Friend WithEvents U17 As TextBox
    Friend WithEvents Y17 As TextBox
    Friend WithEvents T17 As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents P18 As TextBox
    Friend WithEvents O18 As TextBox
    Friend WithEvents I18 As TextBox
    Friend WithEvents U18 As TextBox
    Friend WithEvents Y18 As TextBox
    Friend WithEvents T18 As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents P19 As TextBox
    Friend WithEvents O19 As TextBox
    Friend WithEvents I19 As TextBox
    Friend WithEvents U19 As TextBox
    Friend WithEvents Y19 As TextBox
    Friend WithEvents T19 As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents P20 As TextBox
    Friend WithEvents O20 As TextBox
    Friend WithEvents I20 As TextBox
    Friend WithEvents U20 As TextBox
    Friend WithEvents Y20 As TextBox
    Friend WithEvents T20 As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents P21 As TextBox
    Friend WithEvents O21 As TextBox
    Friend WithEvents I21 As TextBox
    Friend WithEvents U21 As TextBox
    Friend WithEvents Y21 As TextBox
    Friend WithEvents T21 As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents P22 As TextBox
    Friend WithEvents O22 As TextBox
    Friend WithEvents I22 As TextBox
    Friend WithEvents U22 As TextBox
    Friend WithEvents Y22 As TextBox
    Friend WithEvents T22 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents P23 As TextBox
    Friend WithEvents O23 As TextBox
    Friend WithEvents I23 As TextBox
    Friend WithEvents U23 As TextBox
    Friend WithEvents Y23 As TextBox
    Friend WithEvents T23 As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents P24 As TextBox
    Friend WithEvents O24 As TextBox
    Friend WithEvents I24 As TextBox
    Friend WithEvents U24 As TextBox
    Friend WithEvents Y24 As TextBox
    Friend WithEvents T24 As TextBox
    Friend WithEvents Label36 As Label

    ''' <summary>
    ''' These delegates take no arguments, so a handler gets neither the sender nor any values and
    ''' must read the Friend controls on this form itself.
    ''' </summary>
    Public Delegate Sub ExEventHandler()
    Public Delegate Sub LdEventHandler()
    Public Delegate Sub SavEventHandler()
    Public Delegate Sub abEventHandler()

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so each button has no effect until the
    ''' owning screen subscribes.
    ''' </summary>
    Public Event Ex As ExEventHandler
    ''' <summary>
    ''' The click handler only raises Ex, so the window never closes or hides itself; that is left
    ''' to the subscriber.
    ''' </summary>
    Private Sub ButEx_Click(sender As Object, e As EventArgs) Handles ButEx.Click

        RaiseEvent Ex()
    End Sub
    ''' <summary>
    ''' ButAbort only raises ab; the form itself does not stop or undo anything when calibration is
    ''' cancelled.
    ''' </summary>
    Public Event ab As abEventHandler
    Private Sub ButAbort_Click(sender As Object, e As EventArgs) Handles ButAbort.Click

        RaiseEvent ab()   'Raise Event cancels calibration
    End Sub

    Private Sub Fcal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Button1 raises Ld for loading calibration data, even though its name gives no hint of it.
    ''' </summary>
    Public Event Ld As LdEventHandler
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        RaiseEvent Ld()

    End Sub

    ''' <summary>
    ''' Button2 raises Sav for saving, so renaming either button means updating its Handles clause.
    ''' </summary>
    Public Event Sav As SavEventHandler
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        RaiseEvent Sav()

    End Sub
End Class
