Imports System.Math
Imports System.Threading
Imports Microsoft.Win32
Imports HIDLibrary
Imports ASCOM
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

#Region " Constants and Variables "

    ''' <summary>
    ''' Hex &amp;H4D8 is 1240 in decimal. The field is typed Long, but the value fits in the 16 bits
    ''' of a USB vendor ID.
    ''' </summary>
    Private Const VendorID As Long = &H4D8 'hex is &H4D8 - Vendor ID as seen in device manager properties
    ''' <summary>
    ''' Hex &amp;HF976 is 63862 in decimal. The literal is a positive Integer widened to Long, so it
    ''' stays within the 0 to 65535 range of a USB product ID.
    ''' </summary>
    Private Const ProductID As Long = &HF976 'hex is &HF976 - Product ID as seen in device manager properties



    Private isexpanded As Boolean
    ''' <summary>
    ''' Public, unlike the other state fields, so any code holding this form can read or change it.
    ''' It is False until assigned.
    ''' </summary>
    Public IsConnected As Boolean
    Private wReadbyte As Integer

    ''' <summary>
    ''' Remains Nothing until an array is assigned. Reading its Length before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private HidDeviceList() As HidDevice
    ''' <summary>
    ''' The field has the same name as its type. In an As clause the name means the HidLibrary type,
    ''' while in an expression it means this field.
    ''' </summary>
    Private HidDevice As HidDevice


    ''' <summary>
    ''' A VB array bound is the upper index, so this holds 11 bytes, indexed 0 through 10.
    ''' </summary>
    Dim BufferOut(10) As Byte
    ''' <summary>
    ''' Same sizing as BufferOut: 11 bytes, indexed 0 to 10.
    ''' </summary>
    Dim BufferIn(10) As Byte

    ''' <summary>
    ''' This starts at 1, not 0. The sample boxes are numbered 01 to 20.
    ''' </summary>
    Private samplecount As Integer = 1
    Private lasttemp As Single
    ''' <summary>
    ''' Mixing this Double with the Single fields promotes the arithmetic to Double. Assigning such
    ''' a result back to a Single field needs a narrowing conversion.
    ''' </summary>
    Private lasttemp1 As Double
    Private currenttemp As Single
    ''' <summary>
    ''' Class field initializers run before the body of New. This value of 3 is therefore already
    ''' set when InitializeComponent runs.
    ''' </summary>
    Private startcountdown As Integer = 3
    ''' <summary>
    ''' The explicit 0 matches the default for Single, so removing the initializer changes nothing.
    ''' </summary>
    Private amounttocomp As Single = 0
    Private sng_slope As Single

    ''' <summary>
    ''' VB names are case-insensitive, so the name Debug written anywhere in this class refers to
    ''' this Boolean rather than to a Debug class.
    ''' </summary>
    Private debug As Boolean = False

    ''' <summary>
    ''' Dim at class level declares a Private field, with the same access as the Private fields
    ''' above.
    ''' </summary>
    Dim remainder As Single = 0
    Dim stepcounter As Integer = 0
    Dim timerstart As Integer = 3
    ''' <summary>
    ''' Starts True. Any code that tests it takes the True branch until something assigns False.
    ''' </summary>
    Dim DELUXE As Boolean = True

#End Region

    ''' <summary>
    ''' The WithEvents controls declared below are Nothing until InitializeComponent assigns them.
    ''' Any code added here that touches a control must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' When disposing is False (the finalizer path), managed components are left alone. The
            ' Nothing check covers a form with no designer components.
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
    ''' Friend makes these controls reachable from anywhere in the assembly. WithEvents lets methods
    ''' attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The two-digit suffixes keep the sample boxes in step with samplecount, which counts from 1.
    ''' </summary>
    Friend WithEvents txtTemp20 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp19 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp18 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp17 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp16 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp15 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp14 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp13 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp12 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp11 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp10 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp09 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp08 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp07 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp06 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp05 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp04 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp03 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp02 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp01 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos20 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos19 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos18 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos17 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos16 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos15 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos14 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos13 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos12 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos11 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos10 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos09 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos08 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos07 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos06 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos05 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update controls
    ''' without Invoke.
    ''' </summary>
    Friend WithEvents tmrSample As System.Windows.Forms.Timer
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents txtComp_Debug As System.Windows.Forms.TextBox
    Friend WithEvents txtCurr_Debug As System.Windows.Forms.TextBox
    Friend WithEvents txtLast_Debug As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons that share a container are mutually exclusive. Checking one clears the other
    ''' without any code.
    ''' </summary>
    Friend WithEvents rdoFull As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHalf As System.Windows.Forms.RadioButton
    Friend WithEvents txtMoved_Debug As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Checked property starts False unless InitializeComponent sets it.
    ''' </summary>
    Friend WithEvents chkIgnore As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisable As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Like tmrSample, Tick runs on the UI thread. It does not fire until Enabled is True or Start
    ''' is called.
    ''' </summary>
    Friend WithEvents tmrCurrent As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lblFirm1 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lblFirm2 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblFirm3 As System.Windows.Forms.Label
    Friend WithEvents NetbookModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents lblDeluxe As System.Windows.Forms.Label

End Class
