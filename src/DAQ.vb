' Declares the fields and cleanup of a Windows Forms class. Its Dispose override releases the
' designer's component container before the base form is disposed. A few designer-bound controls
' are declared here. The remaining form-level fields hold graphing coordinates, two sets of dyno
' calibration values, serial-link settings, timing values and measured readings that the form's
' methods share.
Imports System.IO.Ports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DAQ
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' The container is disposed only on an explicit Dispose (disposing True), not on the
            ' finalizer path; the Nothing check covers a form whose designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these controls, and assigning a new
    ''' control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents L22 As Label
    Friend WithEvents L23 As Label
    Friend WithEvents L24 As Label
    Friend WithEvents Label16 As Label
    ''' <summary>
    ''' In a VB.NET Dim list, the trailing As applies to every name, so all seven of these are
    ''' Double and start at 0.
    ''' </summary>
    Dim gxmx, gxmn, gymx, gymn, gth, gph, gf As Double
    Dim gxg, gyg As Double
    Dim ct, st, cp, sp As Double
    Dim gxs, gxss, gys, gyss, gx, gy, gc As Integer
    Dim gox, goy As Integer, goox, gooy As Integer
    ''' <summary>
    ''' The line break after the comma is an implicit continuation, so all six names are Integer.
    ''' </summary>
    Dim gx1, gx2,
    gy1, gy2, gx3, gy3 As Integer
    Dim gxo,
        gyo As Integer
    Dim gs As Integer
    Dim gcx,
        gcy,
        gcz As Integer
    Dim gon, HS As Boolean
    Dim file3d As String
    Dim RXtxt, Rxtmp, RxRes, SaveFile, CalFile As String
    Dim calrev As Integer
    Dim datcount As Integer
    Dim s As String
    Dim dummy As String
    Dim tempstr As String
    Dim drivecyc As String
    Dim ver As String
    'these are the Engine dyno Calibration constants
    Dim diam1 As Double
    Dim ppr1 As Integer
    Dim torqoff1 As Double
    Dim torqfact1 As Double
    Dim frictoff1 As Double
    Dim frictfact1 As Double
    Dim inert1 As Double
    'these are the Chasis dyno Calibration constants
    Dim diam2 As Double
    Dim ppr2 As Integer
    Dim torqoff2 As Double
    Dim torqfact2 As Double
    Dim frictoff2 As Double
    Dim frictfact2 As Double
    Dim inert2 As Double
    'roller inertias Japan
    Dim grinx1 As Integer
    Dim griny1 As Integer
    'roller inertias USA
    Dim grinx2 As Integer
    Dim griny2 As Integer
    Dim dynotype As String
    'These are active variables shared with data transfer
    Dim temp1 As UInt32
    Dim temp2 As UInt32
    Dim temp3 As UInt32
    Dim temp4 As UInt32
    Dim temp5 As UInt32
    Dim temp6 As UInt32
    Dim temp7 As UInt32
    Dim tempcnt As Integer
    Dim compt As Integer
    Dim compts As String
    Dim compBR As Integer
    Dim comstr As String
    Dim anach As Integer
    Dim reHeader As Boolean
    Dim first As Boolean
    Dim i, io, j, jo As Integer
    Dim rt As Integer
    Dim sendSP As Boolean, sendttl As Boolean
    ''' <summary>
    ''' Shared makes this a single value for the whole class, readable without a form instance,
    ''' unlike the per-form fields around it.
    ''' </summary>
    Public Shared sendcmd As String
    Dim serports As String
    Dim FScompt As Integer
    Dim FSBaud As Integer
    Dim FSON As Boolean
    Dim Weight As Double

    Dim RXSFS As String
    Dim temp As Integer
    Dim km As Single
    Dim Speed1, Speed1o, speed1av As Double
    Dim speed2 As Double
    Dim power As Double
    Dim torque, torqueo, torqueav As Single
    Dim alarm As Integer
    Dim time As Double
    Dim tc1, tc2 As Integer
    Dim skip1, skip2 As Integer
    Dim timeo, tlast, tlstxt As Double

    ''' <summary>
    ''' TimeSpan fields default to zero until assigned.
    ''' </summary>
    Dim tsw As TimeSpan
    Dim tstart As TimeSpan
    Dim gskip, gcount As Integer
    ''' <summary>
    ''' All four start False.
    ''' </summary>
    Dim perfoc, quit, ready, daqalarm As Boolean
    Dim tctr As Integer
    Dim timeav As Double
    Dim grafX As Single
    Dim grafxtime As Single
    Dim deltaT As Single
    Dim saveInt As Integer
    Dim intcnt As Integer
End Class
