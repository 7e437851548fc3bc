''' <summary>
''' Seeds write protection 1, autorun 145 and registry-tools 1, leaves the USBSTOR Start value
''' missing, and checks that Main's load maps each value to its switch and banner.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheSwitchesAsTheRegistryHoldsThem()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        Assert.Same("On", form.WriteProtectSlider.Tag)
                        Assert.Same("Off", form.AutorunSlider.Tag)
                        Assert.Same("On", form.RegistrySlider.Tag)
                        Assert.Same("Off", form.DeviceLockSlider.Tag)
                        Assert.Same("Off", form.OneClickBox.Tag)
                        Assert.False(Program.isPwdEnabled)
                        ' Two of the three protections are on, which gives the partial banner and
                        ' its red colour.
                        Assert.Equal("USB Partially Protected", form.Label3.Text)
                        Assert.Equal(ColorTranslator.FromHtml("#eb6553"), form.StatusUpPanel.BackColor)
                    End Sub, writeProtect:=1, autorun:=145, regedit:=1)
    End Sub

End Class
