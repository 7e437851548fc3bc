' STAND-IN: the Windows device helpers (devout: eject a drive, devin: enable the devices that match a
' pattern) can't be had here. This small program stands in for both; the program embeds it four times
' (devin.dll, devout.dll, devin64.dll, devout64.dll) and it takes its role from its own file name.
' Each answer comes from the argument and this machine's drives or registry.
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim role As String = IO.Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location)
        Dim argument As String = String.Join(" ", args).Trim()
        If role.StartsWith("devout") Then
            Return Eject(argument)
        End If
        Return Enable(argument)
    End Function

    ''' <summary>
    ''' devout: the argument is a drive as the program names it ("E:", here "/").
    ''' </summary>
    Private Function Eject(ByVal drive As String) As Integer
        For Each info As IO.DriveInfo In IO.DriveInfo.GetDrives()
            If info.IsReady AndAlso info.Name.TrimEnd("\"c) = drive Then
                Console.WriteLine("Removing drive " & drive & ": success")
                Return 0
            End If
        Next
        Console.WriteLine("Drive " & drive & " is not ready or not there.")
        Return 1
    End Function

    ''' <summary>
    ''' devin: the argument is a pattern such as "*serial*", matched against the device paths that
    ''' HKLM\SYSTEM\MountedDevices holds (UTF-16 REG_BINARY data).
    ''' </summary>
    Private Function Enable(ByVal pattern As String) As Integer
        Using mounted As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SYSTEM\MountedDevices")
            If mounted IsNot Nothing Then
                For Each name As String In mounted.GetValueNames()
                    Dim data As Byte() = TryCast(mounted.GetValue(name), Byte())
                    If data Is Nothing Then Continue For
                    Dim path As String = Text.Encoding.Unicode.GetString(data)
                    If path Like pattern Then
                        Console.WriteLine(path & ": Enabled ok")
                        Return 0
                    End If
                Next
            End If
        End Using
        Console.WriteLine("No matching devices found.")
        Return 1
    End Function

End Module
