''' <summary>
''' Drives one Main through a password's whole life in a fixed order: set it through SetPassword,
''' have AskPassword guard a switch, change it on the Security tab, disable it through
''' DisablePassword, then fail a save. Each section relies on what the one before left in
''' Program.isPwdEnabled, the password file at Program.strPwdFilePath and the StatusLabel. Prompts
''' shown with ShowDialog are answered by WhenShown timers queued before the click, because that
''' click returns only once the prompt closes.
''' </summary>
Public Class PasswordTests

    <Fact>
    Public Sub APasswordSetGuardsTheSwitchesCanBeChangedAndDisabled()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()

                        ' Set it through SetPassword
                        Fixture.Click(form.PasswordSlider)
                        ' The shipped password file leaves protection off, so this click opens
                        ' SetPassword; Dialog waits until it and its Lightbox have faded in.
                        Dim setDialog As SetPassword = Fixture.Dialog(Of SetPassword)()
                        setDialog.newpasswordtextbox.Text = "secret1"
                        setDialog.confirmpasswordtextbox.Text = "secret1"
                        Fixture.Click(setDialog.setpassswordbutton)
                        Assert.True(Program.isPwdEnabled)
                        Assert.True(CommonMethods.ConfirmPwd("secret1"))
                        Assert.Equal("Password Protection successfully enabled.", form.StatusLabel.Text)
                        ' The dialog goes away only while messages are pumped, so the test waits
                        ' for it before the next click opens another form.
                        Assert.True(Fixture.PumpUntil(Function() setDialog.IsDisposed))

                        ' A wrong password keeps proceed off; closing the prompt cancels the change
                        Fixture.WhenShown(Of AskPassword)(Sub(prompt)
                                                              prompt.passwordtextbox.Text = "wrong"
                                                              Assert.Same("Off", prompt.passswordbutton.Tag)
                                                              Fixture.Click(prompt.passswordbutton)
                                                              Fixture.Click(prompt.ClosePassword)
                                                          End Sub)
                        ' The write protection value was seeded missing, so a change that slipped
                        ' past the wrong password would show as a written value here.
                        Fixture.Click(form.WriteProtectSlider)
                        Assert.Null(Fixture.Read(Fixture.WriteProtectKey, "WriteProtect"))
                        Assert.Same("Off", form.WriteProtectSlider.Tag)

                        ' The right one lets the change through
                        Fixture.WhenShown(Of AskPassword)(Sub(prompt)
                                                              prompt.passwordtextbox.Text = "secret1"
                                                              Fixture.Click(prompt.passswordbutton)
                                                          End Sub)
                        ' With the right password the click proceeds and writes 1.
                        Fixture.Click(form.WriteProtectSlider)
                        Assert.Equal(1, Fixture.Read(Fixture.WriteProtectKey, "WriteProtect"))

                        ' Change it on the Security tab
                        form.currentextbox.Text = "secret1"
                        form.newtextbox.Text = "secret22"
                        form.confirmtextbox.Text = "secret22"
                        ' A new password edited after its confirmation no longer matches it
                        form.newtextbox.Text = "secret23"
                        Assert.Same("Off", form.changepassbutton.Tag)
                        form.newtextbox.Text = "secret22"
                        ' With the boxes agreeing again, the click rewrites the password file,
                        ' which ConfirmPwd then checks.
                        Fixture.Click(form.changepassbutton)
                        Assert.True(CommonMethods.ConfirmPwd("secret22"))
                        Assert.Equal("Password succesfully changed.", form.StatusLabel.Text)

                        ' Disable it through DisablePassword
                        Fixture.Click(form.PasswordSlider)
                        Dim disableDialog As DisablePassword = Fixture.Dialog(Of DisablePassword)()
                        disableDialog.passwordtextbox.Text = "secret22"
                        Fixture.Click(disableDialog.passswordbutton)
                        ' Disabling finishes only after further messages, so the flag is polled
                        ' rather than read at once.
                        Assert.True(Fixture.PumpUntil(Function() Not Program.isPwdEnabled))
                        Assert.True(CommonMethods.ConfirmPwd("df3d2ec8d4d5c5ecb29256a9d0274af4"))
                        Assert.Equal("Password Protection successfully disabled.", form.StatusLabel.Text)
                        Assert.False(form.currentextbox.Visible)

                        ' A password file that can't be written is reported, not taken for success
                        Fixture.Click(form.PasswordSlider)
                        setDialog = Fixture.Dialog(Of SetPassword)()
                        ' The path points into a folder that does not exist, so writing the
                        ' password file must fail; it is set after the dialog opened.
                        Program.strPwdFilePath = IO.Path.Combine(Fixture.Folder, "missing", "pwd.dat")
                        setDialog.newpasswordtextbox.Text = "secret1"
                        setDialog.confirmpasswordtextbox.Text = "secret1"
                        Fixture.Click(setDialog.setpassswordbutton)
                        Assert.Equal("ERROR : Failed to save the password.", form.StatusLabel.Text)
                    End Sub)
    End Sub

End Class
