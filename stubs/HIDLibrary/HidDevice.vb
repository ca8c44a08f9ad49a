' Stand-in for the HidLibrary package and for the LandaTec focuser unit on the USB port, which
' can't be had here. It holds only the members that main_frm calls. Its one unit (VID &H4D8,
' PID &HF976) is listed unless FOCUSER_UNPLUGGED is 1. It answers command 100 with the temperature
' read from the file named by FOCUSER_TEMP_FILE (20.0 °C when unset) and 198 with its firmware
' revision; every report it receives is written to standard error as one line of bytes.
Public Class HidDevices

    Public Shared Function Enumerate(ByVal vendorId As Integer, ByVal productId As Integer) As HidDevice()
        If vendorId <> &H4D8 Or productId <> &HF976 Or Environment.GetEnvironmentVariable("FOCUSER_UNPLUGGED") = "1" Then
            Return New HidDevice() {}
        End If
        Return New HidDevice() {New HidDevice()}
    End Function

End Class

Public Class HidDevice

    Private Shared ReadOnly Firmware() As Byte = {2, 1, 0}
    Private _isConnected As Boolean
    Private reply(10) As Byte

    Public Sub Open()
        _isConnected = True
    End Sub

    Public ReadOnly Property IsConnected As Boolean
        Get
            Return _isConnected
        End Get
    End Property

    Public Function Write(ByVal data As Byte()) As Boolean
        Console.Error.WriteLine(String.Join(" ", data))
        ReDim reply(10)
        Select Case data(1)
            Case 100
                ' Sixteenths of a degree Celsius, 16-bit two's complement, low byte first.
                Dim count As Integer = CInt(Math.Round(ReadCelsius() * 16)) And &HFFFF
                reply(2) = CByte(count And &HFF)
                reply(3) = CByte(count >> 8)
                reply(5) = 34
            Case 198
                Array.Copy(Firmware, 0, reply, 1, Firmware.Length)
        End Select
        Return True
    End Function

    Public Function Read() As HidDeviceData
        Return New HidDeviceData(reply)
    End Function

    Private Shared Function ReadCelsius() As Double
        Dim path As String = Environment.GetEnvironmentVariable("FOCUSER_TEMP_FILE")
        If String.IsNullOrEmpty(path) Then Return 20.0
        Return Double.Parse(IO.File.ReadAllText(path).Trim(), Globalization.CultureInfo.InvariantCulture)
    End Function

End Class

Public Class HidDeviceData

    Public ReadOnly Data As Byte()

    Public Sub New(ByVal data As Byte())
        Me.Data = data
    End Sub

End Class
