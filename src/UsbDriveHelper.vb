''' <summary>
''' Finds the device of a mounted drive through the registry.
''' </summary>
Public NotInheritable Class UsbDriveHelper

    Private Sub New()

    End Sub

    ''' <summary>
    ''' Windows records each mounted volume under HKLM\SYSTEM\MountedDevices as "\DosDevices\E:";
    ''' for a USB stick the data is its UTF-16 device path,
    ''' \??\USBSTOR#Disk&amp;Ven_X&amp;Prod_Y&amp;Rev_1.00#4C5300012308&amp;0#{...}, whose third
    ''' #-field less its last "&amp;..." part is the serial. Returns "" when there is none.
    ''' </summary>
    Public Shared Function GetSerialNumberFromDriveLetter(ByVal drive As String) As String
        Dim data As Byte() = TryCast(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\MountedDevices", "\DosDevices\" & drive, Nothing), Byte())
        If data Is Nothing Then Return ""
        Dim fields As String() = Text.Encoding.Unicode.GetString(data).Split("#"c)
        If fields.Length < 3 Then Return ""
        Dim serial As String = fields(2)
        If serial.Contains("&") Then serial = serial.Substring(0, serial.LastIndexOf("&"c))
        Return serial
    End Function

End Class
