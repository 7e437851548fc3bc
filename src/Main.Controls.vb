Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Management
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Variable declaration"
#End Region

#Region "Controls"

#Region "Side navigation"
    ''' <summary>
    ''' The tabs are 2 px wide, so the side icons switch the pages. The selected page's icon keeps
    ''' its "a" image.
    ''' </summary>
    Private Sub ShowPage(ByVal page As TabPage)
        ' SelectedTab is set before the images because every hover, press and leave handler below
        ' reads it to decide whether an icon may change its image.
        DotNetBarTabcontrol1.SelectedTab = page
        ' Every icon is reset, not only the new one, so the previously selected page's icon loses
        ' its "a" image. Example: going from TabPage2 to TabPage1 sets protectiona and puts
        ' usbstoragea back to usbstorage.
        ProtectionIcon.Image = If(page Is TabPage1, My.Resources.protectiona, My.Resources.protection)
        USBStorageIcon.Image = If(page Is TabPage2, My.Resources.usbstoragea, My.Resources.usbstorage)
        SecurityIcon.Image = If(page Is TabPage3, My.Resources.securitya, My.Resources.security)
    End Sub

    ''' <summary>
    ''' Each side icon opens one fixed page: Protection opens TabPage1, USB storage opens TabPage2
    ''' and Security opens TabPage3.
    ''' </summary>
    Private Sub ProtectionIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtectionIcon.Click
        ShowPage(TabPage1)
    End Sub

    Private Sub USBStorageIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USBStorageIcon.Click
        ShowPage(TabPage2)
    End Sub

    Private Sub SecurityIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityIcon.Click
        ShowPage(TabPage3)
    End Sub

    ''' <summary>
    ''' MouseUp shares this handler, so a released press returns to the hover image. The SelectedTab
    ''' guard keeps the selected page's "a" image through hover, press and leave.
    ''' </summary>
    Private Sub ProtectionIcon_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtectionIcon.MouseEnter, ProtectionIcon.MouseUp
        If DotNetBarTabcontrol1.SelectedTab IsNot TabPage1 Then ProtectionIcon.Image = My.Resources.protectionh
    End Sub

    ''' <summary>
    ''' Shows the pressed image on an unselected icon. The Click that follows calls ShowPage, which
    ''' replaces it with the "a" image.
    ''' </summary>
    Private Sub ProtectionIcon_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ProtectionIcon.MouseDown
        If DotNetBarTabcontrol1.SelectedTab IsNot TabPage1 Then ProtectionIcon.Image = My.Resources.protectionp
    End Sub

    ''' <summary>
    ''' Leaving an unselected icon puts back the plain image. A selected icon keeps its "a" image.
    ''' </summary>
    Private Sub ProtectionIcon_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtectionIcon.MouseLeave
        If DotNetBarTabcontrol1.SelectedTab IsNot TabPage1 Then ProtectionIcon.Image = My.Resources.protection
    End Sub

    ''' <summary>
    ''' Same hover, press and leave pattern as the protection icon, guarded by TabPage2.
    ''' </summary>
    Private Sub USBStorageIcon_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USBStorageIcon.MouseEnter, USBStorageIcon.MouseUp
        If DotNetBarTabcontrol1.SelectedTab IsNot TabPage2 Then USBStorageIcon.Image = My.Resources.usbstorageh
    End Sub

    Private Sub USBStorageIcon_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles USBStorageIcon.MouseDown
        If DotNetBarTabcontrol1.SelectedTab IsNot TabPage2 Then USBStorageIcon.Image = My.Resources.usbstoragep
    End Sub

    Private Sub USBStorageIcon_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USBStorageIcon.MouseLeave
        If DotNetBarTabcontrol1.SelectedTab IsNot TabPage2 Then USBStorageIcon.Image = My.Resources.usbstorage
    End Sub

    ''' <summary>
    ''' Same pattern again, guarded by TabPage3.
    ''' </summary>
    Private Sub SecurityIcon_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityIcon.MouseEnter, SecurityIcon.MouseUp
        If DotNetBarTabcontrol1.SelectedTab IsNot TabPage3 Then SecurityIcon.Image = My.Resources.securityh
    End Sub

    Private Sub SecurityIcon_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SecurityIcon.MouseDown
        If DotNetBarTabcontrol1.SelectedTab IsNot TabPage3 Then SecurityIcon.Image = My.Resources.securityp
    End Sub

    Private Sub SecurityIcon_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityIcon.MouseLeave
        If DotNetBarTabcontrol1.SelectedTab IsNot TabPage3 Then SecurityIcon.Image = My.Resources.security
    End Sub

    ''' <summary>
    ''' The About icon has no page, so unlike the three icons above it changes image with no
    ''' SelectedTab guard.
    ''' </summary>
    Private Sub AboutIcon_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutIcon.MouseEnter, AboutIcon.MouseUp
        AboutIcon.Image = My.Resources.abouth
    End Sub

    Private Sub AboutIcon_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AboutIcon.MouseDown
        AboutIcon.Image = My.Resources.aboutp
    End Sub

    Private Sub AboutIcon_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutIcon.MouseLeave
        AboutIcon.Image = My.Resources.about
    End Sub
#End Region

#Region "Banner"
    ''' <summary>
    ''' The colour is assigned on every paint. It is the same value that StatusBottomColorBack fades
    ''' the bottom strip to.
    ''' </summary>
    Private Sub BannerTopPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles BannerTopPanel.Paint
        BannerTopPanel.BackColor = ColorTranslator.FromHtml("#61c0ed")
    End Sub

    ''' <summary>
    ''' Starts a window drag from the banner. e holds the grab point in panel coordinates, and it is
    ''' kept in myCoolPoint so each later move can keep that point under the cursor.
    ''' </summary>
    Private Sub BannerTopPanel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BannerTopPanel.MouseDown
        allowCoolMove = True
        myCoolPoint = New Point(e.X, e.Y)
        Me.Cursor = Cursors.SizeAll
    End Sub

    Private Sub BannerTopPanel_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BannerTopPanel.MouseMove
        If allowCoolMove = True Then
            ' The offset is measured against the original grab point, not the previous move,
            ' because the panel moves with the form and e is relative to its new position.
            ' Example: grabbed at (10,5), a move reported at (14,8) shifts the form by (4,3),
            ' after which the same mouse position reads (10,5) again.
            Me.Location = New Point(Me.Location.X + e.X - myCoolPoint.X, Me.Location.Y + e.Y - myCoolPoint.Y)
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag and restores the cursor. Without this, later mouse moves over the banner would
    ''' keep moving the form.
    ''' </summary>
    Private Sub BannerTopPanel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BannerTopPanel.MouseUp
        allowCoolMove = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CloseBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBox.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The close, minimize and feedback boxes each use a plain, "h" and "p" image set: hover and
    ''' mouse-up show "h", mouse-down shows "p", and leave restores the plain image.
    ''' </summary>
    Private Sub CloseBox_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBox.MouseEnter, CloseBox.MouseUp
        CloseBox.Image = My.Resources.closeh
    End Sub

    Private Sub CloseBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CloseBox.MouseDown
        CloseBox.Image = My.Resources.closep
    End Sub

    Private Sub CloseBox_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBox.MouseLeave
        CloseBox.Image = My.Resources.close
    End Sub

    Private Sub MinimizeBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeBox.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub MinimizeBox_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeBox.MouseEnter, MinimizeBox.MouseUp
        MinimizeBox.Image = My.Resources.minimizeh
    End Sub

    Private Sub MinimizeBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MinimizeBox.MouseDown
        MinimizeBox.Image = My.Resources.minimizep
    End Sub

    Private Sub MinimizeBox_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeBox.MouseLeave
        MinimizeBox.Image = My.Resources.minimize
    End Sub

    Private Sub FeedbackBox_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedbackBox.MouseEnter, FeedbackBox.MouseUp
        FeedbackBox.Image = My.Resources.feedbackh
    End Sub

    Private Sub FeedbackBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FeedbackBox.MouseDown
        FeedbackBox.Image = My.Resources.feedbackp
    End Sub

    Private Sub FeedbackBox_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedbackBox.MouseLeave
        FeedbackBox.Image = My.Resources.feedback
    End Sub
#End Region

#End Region

#Region "Sliders"

    ''' <summary>
    ''' Every protection switch first asks for the password while password protection is on. A
    ''' prompt that does not end with OK returns before any registry write or UI change.
    ''' </summary>
    Private Sub WriteProtectSlider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteProtectSlider.Click
        'See if password protected
        If isPwdEnabled = True Then
            ' Lightbox is shown just before the prompt. ShowDialog blocks here until AskPassword
            ' closes, so DialogResult is final when it is tested.
            Lightbox.Show()
            Dim passwordPrompt As New AskPassword
            passwordPrompt.ShowDialog()
            If Not passwordPrompt.DialogResult = Windows.Forms.DialogResult.OK Then
                Return
            End If
        End If

        ' checkd is False while the USB device lock is on, as set by the lock handlers and
        ' USB_getStatus. The toggle is then skipped, and the greyed "d" images show why.
        If checkd = True Then
            ' The Tag holds the current state, so the click toggles it. On writes WriteProtect 0
            ' and Off writes 1. ShowSwitch then updates the slider, the status icon and both Tags,
            ' drawing normal images because checkd is True here.
            If WriteProtectSlider.Tag Is "On" Then
                USB_disableWriteProtect()
                ShowSwitch(WriteProtectSlider, WriteProtectStatus, False)
                StatusBottomColorProgress("USB Write Protection has been successfully disabled.")
            Else
                USB_enableWriteProtect()
                ShowSwitch(WriteProtectSlider, WriteProtectStatus, True)
                StatusBottomColorSuccess("USB Write Protection has been successfully enabled.")
            End If
        End If
        ' Runs even when the toggle was skipped, because One-Click Protection is derived from this
        ' slider's Tag.
        OneClick_getStatus()
    End Sub
    ''' <summary>
    ''' Device lock has no checkd guard. It is the switch that sets checkd, so it must stay usable
    ''' while the other switches are greyed.
    ''' </summary>
    Private Sub DeviceLockSlider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeviceLockSlider.Click
        'See if password protected
        If isPwdEnabled = True Then
            Lightbox.Show()
            Dim passwordPrompt As New AskPassword
            passwordPrompt.ShowDialog()
            If Not passwordPrompt.DialogResult = Windows.Forms.DialogResult.OK Then
                Return
            End If
        End If

        'Disable all other storagies device 
        If DeviceLockSlider.Tag Is "On" Then
            USB_enableAllStorageDevices()
            DeviceLockSlider.Image = My.Resources.slidersmalloff
            DeviceLockStatus.Image = My.Resources.atticon
            LockUSBBox.Image = My.Resources.sliderbigoff
            DeviceLockSlider.Tag = "Off"
            DeviceLockStatus.Tag = "Off"
            LockUSBBox.Tag = "Off"
            ' Both branches set checkd True; only the image differs, chosen from the switch's own
            ' Tag.
            If WriteProtectSlider.Tag Is "On" Then
                WriteProtectSlider.Image = My.Resources.slidersmallon
                checkd = True
            Else
                WriteProtectSlider.Image = My.Resources.slidersmalloff
                checkd = True
            End If
            If AutorunSlider.Tag Is "On" Then
                AutorunSlider.Image = My.Resources.slidersmallon
                checkd = True
            Else
                AutorunSlider.Image = My.Resources.slidersmalloff
                checkd = True
            End If
            ' The big One-Click box gets its normal image back, chosen from its own Tag.
            If OneClickBox.Tag Is "On" Then
                OneClickBox.Image = My.Resources.sliderbigon
                clickd = True
            Else
                OneClickBox.Image = My.Resources.sliderbigoff
                checkd = True
            End If
            StatusBottomColorProgress("USB Device Lock has been successfully disabled.")
        Else
            ' Turning the lock on writes Start 4, then swaps write protection, autorun and
            ' One-Click to their greyed "d" images and clears checkd. From then on their handlers
            ' skip their toggles until the lock is turned off.
            USB_disableAllStorageDevices()
            DeviceLockSlider.Image = My.Resources.slidersmallon
            DeviceLockStatus.Image = My.Resources.tickicon
            LockUSBBox.Image = My.Resources.sliderbigon
            DeviceLockSlider.Tag = "On"
            DeviceLockStatus.Tag = "On"
            LockUSBBox.Tag = "On"

            If WriteProtectSlider.Tag Is "On" Then
                WriteProtectSlider.Image = My.Resources.slidersmallond
                checkd = False
            Else
                WriteProtectSlider.Image = My.Resources.slidersmalloffd
                checkd = False
            End If
            If AutorunSlider.Tag Is "On" Then
                AutorunSlider.Image = My.Resources.slidersmallond
                checkd = False
            Else
                AutorunSlider.Image = My.Resources.slidersmalloffd
                checkd = False
            End If
            If OneClickBox.Tag Is "On" Then
                OneClickBox.Image = My.Resources.sliderbigond
                clickd = False
            Else
                OneClickBox.Image = My.Resources.sliderbigoffd
                clickd = False
            End If
            StatusBottomColorSuccess("USB Device Lock has been successfully enabled.")

        End If
    End Sub
    ''' <summary>
    ''' The registry editor switch has no checkd test, so it stays usable while the USB lock is on.
    ''' </summary>
    Private Sub RegistrySlider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrySlider.Click
        'See if password protected
        If isPwdEnabled = True Then
            Lightbox.Show()
            Dim passwordPrompt As New AskPassword
            passwordPrompt.ShowDialog()
            If Not passwordPrompt.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Return
            End If
        End If

        'Enable Regedit
        If RegistrySlider.Tag Is "On" Then
            REG_EnableRegedit()
            RegistrySlider.Image = My.Resources.slidersmalloff
            RegistryStatus.Image = My.Resources.atticon
            RegistrySlider.Tag = "Off"
            RegistryStatus.Tag = "Off"
            StatusBottomColorProgress("Registry Editor Protection has been successfully disabled.")
        Else  'Disable Regedit
            REG_DisableRegedit()
            RegistrySlider.Image = My.Resources.slidersmallon
            RegistryStatus.Image = My.Resources.tickicon
            RegistrySlider.Tag = "On"
            RegistryStatus.Tag = "On"
            StatusBottomColorSuccess("Registry Editor Protection has been successfully enabled.")
        End If

        OneClick_getStatus()
    End Sub
    ''' <summary>
    ''' Guarded by checkd like write protection, so it does nothing while the USB lock is on.
    ''' </summary>
    Private Sub AutorunSlider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutorunSlider.Click
        'See if password protected
        If isPwdEnabled = True Then
            Lightbox.Show()
            Dim passwordPrompt As New AskPassword
            passwordPrompt.ShowDialog()
            If Not passwordPrompt.DialogResult = Windows.Forms.DialogResult.OK Then
                Return
            End If
        End If

        If checkd = True Then
            ' The method names are the reverse of the switch: the switch On means autorun is
            ' blocked. Turning it off therefore calls Autorun_Enable, which writes 145, and
            ' turning it on calls Autorun_Disable, which writes 255.
            If AutorunSlider.Tag Is "On" Then
                Autorun_Enable()
                AutorunSlider.Image = My.Resources.slidersmalloff
                AutorunStatus.Image = My.Resources.atticon
                AutorunSlider.Tag = "Off"
                AutorunStatus.Tag = "Off"
                StatusBottomColorProgress("USB Device Autorun has been successfully disabled.")
            Else
                Autorun_Disable()
                AutorunSlider.Image = My.Resources.slidersmallon
                AutorunStatus.Image = My.Resources.tickicon
                AutorunSlider.Tag = "On"
                AutorunStatus.Tag = "On"
                StatusBottomColorSuccess("USB Device Autorun has been successfully enabled.")
            End If
        End If
        OneClick_getStatus()
    End Sub
    ''' <summary>
    ''' LockUSBBox is the big counterpart of DeviceLockSlider and runs the same steps. Both keep the
    ''' two controls' Tags equal, so either control can be clicked to toggle the lock.
    ''' </summary>
    Private Sub LockUSBBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockUSBBox.Click
        'See if password protected
        If isPwdEnabled = True Then
            Lightbox.Show()
            Dim passwordPrompt As New AskPassword
            passwordPrompt.ShowDialog()
            If Not passwordPrompt.DialogResult = Windows.Forms.DialogResult.OK Then
                Return
            End If
        End If

        'Disable all other storage device
        If LockUSBBox.Tag Is "On" Then
            USB_enableAllStorageDevices()
            DeviceLockSlider.Image = My.Resources.slidersmalloff
            DeviceLockStatus.Image = My.Resources.atticon
            LockUSBBox.Image = My.Resources.sliderbigoff
            DeviceLockSlider.Tag = "Off"
            DeviceLockStatus.Tag = "Off"
            LockUSBBox.Tag = "Off"
            If WriteProtectSlider.Tag Is "On" Then
                WriteProtectSlider.Image = My.Resources.slidersmallon
                checkd = True
            Else
                WriteProtectSlider.Image = My.Resources.slidersmalloff
                checkd = True
            End If
            If AutorunSlider.Tag Is "On" Then
                AutorunSlider.Image = My.Resources.slidersmallon
                checkd = True
            Else
                AutorunSlider.Image = My.Resources.slidersmalloff
                checkd = True
            End If
            If OneClickBox.Tag Is "On" Then
                OneClickBox.Image = My.Resources.sliderbigon
                clickd = True
            Else
                OneClickBox.Image = My.Resources.sliderbigoff
                checkd = True
            End If
            StatusBottomColorProgress("USB Devices Lock has been successfully disabled.")
        Else
            USB_disableAllStorageDevices()
            DeviceLockSlider.Image = My.Resources.slidersmallon
            DeviceLockStatus.Image = My.Resources.tickicon
            LockUSBBox.Image = My.Resources.sliderbigon
            DeviceLockSlider.Tag = "On"
            DeviceLockStatus.Tag = "On"
            LockUSBBox.Tag = "On"

            If WriteProtectSlider.Tag Is "On" Then
                WriteProtectSlider.Image = My.Resources.slidersmallond
                checkd = False
            Else
                WriteProtectSlider.Image = My.Resources.slidersmalloffd
                checkd = False
            End If
            If AutorunSlider.Tag Is "On" Then
                AutorunSlider.Image = My.Resources.slidersmallond
                checkd = False
            Else
                AutorunSlider.Image = My.Resources.slidersmalloffd
                checkd = False
            End If
            If OneClickBox.Tag Is "On" Then
                OneClickBox.Image = My.Resources.sliderbigond
                clickd = False
            Else
                OneClickBox.Image = My.Resources.sliderbigoffd
                clickd = False
            End If
            StatusBottomColorSuccess("USB Devices Lock has been successfully enabled.")
        End If
    End Sub
    ''' <summary>
    ''' Switches write protection, autorun protection and registry editor protection together.
    ''' Nothing happens while the USB lock is on (checkd False), not even the status refresh.
    ''' </summary>
    Private Sub OneClickBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OneClickBox.Click
        'See if password protected
        If isPwdEnabled = True Then
            Lightbox.Show()
            Dim passwordPrompt As New AskPassword
            passwordPrompt.ShowDialog()
            If Not passwordPrompt.DialogResult = Windows.Forms.DialogResult.OK Then
                Return
            End If
        End If

        If checkd = True Then
            ' The box's own Tag decides the direction for all three: On turns all of them off and
            ' Off turns all of them on, whatever each switch showed. Example: with only registry
            ' protection on, the box is Off, so a click turns write protection and autorun
            ' protection on and writes registry protection on again.
            If OneClickBox.Tag Is "On" Then
                'Make Write Protect Disable
                WriteProtectSlider.Tag = "Off"
                AutorunSlider.Tag = "Off"
                RegistrySlider.Tag = "Off"
                OneClickBox.Tag = "Off"
                WriteProtectSlider.Image = My.Resources.slidersmalloff
                AutorunSlider.Image = My.Resources.slidersmalloff
                RegistrySlider.Image = My.Resources.slidersmalloff
                WriteProtectStatus.Image = My.Resources.atticon
                AutorunStatus.Image = My.Resources.atticon
                RegistryStatus.Image = My.Resources.atticon
                OneClickBox.Image = My.Resources.sliderbigoff
                USB_disableWriteProtect()
                Autorun_Enable()
                REG_EnableRegedit()
                StatusBottomColorProgress("One-Click Protection has been successfully disabled.")
            Else
                WriteProtectSlider.Tag = "On"
                AutorunSlider.Tag = "On"
                RegistrySlider.Tag = "On"
                OneClickBox.Tag = "On"
                WriteProtectSlider.Image = My.Resources.slidersmallon
                AutorunSlider.Image = My.Resources.slidersmallon
                RegistrySlider.Image = My.Resources.slidersmallon
                WriteProtectStatus.Image = My.Resources.tickicon
                AutorunStatus.Image = My.Resources.tickicon
                RegistryStatus.Image = My.Resources.tickicon
                OneClickBox.Image = My.Resources.sliderbigon
                USB_enableWriteProtect()
                Autorun_Disable()
                REG_DisableRegedit()
                StatusBottomColorSuccess("One-Click Protection has been successfully enabled.")
            End If
            ' Re-derives One-Click from the three Tags just set. This also rewrites the header
            ' texts and fades the top status panel when the overall state changed.
            OneClick_getStatus()
        End If

    End Sub
    ''' <summary>
    ''' Both forms are opened without a modal wait through their default instances. BringToFront
    ''' keeps the prompt above the Lightbox shown just before it.
    ''' </summary>
    Private Sub PasswordSlider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordSlider.Click
        Lightbox.Show()
        If isPwdEnabled Then
            DisablePassword.Show()
            DisablePassword.BringToFront()
        Else
            SetPassword.Show()
            SetPassword.BringToFront()
        End If
    End Sub

#End Region

#Region "Change Password Form"

    ''' <summary>
    ''' Each of the three fields keeps an On or Off Tag. ValidateButton enables Change Password only
    ''' when all three are On.
    ''' </summary>
    Private Sub currentextbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles currentextbox.TextChanged
        'Is current pass correct
        If ConfirmPwd(currentextbox.Text) Then
            currentpic.Image = My.Resources.textboxborderc
            currentextbox.Tag = "On"
            ErrorPassNotC.Visible = False
        Else
            currentpic.Image = My.Resources.textboxborderw
            currentextbox.Tag = "Off"
        End If
        ValidateButton()
    End Sub

    ''' <summary>
    ''' The new password can only be typed once the current one matches. Otherwise the text is
    ''' wiped, focus returns to the current-password field and its error is shown.
    ''' </summary>
    Private Sub newtextbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newtextbox.TextChanged
        'Is current pass correct
        If Not ConfirmPwd(currentextbox.Text) Then
            newtextbox.Text = ""
            currentextbox.Focus()
            currentpic.Image = My.Resources.textboxborderw
            ErrorPassNotC.Visible = True
        ElseIf newtextbox.Text.Length > 5 Then 'Is changed pass correct
            newpic.Image = My.Resources.textboxborderc
            ErrorPassMin.Visible = False
            newtextbox.Tag = "On"
        Else
            newtextbox.Tag = "Off"
            ' The red border stays only if the length error is already showing, which happens
            ' after an attempt to confirm too early. While the first characters are typed, the
            ' plain border is shown.
            If ErrorPassMin.Visible = True Then
                newpic.Image = My.Resources.textboxborderw
            Else
                newpic.Image = My.Resources.textboxborder
            End If
        End If
        ' Editing the new password re-checks the confirmation, so a confirm field that matched the
        ' old text cannot keep the button enabled.
        confirmtextbox.Tag = If(confirmtextbox.Text = newtextbox.Text, "On", "Off")
        ValidateButton()
    End Sub

    ''' <summary>
    ''' A click into the field runs the same current-password check as typing, so the field cannot
    ''' be filled before the current password is correct.
    ''' </summary>
    Private Sub newtextbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newtextbox.Click
        'Is current pass correct
        If Not ConfirmPwd(currentextbox.Text) Then
            newtextbox.Text = Nothing
            currentextbox.Focus()
            currentpic.Image = My.Resources.textboxborderw
            ErrorPassNotC.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Checks in order: current password, then new password length, then whether the two match.
    ''' Each earlier failure clears this field and moves focus to the field that failed.
    ''' </summary>
    Private Sub confirmtextbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confirmtextbox.TextChanged
        'Is current pass correct
        If Not ConfirmPwd(currentextbox.Text) Then
            confirmtextbox.Text = ""
            currentextbox.Focus()
            currentpic.Image = My.Resources.textboxborderw
            ErrorPassNotC.Visible = True
        ElseIf newtextbox.Text.Length < 6 Then 'Is changed pass correct
            confirmtextbox.Text = ""
            newtextbox.Focus()
            newpic.Image = My.Resources.textboxborderw
            ErrorPassMin.Visible = True
        ElseIf confirmtextbox.Text = newtextbox.Text Then 'If confirm pass is same as changed pass
            confirmpic.Image = My.Resources.textboxborderc
            confirmtextbox.Tag = "On"
            ' The button image set here is then overridden by ValidateButton from the three Tags,
            ' so the final image always follows ValidateButton.
            changepassbutton.Image = My.Resources.changepassworde
        Else
            confirmpic.Image = My.Resources.textboxborderw
            confirmtextbox.Tag = "Off"
            changepassbutton.Image = My.Resources.changepasswordd

        End If
        ValidateButton()
    End Sub

    ''' <summary>
    ''' A click runs the same ordered checks as typing, so the confirm field cannot be entered out
    ''' of order.
    ''' </summary>
    Private Sub confirmtextbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confirmtextbox.Click
        'Is current pass correct
        If Not ConfirmPwd(currentextbox.Text) Then
            confirmtextbox.Text = Nothing
            currentextbox.Focus()
            currentpic.Image = My.Resources.textboxborderw
            ErrorPassNotC.Visible = True
        ElseIf newtextbox.Text.Length < 6 Then 'Is changed pass correct
            confirmtextbox.Text = Nothing
            newtextbox.Focus()
            newpic.Image = My.Resources.textboxborderw
            ErrorPassMin.Visible = True
        ElseIf confirmtextbox.Text = newtextbox.Text Then 'If confirm pass is same as changed pass
            confirmpic.Image = My.Resources.textboxborderc
            confirmtextbox.Tag = "On"
            changepassbutton.Image = My.Resources.changepassworde
        Else
            confirmpic.Image = My.Resources.textboxborderw
            confirmtextbox.Tag = "Off"
            changepassbutton.Image = My.Resources.changepasswordd

        End If
        ValidateButton()
    End Sub

    ''' <summary>
    ''' FileMode.Create truncates any existing password file before the hash text is written. Any
    ''' exception, such as a missing folder or denied access, becomes a False result instead of
    ''' being thrown.
    ''' </summary>
    Private Function StorePassword(ByVal newPwdEncrypted As String) As Boolean
        Try
            Dim objWriter As New System.IO.StreamWriter(New System.IO.FileStream(strPwdFilePath, System.IO.FileMode.Create, System.IO.FileAccess.Write))
            objWriter.Write(newPwdEncrypted)
            objWriter.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The change-password button uses its "h" and "p" images only while its Tag is On. While Off
    ''' it keeps the disabled "d" image through hover and press.
    ''' </summary>
    Private Sub changepassbutton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changepassbutton.MouseLeave
        If changepassbutton.Tag Is "On" Then
            changepassbutton.Image = My.Resources.changepassworde
        End If
    End Sub

    Private Sub changepassbutton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changepassbutton.MouseEnter
        If changepassbutton.Tag Is "On" Then
            changepassbutton.Image = My.Resources.changepasswordh
        End If
    End Sub

    Private Sub changepassbutton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles changepassbutton.MouseDown
        If changepassbutton.Tag Is "On" Then
            changepassbutton.Image = My.Resources.changepasswordp
        End If
    End Sub

    Private Sub changepassbutton_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles changepassbutton.MouseUp
        If changepassbutton.Tag Is "On" Then
            changepassbutton.Image = My.Resources.changepasswordh
        End If
    End Sub

    Private Sub changepassbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changepassbutton.Click
        ' The Tag, not the image, decides whether a click acts. It is On only after ValidateButton
        ' found all three fields On.
        If changepassbutton.Tag = "On" Then

            ' The file holds the MD5Hash result of the new password, not the typed text.
            Dim newPwdEncrypted As String = MD5Hash(newtextbox.Text)
            If StorePassword(newPwdEncrypted) Then
                isPwdEnabled = True
                StatusBottomColorSuccess("Password succesfully changed.")
            Else
                StatusBottomColorError("ERROR : Failed to save the password.")
            End If
            ' Refreshes the password UI from the stored state whether or not saving succeeded.
            CheckPasswordStatus()

            ' The whole form is reset after an attempt. Clear raises each field's TextChanged,
            ' whose handlers can redraw borders and show errors, so the image and error
            ' assignments placed after the Clear calls are what finally restore the plain state.
            confirmtextbox.Tag = "Off"
            newtextbox.Tag = "Off"
            currentextbox.Tag = "Off"
            confirmtextbox.Clear()
            newtextbox.Clear()
            currentextbox.Clear()
            changepassbutton.Tag = "Off"
            changepassbutton.Image = My.Resources.changepasswordd
            confirmpic.Image = My.Resources.textboxborder
            newpic.Image = My.Resources.textboxborder
            currentpic.Image = My.Resources.textboxborder
            ErrorPassMin.Visible = False
            ErrorPassNotC.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' The one place that derives the button state. Each field handler calls it last, so the button
    ''' always follows the three Tags.
    ''' </summary>
    Private Sub ValidateButton()
        If confirmtextbox.Tag = "On" And newtextbox.Tag = "On" And currentextbox.Tag = "On" Then
            changepassbutton.Tag = "On"
            changepassbutton.Image = My.Resources.changepassworde
        Else
            changepassbutton.Tag = "Off"
            changepassbutton.Image = My.Resources.changepasswordd
        End If
    End Sub

