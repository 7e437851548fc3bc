Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Registry switches"
    ' Windows reads these DWORD values; a missing key or value counts as off.
    Private Const WriteProtectKey As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies"
    Private Const USBSTORKey As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR"
    Private Const AutorunKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    ''' <summary>
    ''' This key is under HKEY_CURRENT_USER, so it affects only the current user, unlike the three
    ''' machine-wide keys above.
    ''' </summary>
    Private Const RegeditKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System"

    ''' <summary>
    ''' Registry.SetValue creates the key if it is missing. Writing under HKEY_LOCAL_MACHINE needs
    ''' administrator rights, and a denied write throws up to the calling click handler.
    ''' </summary>
    Private Shared Sub SetDword(ByVal key As String, ByVal name As String, ByVal value As Integer)
        Microsoft.Win32.Registry.SetValue(key, name, value, Microsoft.Win32.RegistryValueKind.DWord)
    End Sub

    Private Shared Function GetDword(ByVal key As String, ByVal name As String) As Integer
        ' GetValue returns the default 0 when the value is absent and Nothing when the key itself
        ' is absent. Both cases read as 0, which every status check treats as off.
        Dim value As Object = Microsoft.Win32.Registry.GetValue(key, name, 0)
        If value Is Nothing Then Return 0
        Return CInt(value)
    End Function

    Public Sub USB_enableWriteProtect()
        SetDword(WriteProtectKey, "WriteProtect", 1)
    End Sub

    Public Sub USB_disableWriteProtect()
        SetDword(WriteProtectKey, "WriteProtect", 0)
    End Sub

    Public Sub USB_disableAllStorageDevices()
        ' Start 4 is the disabled start type for the USB storage service, and 3 is demand start.
        ' USB_getStatus treats only 4 as locked.
        SetDword(USBSTORKey, "Start", 4)
    End Sub

    Public Sub USB_enableAllStorageDevices()
        SetDword(USBSTORKey, "Start", 3)
    End Sub

    Public Sub Autorun_Disable()
        ' 255 (0xFF) sets every drive-type bit. Autorun_getStatus counts only exactly 255 as on,
        ' so 145 (0x91) or any other value reads as off.
        SetDword(AutorunKey, "NoDriveTypeAutoRun", 255)
    End Sub

    Public Sub Autorun_Enable()
        SetDword(AutorunKey, "NoDriveTypeAutoRun", 145)
    End Sub

    Public Sub REG_DisableRegedit()
        SetDword(RegeditKey, "DisableRegistryTools", 1)
    End Sub

    Public Sub REG_EnableRegedit()
        SetDword(RegeditKey, "DisableRegistryTools", 0)
    End Sub
#End Region

#Region "Status"
    ''' <summary>
    ''' Shows a small slider and its status icon as on or off, greyed ("d" images) while the
    ''' USB device lock is on (checkd False).
    ''' </summary>
    Private Sub ShowSwitch(ByVal slider As PictureBox, ByVal status As PictureBox, ByVal isOn As Boolean)
        ' checkd picks between normal and greyed images, so callers must set it first.
        ' USB_getStatus does this before drawing the write-protect switch.
        If isOn Then
            slider.Image = If(checkd, My.Resources.slidersmallon, My.Resources.slidersmallond)
            status.Image = My.Resources.tickicon
            slider.Tag = "On"
            status.Tag = "On"
        Else
            slider.Image = If(checkd, My.Resources.slidersmalloff, My.Resources.slidersmalloffd)
            status.Image = My.Resources.atticon
            slider.Tag = "Off"
            status.Tag = "Off"
        End If
    End Sub

    ''' <summary>
    ''' Reads the USB device lock, then the write protection, greyed while the lock is on.
    ''' </summary>
    Public Sub USB_getStatus()
        ' checkd is reset to True first so the device lock switch itself is drawn ungreyed. It is
        ' cleared only after the lock is found on.
        checkd = True
        ShowSwitch(DeviceLockSlider, DeviceLockStatus, GetDword(USBSTORKey, "Start") = 4)
        ' Reads the Tag that ShowSwitch just set, so LockUSBBox always matches the small slider.
        ' Example: Start = 4 gives DeviceLockSlider On, LockUSBBox On and checkd False, so the
        ' write-protect switch drawn next gets a "d" image.
        If DeviceLockSlider.Tag Is "On" Then
            LockUSBBox.Image = My.Resources.sliderbigon
            LockUSBBox.Tag = "On"
            checkd = False
        Else
            LockUSBBox.Image = My.Resources.sliderbigoff
            LockUSBBox.Tag = "Off"
        End If
        ShowSwitch(WriteProtectSlider, WriteProtectStatus, GetDword(WriteProtectKey, "WriteProtect") = 1)
    End Sub

    Public Sub Autorun_getStatus()
        ShowSwitch(AutorunSlider, AutorunStatus, GetDword(AutorunKey, "NoDriveTypeAutoRun") = 255)
    End Sub

    Public Sub REG_getStatus()
        ShowSwitch(RegistrySlider, RegistryStatus, GetDword(RegeditKey, "DisableRegistryTools") = 1)
    End Sub

    ''' <summary>
    ''' One-Click Protection counts as on while write protection, autorun protection and Registry
    ''' Editor protection all are. On the first start the banner strip takes its colour at once.
    ''' </summary>
    Public Sub OneClick_getStatus()
        'Determine One-Click
        If WriteProtectSlider.Tag Is "On" And AutorunSlider.Tag Is "On" And RegistrySlider.Tag Is "On" Then
            ' clickd mirrors the box's Tag, while checkd only chooses between the normal and
            ' greyed image.
            OneClickBox.Tag = "On"
            clickd = True
            If checkd = True Then
                OneClickBox.Image = My.Resources.sliderbigon
            Else
                OneClickBox.Image = My.Resources.sliderbigond
            End If
            Label3.Text = "USB Fully Protected"
            Label4.Text = "All your USB are fully protected. Your valuable files contained in" & vbNewLine & _
                "your USB storage devices are secured from being modified or deleted."
            ' first makes the initial state appear at once. Later, the panel fades only when it
            ' shows the opposite colour, so a repeated call in the same state leaves it unchanged.
            If first Then
                StatusUpPanel.BackColor = ColorTranslator.FromHtml("#baed61")
            ElseIf StatusUpPanel.BackColor = ColorTranslator.FromHtml("#eb6553") Then
                Visual.FadeColor(StatusUpPanel, "BackColor", ColorTranslator.FromHtml("#eb6553"), ColorTranslator.FromHtml("#baed61"), 30, 40)
            End If
        Else
            OneClickBox.Tag = "Off"
            clickd = False
            If checkd = True Then
                OneClickBox.Image = My.Resources.sliderbigoff
            Else
                OneClickBox.Image = My.Resources.sliderbigoffd
            End If
            Label3.Text = "USB Partially Protected"
            Label4.Text = "Your USB are partially protected. Your valuable files contained in" & vbNewLine & _
                "your USB storage devices still can be modified or deleted."
            If first Then
                StatusUpPanel.BackColor = ColorTranslator.FromHtml("#eb6553")
            ElseIf StatusUpPanel.BackColor = ColorTranslator.FromHtml("#baed61") Then
                Visual.FadeColor(StatusUpPanel, "BackColor", ColorTranslator.FromHtml("#baed61"), ColorTranslator.FromHtml("#eb6553"), 30, 40)
            End If
        End If
    End Sub
#End Region

End Class
