''' <summary>
''' Drives Main's USB storage page through its controls and checks the drive list it builds, the
''' On/Off tags of its buttons and the status text each action ends with. Mount writes or clears
''' device paths under HKLM\SYSTEM\MountedDevices, so the reload tests can control whether a drive's
''' serial is found; this needs write access to that key, and the key is wiped on every call. The
''' eject and reload tests call SelectFirstDrive first, because those buttons act on the drive it
''' selects. Broadcast feeds Main a device-change message directly, so arrival and removal are
''' tested without plugging in hardware.
''' </summary>
Public Class UsbStorageTests

    Private Const MountedDevicesKey As String = "SYSTEM\MountedDevices"

    ''' <summary>
    ''' Records a USB device path for the drives under MountedDevices as Windows does, or clears them all.
    ''' </summary>
    Private Shared Sub Mount(ByVal devicePath As String, ByVal ParamArray drives() As String)
        ' Deleting the whole key first means only the drives given in this call stay mapped;
        ' passing False makes a missing key no error.
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(MountedDevicesKey, False)
        ' A Nothing path stops after the wipe, leaving no drive mapped, which is how the failure
        ' cases are set up.
        If devicePath Is Nothing Then Return
        Using mounted As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(MountedDevicesKey)
            For Each drive As String In drives
                ' Each value is named \DosDevices\ plus the drive name and holds the path as
                ' UTF-16 bytes in a binary value.
                mounted.SetValue("\DosDevices\" & drive, Text.Encoding.Unicode.GetBytes(devicePath), Microsoft.Win32.RegistryValueKind.Binary)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' GetSerialNumberFromDriveLetter is expected to return the part of this path between the
    ''' second '#' and the next '&amp;'.
    ''' </summary>
    Private Const UsbDevicePath As String = "\??\USBSTOR#Disk&Ven_X&Prod_Y&Rev_1.00#4C5300012308&0#{53f56307-b6bf-11d0-94f2-00a0c91efb8b}"

    Private Shared Function ExpectedDrives() As Integer
        ' Only ready fixed or removable drives count, so network, optical and unready drives must
        ' not appear in Main's list.
        Return IO.DriveInfo.GetDrives().Where(Function(d) d.IsReady AndAlso (d.DriveType = IO.DriveType.Fixed Or d.DriveType = IO.DriveType.Removable)).Count()
    End Function

    ''' <summary>
    ''' Opens the USB storage page, lists the drives and selects the first.
    ''' </summary>
    Private Shared Function SelectFirstDrive(ByVal form As Main) As USBDetect
        ' Sets the tab directly rather than clicking an icon, so this helper does not depend on
        ' the side icons.
        form.DotNetBarTabcontrol1.SelectedTab = form.TabPage2
        Fixture.Click(form.RefreshButton)
        ' First throws on an empty list, so these tests need a machine with at least one listed
        ' drive.
        Dim drive As USBDetect = form.FlowLayoutPanel1.Controls.OfType(Of USBDetect)().First()
        Fixture.Click(drive.VolumeLabel)
        Return drive
    End Function

    Private Shared Sub ClickAndWait(ByVal form As Main, ByVal button As PictureBox, ByVal finalPrefix As String)
        Fixture.Click(button)
        ' On timeout the assertion reports the status text that was showing instead.
        Assert.True(Fixture.PumpUntil(Function() form.StatusLabel.Text.StartsWith(finalPrefix)), form.StatusLabel.Text)
    End Sub

    <Fact>
    Public Sub RefreshListsTheDrivesAndAClickSelectsOne()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        Dim drive As USBDetect = SelectFirstDrive(form)
                        Assert.Equal(ExpectedDrives(), form.FlowLayoutPanel1.Controls.OfType(Of USBDetect)().Count())
                        ' Checks that the panel holds nothing but drive controls.
                        Assert.Equal(form.FlowLayoutPanel1.Controls.Count, form.FlowLayoutPanel1.Controls.OfType(Of USBDetect)().Count())
                        Assert.Equal(drive.Name, form.SelectedVolumeDrive)
                        Assert.True(drive.Panel1.Visible)
                        ' Drives past 2 GB show their used share too
                        Assert.True(drive.AvailableSpace.Visible)
                        Assert.True(drive.AvailableSpace.Width > 0)
                        Assert.Same("On", form.ReloadButton.Tag)
                        Assert.Same("On", form.EjectButton.Tag)
                        Assert.Same("On", form.ReloadAllButton.Tag)
                        ' A click on the empty panel area clears the selection and turns the
                        ' per-drive buttons off.
                        Fixture.Click(form.FlowLayoutPanel1)
                        Assert.False(drive.Panel1.Visible)
                        Assert.Same("Off", form.ReloadButton.Tag)
                        Assert.Same("Off", form.EjectButton.Tag)
                    End Sub)
    End Sub

    <Fact>
    Public Sub EjectEndsInSuccessForTheSelectedDrive()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        Dim drive As USBDetect = SelectFirstDrive(form)
                        ' A file of the helper's name already in the temp folder is replaced, not run
                        IO.File.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath(), If(IntPtr.Size = 8, "devout64.dll", "devout.dll")), "not the helper")
                        ClickAndWait(form, form.EjectButton, "Successfully ejected")
                        Assert.Equal("Successfully ejected " & drive.VolumeLabel.Text, form.StatusLabel.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ReloadSucceedsOnlyWhenTheDrivesSerialMatchesADevice()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        Dim drive As USBDetect = SelectFirstDrive(form)
                        Dim label As String = drive.VolumeLabel.Text
                        ' Maps only the selected drive to the USB path, so reload can find its
                        ' serial.
                        Mount(UsbDevicePath, drive.Name)
                        Assert.Equal("4C5300012308", UsbDriveHelper.GetSerialNumberFromDriveLetter(drive.Name))
                        ClickAndWait(form, form.ReloadButton, "Successfully reloaded")
                        Assert.Equal("Successfully reloaded " & label, form.StatusLabel.Text)
                        Assert.Same("On", form.ReloadButton.Tag)

                        ' With no mapping left, the serial lookup fails and the same reload must
                        ' end in an error naming the drive.
                        Mount(Nothing)
                        ClickAndWait(form, form.ReloadButton, "ERROR")
                        Assert.Equal("ERROR : Failed to reload " & label, form.StatusLabel.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ReloadAllReportsEachDrive()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        Dim drive As USBDetect = SelectFirstDrive(form)
                        ' Every listed drive gets the same device path, so each one's serial
                        ' lookup succeeds.
                        Mount(UsbDevicePath, form.FlowLayoutPanel1.Controls.Cast(Of Control)().Select(Function(c) c.Name).ToArray())
                        Dim shown As New List(Of String)
                        ' The status label is overwritten as the run goes on, so each text is
                        ' recorded to check the per-drive messages afterwards.
                        AddHandler form.StatusLabel.TextChanged, Sub() shown.Add(form.StatusLabel.Text)
                        Dim count As Integer = form.FlowLayoutPanel1.Controls.Count
                        ' The worker leaves the buttons to the UI thread, and they stay off while it runs
                        Control.CheckForIllegalCrossThreadCalls = True
                        Try
                            Fixture.Click(form.ReloadAllButton)
                            ' Checked right after the click, before any pumping, so the buttons go
                            ' off at once.
                            Assert.Same("Off", form.ReloadButton.Tag)
                            Assert.Same("Off", form.EjectButton.Tag)
                            Assert.True(Fixture.PumpUntil(Function() form.StatusLabel.Text.StartsWith("Succesfully reloaded all")), form.StatusLabel.Text)
                        Finally
                            ' Restored in Finally so later tests do not run with cross-thread
                            ' checks on.
                            Control.CheckForIllegalCrossThreadCalls = False
                        End Try
                        Assert.Equal("Succesfully reloaded all " & count & " USB drives.", form.StatusLabel.Text)
                        For Each listed As USBDetect In form.FlowLayoutPanel1.Controls
                            ' Each listed drive must have had its own Reloading message, with the
                            ' label followed by " (".
                            Assert.Contains(shown, Function(text) text.StartsWith("Reloading " & listed.VolumeLabel.Text & " ("))
                        Next
                        Assert.Contains(shown, Function(text) text.StartsWith("Successfully reloaded " & drive.VolumeLabel.Text & " ("))
                        Assert.Same("On", form.ReloadButton.Tag)

                        ' A drive that fails fails the whole run
                        Mount(Nothing)
                        ClickAndWait(form, form.ReloadAllButton, "ERROR : Failed to reload some")
                    End Sub)
    End Sub

    ''' <summary>
    ''' Passes Main a WM_DEVICECHANGE with a volume broadcast, built in unmanaged memory as Windows does.
    ''' </summary>
    Private Shared Sub Broadcast(ByVal form As Main, ByVal eventCode As Integer, ByVal deviceType As Integer, ByVal unitMask As Integer)
        ' Dbcv_Size is the marshaled size, the same amount allocated below.
        Dim volume As New DEV_BROADCAST_VOLUME
        volume.Dbcv_Size = Runtime.InteropServices.Marshal.SizeOf(GetType(DEV_BROADCAST_VOLUME))
        volume.Dbcv_Devicetype = deviceType
        volume.Dbcv_Unitmask = unitMask
        Dim memory As IntPtr = Runtime.InteropServices.Marshal.AllocHGlobal(volume.Dbcv_Size)
        Try
            ' False because the fresh memory holds no earlier structure to free.
            Runtime.InteropServices.Marshal.StructureToPtr(volume, memory, False)
            Dim message As Message = Message.Create(form.Handle, &H219, New IntPtr(eventCode), memory)
            ' WndProc is protected, so it is reached by reflection; Main must read the structure
            ' during this call, since the memory is freed right after.
            GetType(Main).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, New Object() {message})
        Finally
            Runtime.InteropServices.Marshal.FreeHGlobal(memory)
        End Try
    End Sub

    <Fact>
    Public Sub DeviceArrivalAndRemovalAreShownAndRebuildTheList()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        ' Arrival of a volume with unit mask 16, bit 4, which counting A: as bit 0
                        ' is drive E:.
                        Broadcast(form, &H8000, 2, 16)
                        Assert.Equal("A new USB, (E:) Removable Disk has been inserted.", form.StatusLabel.Text)
                        Assert.Equal(ExpectedDrives(), form.FlowLayoutPanel1.Controls.OfType(Of USBDetect)().Count())

                        ' Emptying the list first means the count checked afterwards proves the
                        ' message rebuilt it.
                        form.FlowLayoutPanel1.Controls.Clear()
                        Broadcast(form, &H8004, 2, 16)
                        Assert.Equal("The USB, (E:) Removable Disk has been removed.", form.StatusLabel.Text)
                        Assert.Equal(ExpectedDrives(), form.FlowLayoutPanel1.Controls.OfType(Of USBDetect)().Count())

                        ' Another device type changes nothing
                        form.FlowLayoutPanel1.Controls.Clear()
                        ' With another device type the status keeps the removal text and the
                        ' emptied list stays empty.
                        Broadcast(form, &H8000, 5, 16)
                        Assert.Equal("The USB, (E:) Removable Disk has been removed.", form.StatusLabel.Text)
                        Assert.Equal(0, form.FlowLayoutPanel1.Controls.Count)
                    End Sub)
    End Sub

End Class