#End Region

#Region "Status Update"
    ''' <summary>
    ''' Each status helper sets the bottom text and starts the fade from the strip's current
    ''' BackColor. Success is used for "enabled" messages, progress for "disabled" ones, and error
    ''' for failed saves.
    ''' </summary>
    Public Sub StatusBottomColorSuccess(ByVal label As String)
        StatusLabel.Text = label
        Visual.FadeColor(StatusBottom, "BackColor", StatusBottom.BackColor, ColorTranslator.FromHtml("#9fd148"), 10, 20)
    End Sub

    Public Sub StatusBottomColorProgress(ByVal label As String)
        StatusLabel.Text = label
        Visual.FadeColor(StatusBottom, "BackColor", StatusBottom.BackColor, ColorTranslator.FromHtml("#f99645"), 10, 20)
    End Sub

    Public Sub StatusBottomColorError(ByVal label As String)
        StatusLabel.Text = label
        Visual.FadeColor(StatusBottom, "BackColor", StatusBottom.BackColor, ColorTranslator.FromHtml("#eb6553"), 10, 20)
    End Sub

    ''' <summary>
    ''' Uses the same colour value as the banner. It is used for neutral hover hints.
    ''' </summary>
    Public Sub StatusBottomColorBack(ByVal label As String)
        StatusLabel.Text = label
        Visual.FadeColor(StatusBottom, "BackColor", StatusBottom.BackColor, ColorTranslator.FromHtml("#61c0ed"), 10, 20)
    End Sub
#End Region

#Region "Other Control"

    ''' <summary>
    ''' This hover hint describes what a click on PasswordSlider will do, based on isPwdEnabled.
    ''' </summary>
    Private Sub PasswordSlider_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordSlider.MouseEnter
        If isPwdEnabled Then
            StatusBottomColorBack("Disable Password Protection")
        Else
            StatusBottomColorBack("Enable Password Protection")
        End If
    End Sub

    ''' <summary>
    ''' The refresh button's leave image is "e" rather than a plain image; hover and mouse-up show
    ''' "h" and mouse-down shows "p".
    ''' </summary>
    Private Sub RefreshButton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.MouseLeave
        RefreshButton.Image = My.Resources.refreshe
    End Sub

    Private Sub RefreshButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.MouseEnter
        RefreshButton.Image = My.Resources.refreshh
    End Sub

    Private Sub RefreshButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RefreshButton.MouseDown
        RefreshButton.Image = My.Resources.refreshp
    End Sub

    Private Sub RefreshButton_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RefreshButton.MouseUp
        RefreshButton.Image = My.Resources.refreshh
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        RefreshFlowPanel()
    End Sub


#End Region

End Class
