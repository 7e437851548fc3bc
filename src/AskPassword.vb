' Shows a password dialog that fades in centred over Main and fades out when it closes with OK or
' Cancel. Each edit of passwordtextbox is checked with ConfirmPwd, and the result is stored as
' "On" or "Off" in passswordbutton.Tag. That tag controls the proceed button's images and its
' Click. Dragging TopPanel moves this form, Main and Lightbox by the same offset, using
' allowCoolMove and myCoolPoint. Both exit paths set DialogResult, then start TimerOut and
' Lightbox.tmr_out. TimerOut closes the form once its opacity reaches zero.
Partial Public Class AskPassword
    ''' <summary>
    ''' True only between a TopPanel mouse down and mouse up, and MouseMove moves the windows only
    ''' while it is set.
    ''' </summary>
    Private allowCoolMove As Boolean = False
    ''' <summary>
    ''' Cursor position inside TopPanel at mouse down, and each move is measured against it.
    ''' </summary>
    Private myCoolPoint As New Point

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here with AddHandler, while MouseMove and MouseUp use Handles
        ' clauses.
        AddHandler TopPanel.MouseDown, AddressOf TopPanel_MouseDown
    End Sub

    Private Sub AskPassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Me.StartPosition = FormStartPosition.Manual
        ' Centres over Main: with Main at X 100 and width 800 and this form 400 wide, X = 100 +
        ' (800 - 400) / 2 = 300.
        Me.Location = New Point(Main.Location.X + (Main.Width - Me.Width) / 2, Main.Location.Y + (Main.Height - Me.Height) / 2)
        ' Starts invisible; TimerIn adds 0.1 per tick, so it takes about ten ticks to become fully
        ' shown.
        Me.Opacity = 0
        TimerIn.Enabled = True
    End Sub

#Region " Transition "
    Private Sub TimerIn_Tick(sender As Object, e As EventArgs) Handles TimerIn.Tick
        Me.Opacity += 0.1
        If Me.Opacity = 1 Then TimerIn.Enabled = False
    End Sub

    Private Sub TimerOut_Tick(sender As Object, e As EventArgs) Handles TimerOut.Tick
        Me.Opacity -= 0.1
        If Me.Opacity = 0 Then
            TimerOut.Enabled = False
            ' Closing happens only here, after the fade, and DialogResult was already set by
            ' whichever click started TimerOut.
            Me.Close()
        End If
    End Sub

#End Region

#Region " Custom Top Panel "
    Private Sub TopPanel_MouseDown(sender As Object, e As MouseEventArgs)
        allowCoolMove = True
        myCoolPoint = New Point(e.X, e.Y)
        Me.Cursor = Cursors.SizeAll
    End Sub

    Private Sub TopPanel_Paint(sender As Object, e As PaintEventArgs) Handles TopPanel.Paint
        TopPanel.BackColor = System.Drawing.ColorTranslator.FromHtml("#61c0ed")
    End Sub

    Private Sub TopPanel_MouseMove(sender As Object, e As MouseEventArgs) Handles TopPanel.MouseMove
        If allowCoolMove = True Then
            ' All three windows get the same offset, so they keep their relative places. If the
            ' mouse was pressed at (10,5) and is now at (14,8), each window moves by (4,3).
            Me.Location = New Point(Me.Location.X + e.X - myCoolPoint.X, Me.Location.Y + e.Y - myCoolPoint.Y)
            Main.Location = New Point(Main.Location.X + e.X - myCoolPoint.X, Main.Location.Y + e.Y - myCoolPoint.Y)
            Lightbox.Location = New Point(Lightbox.Location.X + e.X - myCoolPoint.X, Lightbox.Location.Y + e.Y - myCoolPoint.Y)
        End If
    End Sub

    Private Sub TopPanel_MouseUp(sender As Object, e As MouseEventArgs) Handles TopPanel.MouseUp
        allowCoolMove = False
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region " Exit"
    Private Sub ClosePassword_MouseLeave(sender As Object, e As EventArgs) Handles ClosePassword.MouseLeave
        ClosePassword.Image = My.Resources.close
    End Sub

    Private Sub ClosePassword_MouseEnter(sender As Object, e As EventArgs) Handles ClosePassword.MouseEnter
        ClosePassword.Image = My.Resources.closeh
    End Sub
    Private Sub ClosePassword_MouseDown(sender As Object, e As MouseEventArgs) Handles ClosePassword.MouseDown
        ClosePassword.Image = My.Resources.closep
    End Sub
    Private Sub ClosePassword_MouseUp(sender As Object, e As MouseEventArgs) Handles ClosePassword.MouseUp
        ClosePassword.Image = My.Resources.closeh
    End Sub

    Private Sub ClosePassword_Click(sender As Object, e As EventArgs) Handles ClosePassword.Click
        ' The result is set now, but the form closes later, when TimerOut_Tick reaches zero
        ' opacity.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Lightbox.tmr_out.Enabled = True
        TimerOut.Enabled = True
    End Sub
#End Region

#Region "  Password Textboxes "
    Private Sub passwordtextbox_TextChanged(sender As Object, e As EventArgs) Handles passwordtextbox.TextChanged
        ' Runs on every change of the text, and the Tag string is the only record of whether the
        ' current text passed ConfirmPwd.
        If ConfirmPwd(passwordtextbox.Text) Then
            passpic.Image = My.Resources.textboxborderc
            passswordbutton.Tag = "On"
            passswordbutton.Image = My.Resources.proceede
        Else
            passpic.Image = My.Resources.textboxborderw
            passswordbutton.Tag = "Off"
            passswordbutton.Image = My.Resources.proceedd
        End If

    End Sub


    Private Sub passswordbutton_MouseLeave(sender As Object, e As EventArgs) Handles passswordbutton.MouseLeave
        ' The hover and press images change only while Tag is "On", so the proceedd image set for
        ' "Off" stays in place.
        If passswordbutton.Tag Is "On" Then
            passswordbutton.Image = My.Resources.proceede
        End If
    End Sub

    Private Sub passswordbutton_MouseEnter(sender As Object, e As EventArgs) Handles passswordbutton.MouseEnter
        If passswordbutton.Tag Is "On" Then
            passswordbutton.Image = My.Resources.proceedh
        End If
    End Sub

    Private Sub passswordbutton_MouseDown(sender As Object, e As MouseEventArgs) Handles passswordbutton.MouseDown
        If passswordbutton.Tag Is "On" Then
            passswordbutton.Image = My.Resources.proceedp
        End If
    End Sub
    Private Sub passswordbutton_MouseUp(sender As Object, e As MouseEventArgs) Handles passswordbutton.MouseUp
        If passswordbutton.Tag Is "On" Then
            passswordbutton.Image = My.Resources.proceedh
        End If
    End Sub
    ''' <summary>
    ''' FileMode.Create replaces any existing file at strPwdFilePath. A failure returns False.
    ''' </summary>
    Protected Function StorePassword(ByVal newPwdEncrypted As String) As Boolean
        Try
            Dim tw As New System.IO.StreamWriter( _
                    New System.IO.FileStream(strPwdFilePath, IO.FileMode.Create, IO.FileAccess.Write))
            tw.Write(newPwdEncrypted)
            tw.Close()
        Catch ex As Exception
            ' no exception handling, may break INNO instalation
            Return False
        End Try
        ' True is returned only when Write and Close both finish without an exception.
        Return True
    End Function
    Private Sub passswordbutton_Click(sender As Object, e As EventArgs) Handles passswordbutton.Click
        ' A click does nothing unless the last text check left Tag set to "On".
        If passswordbutton.Tag = "On" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            TimerOut.Enabled = True
            Lightbox.tmr_out.Enabled = True
        Else
            Exit Sub
        End If
    End Sub
#End Region

#Region "Unused Stuff"
    Private Sub passpic_Click(sender As Object, e As EventArgs) Handles passpic.Click

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub
#End Region

End Class
