' Sets up the focuser form when it opens and fills the outgoing report buffer used for device
' commands. On load it shows or hides controls according to the DELUXE and debug flags. It also
' makes sure the driver is registered in the ASCOM profile and seeds any missing settings with
' defaults before calling ReadTempValues. fillbuffer and emptybuffer write the shared BufferOut
' array in place, keeping byte 0 as report ID 0 with the payload starting at byte 1. Bytes 7 to 10
' are touched only in DELUXE mode.
Imports System.Runtime.InteropServices
Imports System.Timers
Imports System.Threading

Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

#Region "COM Registration"

#End Region



    Private Sub main_frm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The profile is set to the Focuser device type before any register, read or write below,
        ' all of which use the entry named by s_csDriverID.
        Dim P As New ASCOM.Helper.Profile
        P.DeviceTypeV = "Focuser"

        If DELUXE = False Then
            lblDeluxe.Visible = False
        End If
        MenuStrip1.ForeColor = Color.White

        pb_dv.Visible = True
        pb_nv.Visible = False
        isexpanded = False
        DisableFormControls()



        ' Registration comes before the value checks below, which all read and write under the
        ' same driver ID.
        If Not P.IsRegistered(s_csDriverID) Then
            P.Register(s_csDriverID, s_csDriverDescription)
        End If

        ' In Visual Basic, comparing a string to Nothing with = matches both a missing value and
        ' an empty string, so either case gets the default written; existing non-empty values are
        ' left as they are.
        If P.GetValue(s_csDriverID, "IsMoving", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "IsMoving")
            P.WriteValue(s_csDriverID, "IsMoving", "0")
        End If

        If P.GetValue(s_csDriverID, "FSpeed", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "FSpeed")
            P.WriteValue(s_csDriverID, "FSpeed", "5")
        End If

        If P.GetValue(s_csDriverID, "RevDirs", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "RevDirs")
            P.WriteValue(s_csDriverID, "RevDirs", "0")
        End If

        If P.GetValue(s_csDriverID, "Preset1", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Preset1")
            P.WriteValue(s_csDriverID, "Preset1", "1000")
        End If

        If P.GetValue(s_csDriverID, "Preset2", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Preset2")
            P.WriteValue(s_csDriverID, "Preset2", "2000")
        End If

        If P.GetValue(s_csDriverID, "Preset3", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Preset3")
            P.WriteValue(s_csDriverID, "Preset3", "3000")
        End If

        If P.GetValue(s_csDriverID, "Preset4", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Preset4")
            P.WriteValue(s_csDriverID, "Preset4", "4000")
        End If

        If P.GetValue(s_csDriverID, "LastPos", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "LastPos")
            P.WriteValue(s_csDriverID, "LastPos", "5000")
        End If

        If P.GetValue(s_csDriverID, "Slewmode", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Slewmode")
            P.WriteValue(s_csDriverID, "Slewmode", "0")
        End If

        If P.GetValue(s_csDriverID, "Steps", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Steps")
            P.WriteValue(s_csDriverID, "Steps", "10")
        End If

        ' Slope is the only setting copied into the form here. A missing value is seeded with 0
        ' and the text box keeps its designer text, while a stored numeric value such as 1.5 goes
        ' into txtSlope; a non-numeric stored value is neither shown nor replaced.
        If P.GetValue(s_csDriverID, "Slope", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Slope")
            P.WriteValue(s_csDriverID, "Slope", "0")
        ElseIf IsNumeric(P.GetValue(s_csDriverID, "Slope", "")) Then
            Me.txtSlope.Text = P.GetValue(s_csDriverID, "Slope", "")
        End If

        If P.GetValue(s_csDriverID, "CorF", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "CorF")
            P.WriteValue(s_csDriverID, "CorF", "C")
        End If

        If P.GetValue(s_csDriverID, "StepMode", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "StepMode")
            P.WriteValue(s_csDriverID, "StepMode", "1")
        End If

        If P.GetValue(s_csDriverID, "IsTracking", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "IsTracking")
            P.WriteValue(s_csDriverID, "IsTracking", "0")
        End If

        If P.GetValue(s_csDriverID, "Ignore", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Ignore")
            P.WriteValue(s_csDriverID, "Ignore", "0")
        End If

        If P.GetValue(s_csDriverID, "Disable", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "Disable")
            P.WriteValue(s_csDriverID, "Disable", "0")
        End If

        If P.GetValue(s_csDriverID, "StepSize", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "StepSize")
            P.WriteValue(s_csDriverID, "StepSize", "4")
        End If

        If P.GetValue(s_csDriverID, "IsTemp", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "IsTemp")
            P.WriteValue(s_csDriverID, "IsTemp", "0")
        End If

        ' IsTemp is set back to 0 on every load whatever was stored, so the seeding block above
        ' only matters for creating the subkey.
        P.WriteValue(s_csDriverID, "IsTemp", "0")

        If P.GetValue(s_csDriverID, "ASCOMLinked", "") = Nothing Then
            P.CreateSubKey(s_csDriverID, "ASCOMLinked")
            P.WriteValue(s_csDriverID, "ASCOMLinked", "0")
        End If

        ' The four debug text boxes are shown only when debug is True.
        If debug = True Then

            txtComp_Debug.Visible = True
            txtLast_Debug.Visible = True
            txtCurr_Debug.Visible = True
            txtMoved_Debug.Visible = True

        Else

            txtComp_Debug.Visible = False
            txtLast_Debug.Visible = False
            txtCurr_Debug.Visible = False
            txtMoved_Debug.Visible = False
        End If

        ' Called after all defaults have been written to the profile.
        ReadTempValues()

    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''Handle Plug/Unplug Events
    Public Sub OnPlugged(ByVal pHandle As Integer)

    End Sub

    Public Sub OnUnplugged(ByVal pHandle As Integer)

    End Sub


    ''' <summary>
    ''' Writes the arguments into BufferOut in order, with omitted ones defaulting to 0. For
    ''' example, fillbuffer(5, 200) gives BufferOut(0..6) = 0, 5, 200, 0, 0, 0, 0. Outside DELUXE
    ''' mode, b7 to b10 are ignored and indices 7 to 10 keep their earlier contents. The only return
    ''' is True.
    ''' </summary>
    Private Function fillbuffer(ByVal b1 As Byte, Optional ByVal b2 As Byte = 0, Optional ByVal b3 As Byte = 0, Optional ByVal b4 As Byte = 0, Optional ByVal b5 As Byte = 0, Optional ByVal b6 As Byte = 0, Optional ByVal b7 As Byte = 0, Optional ByVal b8 As Byte = 0, Optional ByVal b9 As Byte = 0, Optional ByVal b10 As Byte = 0) As Boolean

        BufferOut(0) = 0 'report ID = 0
        BufferOut(1) = b1

        BufferOut(2) = b2

        BufferOut(3) = b3

        BufferOut(4) = b4

        BufferOut(5) = b5

        BufferOut(6) = b6


        If DELUXE Then
            BufferOut(7) = b7

            BufferOut(8) = b8

            BufferOut(9) = b9

            BufferOut(10) = b10
        End If


        Return True
    End Function

    ''' <summary>
    ''' Clears the same positions fillbuffer sets, including bytes 7 to 10 only when DELUXE is on.
    ''' </summary>
    Private Sub emptybuffer()

        BufferOut(0) = 0 'report ID = 0
        BufferOut(1) = 0

        BufferOut(2) = 0

        BufferOut(3) = 0

        BufferOut(4) = 0

        BufferOut(5) = 0

        BufferOut(6) = 0

        If DELUXE Then
            BufferOut(7) = 0

            BufferOut(8) = 0

            BufferOut(9) = 0

            BufferOut(10) = 0

        End If

    End Sub
End Class
