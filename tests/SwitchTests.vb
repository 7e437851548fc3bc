''' <summary>
''' Drives Main's switches by raising Click on them and reads the registry values they write, each
''' fact on freshly seeded values; Toggle checks one on-then-off round of a switch.
''' </summary>
Public Class SwitchTests

    ''' <summary>
    ''' Clicks a switch on and then off, checking its registry value, Tags and status text each time.
    ''' </summary>
    Private Shared Sub Toggle(ByVal form As Main, ByVal slider As PictureBox, ByVal status As PictureBox, ByVal key As String, ByVal name As String, ByVal onValue As Integer, ByVal offValue As Integer, ByVal onText As String, ByVal offText As String)
        ' The first click must turn the switch on, so the caller's seeding must leave it off.
        Fixture.Click(slider)
        Assert.Equal(onValue, Fixture.Read(key, name))
        Assert.Same("On", slider.Tag)
        Assert.Same("On", status.Tag)
        Assert.Equal(onText, form.StatusLabel.Text)
        ' A second click must write the off value back, not just delete it, since the assertion
        ' compares a number.
        Fixture.Click(slider)
        Assert.Equal(offValue, Fixture.Read(key, name))
        Assert.Same("Off", slider.Tag)
        Assert.Same("Off", status.Tag)
        Assert.Equal(offText, form.StatusLabel.Text)
    End Sub

    <Fact>
    Public Sub EachSwitchTurnsItsRegistryValueOnAndOff()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        ' Nothing is seeded here, so every value starts missing and each switch
                        ' starts off.
                        Toggle(form, form.WriteProtectSlider, form.WriteProtectStatus, Fixture.WriteProtectKey, "WriteProtect", 1, 0,
                               "USB Write Protection has been successfully enabled.", "USB Write Protection has been successfully disabled.")
                        ' Autorun counts as on at 255 and off at 145, so turning it off writes 145
                        ' rather than 0.
                        Toggle(form, form.AutorunSlider, form.AutorunStatus, Fixture.AutorunKey, "NoDriveTypeAutoRun", 255, 145,
                               "USB Device Autorun has been successfully enabled.", "USB Device Autorun has been successfully disabled.")
                        Toggle(form, form.RegistrySlider, form.RegistryStatus, Fixture.RegeditKey, "DisableRegistryTools", 1, 0,
                               "Registry Editor Protection has been successfully enabled.", "Registry Editor Protection has been successfully disabled.")
                        ' The device lock writes USBSTOR Start: 4 when on and 3 when off.
                        Toggle(form, form.DeviceLockSlider, form.DeviceLockStatus, Fixture.USBSTORKey, "Start", 4, 3,
                               "USB Device Lock has been successfully enabled.", "USB Device Lock has been successfully disabled.")
                        ' LockUSBBox writes the same Start value and shares DeviceLockStatus with
                        ' DeviceLockSlider, but reports "Devices" in its texts.
                        Toggle(form, form.LockUSBBox, form.DeviceLockStatus, Fixture.USBSTORKey, "Start", 4, 3,
                               "USB Devices Lock has been successfully enabled.", "USB Devices Lock has been successfully disabled.")
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheDeviceLockGreysWriteProtectionAndAutorunSoTheirClicksChangeNothing()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        ' USBSTOR Start seeded at 4 shows the lock as on at load, and checkd reads
                        ' False while it is on.
                        Assert.Same("On", form.LockUSBBox.Tag)
                        Assert.False(form.checkd)
                        Fixture.Click(form.WriteProtectSlider)
                        Fixture.Click(form.AutorunSlider)
                        Fixture.Click(form.OneClickBox)
                        ' While the lock is on, write protection keeps its seeded 0, and autorun,
                        ' seeded missing, is still not written, even through One-Click.
                        Assert.Equal(0, Fixture.Read(Fixture.WriteProtectKey, "WriteProtect"))
                        Assert.Null(Fixture.Read(Fixture.AutorunKey, "NoDriveTypeAutoRun"))
                        Assert.Same("Off", form.WriteProtectSlider.Tag)
                        Assert.Same("Off", form.AutorunSlider.Tag)
                        ' Turning the lock off sets checkd, after which the write protection
                        ' switch writes again.
                        Fixture.Click(form.LockUSBBox)
                        Assert.True(form.checkd)
                        Fixture.Click(form.WriteProtectSlider)
                        Assert.Equal(1, Fixture.Read(Fixture.WriteProtectKey, "WriteProtect"))
                    End Sub, writeProtect:=0, usbstorStart:=4)
    End Sub

    <Fact>
    Public Sub OneClickSetsAndClearsAllThreeAndTheBannerFollows()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        ' From all values missing, One-Click writes all three protections at once.
                        Fixture.Click(form.OneClickBox)
                        Assert.Equal(1, Fixture.Read(Fixture.WriteProtectKey, "WriteProtect"))
                        Assert.Equal(255, Fixture.Read(Fixture.AutorunKey, "NoDriveTypeAutoRun"))
                        Assert.Equal(1, Fixture.Read(Fixture.RegeditKey, "DisableRegistryTools"))
                        Assert.Same("On", form.OneClickBox.Tag)
                        Assert.Equal("USB Fully Protected", form.Label3.Text)
                        Assert.Equal("One-Click Protection has been successfully enabled.", form.StatusLabel.Text)
                        ' The colour is polled with PumpUntil because it may only reach its final
                        ' value after later messages.
                        Assert.True(Fixture.PumpUntil(Function() form.StatusUpPanel.BackColor = ColorTranslator.FromHtml("#baed61")))
                        ' Turning one switch off leaves One-Click off
                        Fixture.Click(form.RegistrySlider)
                        Assert.Same("Off", form.OneClickBox.Tag)
                        Assert.Equal("USB Partially Protected", form.Label3.Text)
                        Assert.True(Fixture.PumpUntil(Function() form.StatusUpPanel.BackColor = ColorTranslator.FromHtml("#eb6553")))
                        ' With all three on again, One-Click's Tag turns back On without One-Click
                        ' being clicked.
                        Fixture.Click(form.RegistrySlider)
                        Assert.Same("On", form.OneClickBox.Tag)
                        ' Clicking One-Click off writes each off value: 0, 145 and 0.
                        Fixture.Click(form.OneClickBox)
                        Assert.Equal(0, Fixture.Read(Fixture.WriteProtectKey, "WriteProtect"))
                        Assert.Equal(145, Fixture.Read(Fixture.AutorunKey, "NoDriveTypeAutoRun"))
                        Assert.Equal(0, Fixture.Read(Fixture.RegeditKey, "DisableRegistryTools"))
                        Assert.Same("Off", form.OneClickBox.Tag)
                    End Sub)
    End Sub

End Class
