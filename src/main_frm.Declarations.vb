' Declares the form's driver identity strings, byte buffers, counters, flags and log path, and
' wires construction to the designer's InitializeComponent, with disposal releasing the designer
' components before the base form.
Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

#Region " Declarations and data "
    Private Shared s_csDriverID As String = "ASCOM.LandaTec.Focuser"
    Private Shared s_csDriverDescription As String = "LandaTec Focuser"

    ''' <summary>
    ''' An upper bound of 10 gives each buffer 11 bytes, indices 0 through 10.
    ''' </summary>
    Private BufferOut(10), BufferIn(10) As Byte
    Dim samplecount As Integer = 1
    Dim startcountdown As Integer = 3
    Dim amounttocomp As Single = 0.0
    Private ASCOMLinked As Boolean = False
    Dim debug As Boolean = False
    Dim remainder As Single = 0

    Dim stepcounter As Integer = 0
    Dim timerstart As Integer = 3
    Private DELUXE As Boolean = False
    Dim logfile As String = "c:\fmlog\fmlog.txt"

    Dim loggingenabled = False
    ''' <summary>
    ''' Being Shared, these four strings hold one value for all main_frm instances, not one per
    ''' form.
    ''' </summary>
    Private Shared P1Val As String = ""
    Private Shared P2Val As String = ""
    Private Shared P3Val As String = ""
    Private Shared P4Val As String = ""
#End Region

    'Required by the Windows Form Designer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base disposal still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
