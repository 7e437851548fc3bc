Partial Public Class SetPassword
    ''' <summary>
    ''' Set to True while the title panel is being dragged. The MouseMove handler reads it to decide
    ''' whether to move the windows.
    ''' </summary>
    Dim allowCoolMove As Boolean = False
    ''' <summary>
    ''' Where the cursor grabbed the title panel, in the panel's own coordinates. Each MouseMove
    ''' measures its offset from this point.
    ''' </summary>
    Dim myCoolPoint As New Point

    Public Sub New()
        InitializeComponent()
        ' TopPanel_MouseDown has no Handles clause, so it is wired up here at construction.
        AddHandler TopPanel.MouseDown, AddressOf TopPanel_MouseDown
    End Sub

    Private Sub SetPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.TopMost = True
        Me.StartPosition = FormStartPosition.Manual
        ' Centres this form over Main. For example, Main at X=100 with width 800 and this form 400
        ' wide gives X = 100 + (800 - 400) / 2 = 300.
        Me.Location = New Point(Main.Location.X + (Main.Width - Me.Width) / 2, Main.Location.Y + (Main.Height - Me.Height) / 2)
        ' The form starts fully transparent and TimerIn fades it in.
        Me.Opacity = 0
        TimerIn.Enabled = True

    End Sub

    Private Sub TimerIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerIn.Tick
        ' Each tick adds 0.1 opacity. The timer switches itself off once the form is fully opaque.
        Me.Opacity = Me.Opacity + 0.1
        If Me.Opacity = 1 Then
            TimerIn.Enabled = False
        End If
    End Sub

    Private Sub TimerOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOut.Tick
        ' The fade-out mirrors the fade-in. The form closes only after it has become fully
        ' transparent.
        Me.Opacity = Me.Opacity - 0.1
        If Me.Opacity = 0 Then
            TimerOut.Enabled = False
            Me.Close()
        End If
    End Sub

    Private Sub TopPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TopPanel.Paint
        TopPanel.BackColor = System.Drawing.ColorTranslator.FromHtml("#61c0ed")
    End Sub

    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub CloseSetPassword_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseSetPassword.MouseLeave
        CloseSetPassword.Image = My.Resources.close
    End Sub

    Private Sub CloseSetPassword_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseSetPassword.MouseEnter
        CloseSetPassword.Image = My.Resources.closeh
    End Sub

    Private Sub CloseSetPassword_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CloseSetPassword.MouseDown
        CloseSetPassword.Image = My.Resources.closep
    End Sub

    Private Sub CloseSetPassword_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CloseSetPassword.MouseUp
        CloseSetPassword.Image = My.Resources.closeh
    End Sub

    Private Sub CloseSetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseSetPassword.Click
        ' Starts Lightbox's fade-out timer, but this form closes at once instead of fading through
        ' TimerOut.
        Lightbox.tmr_out.Enabled = True
        Me.Close()
    End Sub

    Private Sub TopPanel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        allowCoolMove = True
        myCoolPoint = New Point(e.X, e.Y)
        ' The move cursor shows while dragging, until TopPanel_MouseUp restores it.
        Me.Cursor = Cursors.SizeAll
    End Sub

    Private Sub TopPanel_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TopPanel.MouseMove

        If allowCoolMove = True Then
            ' The panel moves with the form, so e is always relative to the grab point. Grabbing
            ' at (10,5) and moving to (14,5) shifts every window 4 px right.
            Me.Location = New Point(Me.Location.X + (e.X - myCoolPoint.X), Me.Location.Y + (e.Y - myCoolPoint.Y))
            ' Main and Lightbox get the same offset, so all three windows stay in the same
            ' positions relative to each other while dragging.
            Main.Location = New Point(Main.Location.X + (e.X - myCoolPoint.X), Main.Location.Y + (e.Y - myCoolPoint.Y))
            Lightbox.Location = New Point(Lightbox.Location.X + (e.X - myCoolPoint.X), Lightbox.Location.Y + (e.Y - myCoolPoint.Y))
        End If

    End Sub

    Private Sub TopPanel_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TopPanel.MouseUp
        allowCoolMove = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click

    End Sub

    Private Sub newpasswordtextbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newpasswordtextbox.TextChanged
        ' The Tag strings "On" and "Off" act as validity flags, and ValidateButton reads them.
        ' Below six characters the border turns to the warning image only if the length error is
        ' already showing.
        If newpasswordtextbox.Text.Length < 6 Then
            newpasswordtextbox.Tag = "Off"
            If ErrorLength.Visible = True Then
                newpasspic.Image = My.Resources.textboxborderw
            Else
                newpasspic.Image = My.Resources.textboxborder
            End If
        Else
            newpasspic.Image = My.Resources.textboxborderc
            newpasswordtextbox.Tag = "On"
            ErrorLength.Visible = False
        End If
        ' Recomputes the match flag here so that editing the new password after confirming it
        ' disables the button again.
        confirmpasswordtextbox.Tag = If(confirmpasswordtextbox.Text = newpasswordtextbox.Text, "On", "Off")
        ValidateButton()
    End Sub

    Private Sub confirmpasswordtextbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confirmpasswordtextbox.TextChanged
        ' Typing in the confirm box is not allowed until the new password has at least six
        ' characters. The confirm box is cleared, focus returns to the new password box and the
        ' length error is shown.
        If newpasswordtextbox.Text.Length < 6 Then
            confirmpasswordtextbox.Text = ""
            newpasswordtextbox.Focus()
            newpasspic.Image = My.Resources.textboxborderw
            ErrorLength.Visible = True
        Else
            If confirmpasswordtextbox.Text = newpasswordtextbox.Text Then
                confirmpasspic.Image = My.Resources.textboxborderc
                confirmpasswordtextbox.Tag = "On"
                ' The button image is set here and then set again by ValidateButton, which makes
                ' the final decision.
                setpassswordbutton.Image = My.Resources.setpassworde
            Else
                confirmpasspic.Image = My.Resources.textboxborderw
                confirmpasswordtextbox.Tag = "Off"
                setpassswordbutton.Image = My.Resources.setpasswordd
            End If
        End If
        ValidateButton()
    End Sub

    Private Sub setpassswordbutton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles setpassswordbutton.MouseLeave
        ' The hover, press and release images change only while the button is enabled (Tag "On").
        ' A disabled button keeps its disabled image.
        If setpassswordbutton.Tag Is "On" Then
            setpassswordbutton.Image = My.Resources.setpassworde
        End If
    End Sub

    Private Sub setpassswordbutton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles setpassswordbutton.MouseEnter
        If setpassswordbutton.Tag Is "On" Then
            setpassswordbutton.Image = My.Resources.setpasswordh
        End If
    End Sub

    Private Sub setpassswordbutton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles setpassswordbutton.MouseDown
        If setpassswordbutton.Tag Is "On" Then
            setpassswordbutton.Image = My.Resources.setpasswordp
        End If
    End Sub

    Private Sub setpassswordbutton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles setpassswordbutton.MouseUp
        If setpassswordbutton.Tag Is "On" Then
            setpassswordbutton.Image = My.Resources.setpasswordh
        End If
    End Sub

    Private Sub confirmpasswordtextbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confirmpasswordtextbox.Click
        ' Clicking into the confirm box early shows the same length error without clearing
        ' anything.
        If newpasswordtextbox.Text.Length < 6 Then
            newpasswordtextbox.Focus()
            newpasspic.Image = My.Resources.textboxborderw
            ErrorLength.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the given string as the whole file content. FileMode.Create replaces any existing
    ''' file. Any exception is swallowed and reported as False.
    ''' </summary>
    Private Function StorePassword(ByVal newPwdEncrypted As String) As Boolean
        'Store the new password
        Try
            Dim sw As New IO.StreamWriter(New IO.FileStream(Program.strPwdFilePath, IO.FileMode.Create, IO.FileAccess.Write))
            'Write New Password to file
            sw.Write(newPwdEncrypted)
            sw.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Private Sub setpassswordbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setpassswordbutton.Click
        ' Clicks are ignored unless ValidateButton has enabled the button.
        If setpassswordbutton.Tag = "On" Then
            ' Only the MD5Hash result of the typed text is stored, never the text itself.
            Dim setpassword As String = MD5Hash(newpasswordtextbox.Text)

            'Save password to password text file and enable password protection upon launch
            If StorePassword(setpassword) Then
                ' isPwdEnabled becomes True only after a successful write. A failed write leaves
                ' it unchanged and reports an error on Main's status bar instead.
                isPwdEnabled = True
                Main.StatusBottomColorSuccess("Password Protection successfully enabled.")
            Else
                Main.StatusBottomColorError("ERROR : Failed to save the password.")
            End If
            ' Main refreshes its password status whether or not the write succeeded. Then this
            ' form and the lightbox fade out.
            Main.CheckPasswordStatus()
            TimerOut.Enabled = True
            Lightbox.tmr_out.Enabled = True
        End If
    End Sub

    Private Sub ValidateButton()
        ' The button is enabled only when both flags are "On" and the two texts match. In every
        ' other case it is disabled.
        If newpasswordtextbox.Tag = "On" And confirmpasswordtextbox.Tag = "On" And newpasswordtextbox.Text = confirmpasswordtextbox.Text Then
            If newpasswordtextbox.Text = confirmpasswordtextbox.Text Then
                setpassswordbutton.Tag = "On"
                setpassswordbutton.Image = My.Resources.setpassworde
            End If
        Else
            setpassswordbutton.Tag = "Off"
            setpassswordbutton.Image = My.Resources.setpasswordd
        End If
    End Sub

End Class
