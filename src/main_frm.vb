' Declares the main window's controls as WithEvents fields, which lets methods with Handles
' clauses bind to their events, plus a few form-level fields of shared state. That state is a
' connection flag, fixed USB vendor and product IDs, a HIDLibrary device array and single device,
' and the previous and current temperature readings with a slope value. Because the class is
' Partial, these declarations merge with every other Partial main_frm declaration into one class,
' so the fields are visible to all of its methods. The controls are Nothing until the designer's
' setup code creates them.
Imports System.IO.Ports
Imports System.Threading
Imports System.Text.ASCIIEncoding
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Math
Imports HIDLibrary
Imports Microsoft.Win32
Imports ASCOM
Imports ASCOM.Helper

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtSample As System.Windows.Forms.TextBox
    Friend WithEvents chkSample As System.Windows.Forms.CheckBox
    Friend WithEvents btnSample As System.Windows.Forms.Button
    Friend WithEvents chkTrack As System.Windows.Forms.CheckBox
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents Slope As System.Windows.Forms.Label
    Friend WithEvents txtSlope As System.Windows.Forms.TextBox
    Friend WithEvents chkTrack1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The txtPos boxes run from 01 to 20, split across this block and a later one, and txtTemp has
    ''' the same twenty numbers, so code that walks them in order must join both blocks of txtPos.
    ''' </summary>
    Friend WithEvents txtPos04 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos03 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos02 As System.Windows.Forms.TextBox
    Friend WithEvents txtPos01 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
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
    ''' Twenty temperature boxes numbered 01 to 20; each number also has a txtPos box.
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
    ''' without Invoke, but a long handler stalls the window while it runs.
    ''' </summary>
    Friend WithEvents tmrSample As System.Windows.Forms.Timer
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    ''' <summary>
    ''' Three text boxes whose names end in _Debug, plus txtMoved_Debug below; they are ordinary
    ''' controls and are shown unless hidden elsewhere.
    ''' </summary>
    Friend WithEvents txtComp_Debug As System.Windows.Forms.TextBox
    Friend WithEvents txtCurr_Debug As System.Windows.Forms.TextBox
    Friend WithEvents txtLast_Debug As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons exclude each other only within one parent container, so rdoFull and rdoHalf
    ''' act as a pair only if they share a parent.
    ''' </summary>
    Friend WithEvents rdoFull As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHalf As System.Windows.Forms.RadioButton
    Friend WithEvents txtMoved_Debug As System.Windows.Forms.TextBox
    Friend WithEvents chkIgnore As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisable As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A second UI-thread timer; its Tick events run on the same thread as tmrSample's, so the two
    ''' handlers never overlap.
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
    Friend WithEvents Button2 As System.Windows.Forms.Button

    Dim isexpanded As Boolean 'state of application form

    ''' <summary>
    ''' Public, unlike the Dim fields, so other objects holding this form can read or set it
    ''' directly; it starts False.
    ''' </summary>
    Public IsConnected As Boolean
    ''' <summary>
    ''' Both IDs fit in 16 bits, but they are typed Long, so code passing them to a method that
    ''' takes Integer needs a conversion.
    ''' </summary>
    Private Const VendorID As Long = &H4D8
    Private Const ProductID As Long = &HF976

    Dim wReadbyte As Integer
    ''' <summary>
    ''' Declared without bounds, so it is Nothing until an array is assigned; code that indexes or
    ''' counts it before then throws.
    ''' </summary>
    Dim HidDeviceList() As HidDevice
    ''' <summary>
    ''' The field shares its type's name; it is Nothing until a device is assigned, so calls through
    ''' it need a prior check or assignment.
    ''' </summary>
    Dim HidDevice As HidDevice


    ''' <summary>
    ''' lasttemp1 is a Double while the other two are Single, so mixing them promotes to Double; all
    ''' three start at 0 before any reading is stored.
    ''' </summary>
    Dim lasttemp As Single, lasttemp1 As Double, currenttemp As Single
    ''' <summary>
    ''' Starts at 0 like the readings above, so any calculation using it before it is set gets 0.
    ''' </summary>
    Dim sng_slope As Single

End Class
