Partial Public Class Fcal
    Inherits System.Windows.Forms.Form

    ' Window to set program calibration values

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run before anything touches a control field, because it creates
    ''' every control, sets its position and adds it to Controls. Until then each field is Nothing.
    ''' It also creates ToolTip1 inside the components container.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Label1 to Label16 are the "Ch 1" to "Ch 16" row captions at x=11. Label n sits on the row of
    ''' channel n.
    ''' </summary>
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    ''' <summary>
    ''' TextBox1 to TextBox16 form the "Label" column at x=68 and are numbered top to bottom, so
    ''' TextBox n belongs to channel n. For example, TextBox3 is at y=63, on the Ch 3 row. Their tab
    ''' stops run 1, 3, 5 and so on, so Tab moves straight down this column.
    ''' </summary>
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox16 As TextBox
    ''' <summary>
    ''' TextBox17 to TextBox32 form the Factor column at x=180 but are numbered bottom to top, so
    ''' channel n uses TextBox(33-n). For example, Ch 1 is TextBox32 at y=19 and Ch 16 is TextBox17
    ''' at y=349. Tab order still runs top down, from 32 to 47.
    ''' </summary>
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents TextBox30 As TextBox
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents TextBox32 As TextBox
    ''' <summary>
    ''' The Offset column at x=250 is also numbered bottom to top, so channel n uses TextBox(49-n).
    ''' For example, Ch 1 is TextBox48 and Ch 16 is TextBox33.
    ''' </summary>
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents TextBox36 As TextBox
    Friend WithEvents TextBox37 As TextBox
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents TextBox39 As TextBox
    Friend WithEvents TextBox40 As TextBox
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents TextBox42 As TextBox
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents TextBox44 As TextBox
    Friend WithEvents TextBox45 As TextBox
    Friend WithEvents TextBox46 As TextBox
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents TextBox48 As TextBox
    ''' <summary>
    ''' The Min column at x=338 maps channel n to TextBox(65-n). For example, Ch 2 is TextBox63 at
    ''' y=41.
    ''' </summary>
    Friend WithEvents TextBox49 As TextBox
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents TextBox51 As TextBox
    Friend WithEvents TextBox52 As TextBox
    Friend WithEvents TextBox53 As TextBox
    Friend WithEvents TextBox54 As TextBox
    Friend WithEvents TextBox55 As TextBox
    Friend WithEvents TextBox56 As TextBox
    Friend WithEvents TextBox57 As TextBox
    Friend WithEvents TextBox58 As TextBox
    Friend WithEvents TextBox59 As TextBox
    Friend WithEvents TextBox60 As TextBox
    Friend WithEvents TextBox61 As TextBox
    Friend WithEvents TextBox62 As TextBox
    Friend WithEvents TextBox63 As TextBox
    Friend WithEvents TextBox64 As TextBox
    ''' <summary>
    ''' The Max column at x=413 maps channel n to TextBox(81-n). For example, Ch 1 is TextBox80.
    ''' </summary>
    Friend WithEvents TextBox65 As TextBox
    Friend WithEvents TextBox66 As TextBox
    Friend WithEvents TextBox67 As TextBox
    Friend WithEvents TextBox68 As TextBox
    Friend WithEvents TextBox69 As TextBox
    Friend WithEvents TextBox70 As TextBox
    Friend WithEvents TextBox71 As TextBox
    Friend WithEvents TextBox72 As TextBox
    Friend WithEvents TextBox73 As TextBox
    Friend WithEvents TextBox74 As TextBox
    Friend WithEvents TextBox75 As TextBox
    Friend WithEvents TextBox76 As TextBox
    Friend WithEvents TextBox77 As TextBox
    Friend WithEvents TextBox78 As TextBox
    Friend WithEvents TextBox79 As TextBox
    Friend WithEvents TextBox80 As TextBox
    ''' <summary>
    ''' The Filter column at x=509 maps channel n to TextBox(97-n). Label26 shows the hint "0 to 1",
    ''' but nothing on this form checks the value entered.
    ''' </summary>
    Friend WithEvents TextBox81 As TextBox
    Friend WithEvents TextBox82 As TextBox
    Friend WithEvents TextBox83 As TextBox
    Friend WithEvents TextBox84 As TextBox
    Friend WithEvents TextBox85 As TextBox
    Friend WithEvents TextBox86 As TextBox
    Friend WithEvents TextBox87 As TextBox
    Friend WithEvents TextBox88 As TextBox
    Friend WithEvents TextBox89 As TextBox
    Friend WithEvents TextBox90 As TextBox
    Friend WithEvents TextBox91 As TextBox
    Friend WithEvents TextBox92 As TextBox
    Friend WithEvents TextBox93 As TextBox
    Friend WithEvents TextBox94 As TextBox
    Friend WithEvents TextBox95 As TextBox
    Friend WithEvents TextBox96 As TextBox
    ''' <summary>
    ''' Label17 to Label23 are the column headers along y=3. Label24 to Label27 are captions at the
    ''' foot of the form; Label24 shows the formula Value = Read Value x Factor + Offset. With
    ''' Factor 2 and Offset 1, a reading of 10 becomes 21 by that text.
    ''' </summary>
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
    ''' <summary>
    ''' Unlike the text box columns, CheckBox1 to CheckBox16 are numbered top to bottom in the ON
    ''' column at x=594, so CheckBox n belongs to channel n.
    ''' </summary>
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
    ''' <summary>
    ''' ToolTip1 supplies the hover text for ButAbort, ButEx, Button1, Button2 and CBHS.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    ''' <summary>
    ''' ButEx is the button captioned "OK".
    ''' </summary>
    Friend WithEvents ButEx As Button
    ''' <summary>
    ''' Button1 is captioned "Load" and Button2 "Save". Label28, "New calibration file", sits
    ''' between them.
    ''' </summary>
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label28 As Label
    ''' <summary>
    ''' CBHS is the "High Speed (&gt;10Hz)" option. The form raises no event when it changes, so a
    ''' subscriber has to read its Checked value itself.
    ''' </summary>
    Friend WithEvents CBHS As CheckBox
    ''' <summary>
    ''' Channels 17 to 24 each declare one CheckBox and six TextBoxes in the same order.
    ''' </summary>
    Friend WithEvents CheckBox17 As CheckBox
    ''' <summary>
    ''' In each row from 17 to 24 the letter names a column: T is Label, Y Factor, U Offset, I Min,
    ''' O Max and P Filter. The digits are the channel itself, so P17 is the Filter box of Ch 17.
    ''' These rows take tab stops from 161 up, after the buttons.
    ''' </summary>
    Friend WithEvents P17 As TextBox
    Friend WithEvents O17 As TextBox
    Friend WithEvents I17 As TextBox
    Friend WithEvents U17 As TextBox
    Friend WithEvents Y17 As TextBox
    Friend WithEvents T17 As TextBox
    ''' <summary>
    ''' Label29 to Label36 caption channels 17 to 24, so channel n uses Label(n+12).
    ''' </summary>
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
    ''' <summary>
    ''' CheckBox24 at y=538 is the lowest control in the grid, just above the footer captions at
    ''' y=563.
    ''' </summary>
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
    ''' <summary>
    ''' Ld, Sav and ab share this same empty signature with Ex. A single parameterless method can
    ''' therefore subscribe to any of them, but it cannot tell from the call which one fired.
    ''' </summary>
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

        ' Subscribers run synchronously inside this Click handler. Whatever they read from the
        ' text boxes is exactly what is on screen at the moment OK is pressed.
        RaiseEvent Ex()
    End Sub
    ''' <summary>
    ''' ButAbort only raises ab; the form itself does not stop or undo anything when calibration is
    ''' cancelled.
    ''' </summary>
    Public Event ab As abEventHandler
    ''' <summary>
    ''' Fcal sets ControlBox to False, so the title bar has no close button. Apart from hiding or
    ''' closing the form from outside, the Abort and OK handlers are the only way out, which is why
    ''' the subscriber has to hide or close the window.
    ''' </summary>
    Private Sub ButAbort_Click(sender As Object, e As EventArgs) Handles ButAbort.Click

        RaiseEvent ab()   'Raise Event cancels calibration
    End Sub

    ''' <summary>
    ''' The Load handler is empty. Every text box therefore appears blank and every check box
    ''' unchecked unless other code fills them before or after the form is shown.
    ''' </summary>
    Private Sub Fcal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Button1 raises Ld for loading calibration data, even though its name gives no hint of it.
    ''' </summary>
    Public Event Ld As LdEventHandler
    ''' <summary>
    ''' Clicking Load does not open a file dialog here. Choosing and reading the file is left
    ''' entirely to the Ld subscriber.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' If nothing is subscribed to Ld, the click has no effect and the grid stays as it is.
        RaiseEvent Ld()

    End Sub

    ''' <summary>
    ''' Button2 raises Sav for saving, so renaming either button means updating its Handles clause.
    ''' </summary>
    Public Event Sav As SavEventHandler
    ''' <summary>
    ''' Like Load, Save only signals the subscriber. Writing out all 24 rows and CBHS happens
    ''' outside this form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Subscribers to Sav run before this handler returns, so the form stays open and editable
        ' after saving.
        RaiseEvent Sav()

    End Sub
End Class
