' Stand-in for the ASCOM Platform's Helper profile, which can't be had here. It keeps each
' driver's values in the current user's registry under Software\ASCOM\<DeviceTypeV> Drivers\
' <DriverID>, so settings last between runs (Mono keeps that registry under $HOME/.mono/registry).
' A missing value reads as "". Value names are matched without regard to case, as in the Windows
' registry.
Imports Microsoft.Win32

Public Class Profile

    Public Property DeviceTypeV As String

    Public Function IsRegistered(ByVal DriverID As String) As Boolean
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyPath(DriverID, ""))
            Return key IsNot Nothing
        End Using
    End Function

    Public Sub Register(ByVal DriverID As String, ByVal Description As String)
        WriteValue(DriverID, "", Description)
    End Sub

    Public Function GetValue(ByVal DriverID As String, ByVal Name As String, Optional ByVal SubKey As String = "") As String
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyPath(DriverID, SubKey))
            If key Is Nothing Then Return ""
            Dim value As Object = key.GetValue(StoredName(key, Name))
            If value Is Nothing Then Return ""
            Return value.ToString()
        End Using
    End Function

    Public Sub WriteValue(ByVal DriverID As String, ByVal Name As String, ByVal Value As String, Optional ByVal SubKey As String = "")
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyPath(DriverID, SubKey))
            key.SetValue(StoredName(key, Name), Value)
        End Using
    End Sub

    Public Sub CreateSubKey(ByVal DriverID As String, ByVal SubKey As String)
        Registry.CurrentUser.CreateSubKey(KeyPath(DriverID, SubKey)).Close()
    End Sub

    Private Function KeyPath(ByVal DriverID As String, ByVal SubKey As String) As String
        Dim path As String = "Software\ASCOM\" & DeviceTypeV & " Drivers\" & DriverID
        If SubKey <> "" Then path = path & "\" & SubKey
        Return path
    End Function

    ' The name already stored that differs from Name only in case, else Name itself.
    Private Shared Function StoredName(ByVal key As RegistryKey, ByVal Name As String) As String
        For Each stored As String In key.GetValueNames()
            If String.Equals(stored, Name, StringComparison.OrdinalIgnoreCase) Then Return stored
        Next
        Return Name
    End Function

End Class

Public Class ProfileClass
    Inherits Profile
End Class
