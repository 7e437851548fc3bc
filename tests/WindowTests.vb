''' <summary>
''' Checks the window behaviour of Main that does not depend on drives: the side icons switch the
''' tab control's page, a left-button drag on the banner moves the form by the mouse offset, and the
''' minimize and close boxes act on the form. Each test starts its own Main inside Fixture.Run.
''' </summary>
Public Class WindowTests

    <Fact>
    Public Sub EachSideIconSelectsItsPage()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        ' Clicks in a different order from the page order, so each icon is shown
                        ' to pick its own page.
                        Fixture.Click(form.SecurityIcon)
                        Assert.Same(form.TabPage3, form.DotNetBarTabcontrol1.SelectedTab)
                        Fixture.Click(form.USBStorageIcon)
                        Assert.Same(form.TabPage2, form.DotNetBarTabcontrol1.SelectedTab)
                        Fixture.Click(form.ProtectionIcon)
                        Assert.Same(form.TabPage1, form.DotNetBarTabcontrol1.SelectedTab)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ADragOnTheBannerMovesTheWindowByTheMouseOffset()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        Dim start As Point = form.Location
                        Fixture.Raise(form.BannerTopPanel, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                        ' Pressed at (10,10) and moved to (25,17), the mouse has moved 15 right
                        ' and 7 down, which is the form's expected shift.
                        Fixture.Raise(form.BannerTopPanel, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 17, 0))
                        Fixture.Raise(form.BannerTopPanel, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 25, 17, 0))
                        Assert.Equal(New Point(start.X + 15, start.Y + 7), form.Location)
                        ' Once the button is up the mouse no longer moves it
                        Fixture.Raise(form.BannerTopPanel, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 60, 60, 0))
                        Assert.Equal(New Point(start.X + 15, start.Y + 7), form.Location)
                    End Sub)
    End Sub

    <Fact>
    Public Sub MinimizeBoxMinimisesAndCloseBoxClosesMain()
        Fixture.Run(Sub()
                        Dim form As Main = Fixture.StartMain()
                        Fixture.Click(form.MinimizeBox)
                        ' Waits for the minimized state instead of asserting at once.
                        Assert.True(Fixture.PumpUntil(Function() form.WindowState = FormWindowState.Minimized))
                        Fixture.Click(form.CloseBox)
                        ' Clicking the close box must leave the form disposed, not just hidden.
                        Assert.True(form.IsDisposed)
                    End Sub)
    End Sub

End Class
