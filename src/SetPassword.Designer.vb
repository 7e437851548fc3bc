<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetPassword
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetPassword))
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ErrorLength = New System.Windows.Forms.PictureBox()
        Me.setpassswordbutton = New System.Windows.Forms.PictureBox()
        Me.confirmpasswordtextbox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.confirmpasspic = New System.Windows.Forms.PictureBox()
        Me.newpasswordtextbox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.newpasspic = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.CloseSetPassword = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TimerIn = New System.Windows.Forms.Timer(Me.components)
        Me.TimerOut = New System.Windows.Forms.Timer(Me.components)
        Me.MainPanel.SuspendLayout()
        CType(Me.ErrorLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.setpassswordbutton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.confirmpasspic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.newpasspic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.CloseSetPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.Controls.Add(Me.ErrorLength)
        Me.MainPanel.Controls.Add(Me.setpassswordbutton)
        Me.MainPanel.Controls.Add(Me.confirmpasswordtextbox)
        Me.MainPanel.Controls.Add(Me.Label2)
        Me.MainPanel.Controls.Add(Me.confirmpasspic)
        Me.MainPanel.Controls.Add(Me.newpasswordtextbox)
        Me.MainPanel.Controls.Add(Me.Label17)
        Me.MainPanel.Controls.Add(Me.newpasspic)
        Me.MainPanel.Controls.Add(Me.Label5)
        Me.MainPanel.Controls.Add(Me.PictureBox1)
        Me.MainPanel.Controls.Add(Me.TopPanel)
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(550, 376)
        Me.MainPanel.TabIndex = 0
        '
        'ErrorLength
        '
        Me.ErrorLength.Image = CType(resources.GetObject("ErrorLength.Image"), System.Drawing.Image)
        Me.ErrorLength.Location = New System.Drawing.Point(407, 122)
        Me.ErrorLength.Name = "ErrorLength"
        Me.ErrorLength.Size = New System.Drawing.Size(137, 71)
        Me.ErrorLength.TabIndex = 28
        Me.ErrorLength.TabStop = False
        Me.ErrorLength.Visible = False
        '
        'setpassswordbutton
        '
        Me.setpassswordbutton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.setpassswordbutton.Image = Global.USB_Protection_Tool.My.Resources.Resources.setpasswordd
        Me.setpassswordbutton.Location = New System.Drawing.Point(209, 291)
        Me.setpassswordbutton.Name = "setpassswordbutton"
        Me.setpassswordbutton.Size = New System.Drawing.Size(134, 30)
        Me.setpassswordbutton.TabIndex = 27
        Me.setpassswordbutton.TabStop = False
        '
        'confirmpasswordtextbox
        '
        Me.confirmpasswordtextbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.confirmpasswordtextbox.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.confirmpasswordtextbox.ForeColor = System.Drawing.Color.DarkGray
        Me.confirmpasswordtextbox.Location = New System.Drawing.Point(154, 235)
        Me.confirmpasswordtextbox.Name = "confirmpasswordtextbox"
        Me.confirmpasswordtextbox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.confirmpasswordtextbox.Size = New System.Drawing.Size(200, 20)
        Me.confirmpasswordtextbox.TabIndex = 26
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Open Sans", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGray
        Me.Label2.Location = New System.Drawing.Point(207, 203)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Confirm Password"
        '
        'confirmpasspic
        '
        Me.confirmpasspic.Image = Global.USB_Protection_Tool.My.Resources.Resources.textboxborder
        Me.confirmpasspic.Location = New System.Drawing.Point(145, 226)
        Me.confirmpasspic.Name = "confirmpasspic"
        Me.confirmpasspic.Size = New System.Drawing.Size(259, 38)
        Me.confirmpasspic.TabIndex = 24
        Me.confirmpasspic.TabStop = False
        '
        'newpasswordtextbox
        '
        Me.newpasswordtextbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.newpasswordtextbox.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.newpasswordtextbox.ForeColor = System.Drawing.Color.DarkGray
        Me.newpasswordtextbox.Location = New System.Drawing.Point(154, 146)
        Me.newpasswordtextbox.Name = "newpasswordtextbox"
        Me.newpasswordtextbox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.newpasswordtextbox.Size = New System.Drawing.Size(200, 20)
        Me.newpasswordtextbox.TabIndex = 23
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Open Sans", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkGray
        Me.Label17.Location = New System.Drawing.Point(219, 114)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(111, 20)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "New Password"
        '
        'newpasspic
        '
        Me.newpasspic.Image = Global.USB_Protection_Tool.My.Resources.Resources.textboxborder
        Me.newpasspic.Location = New System.Drawing.Point(145, 137)
        Me.newpasspic.Name = "newpasspic"
        Me.newpasspic.Size = New System.Drawing.Size(259, 38)
        Me.newpasspic.TabIndex = 21
        Me.newpasspic.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label5.Location = New System.Drawing.Point(12, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(383, 19)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Set a new password to secure USB Protection Tool here."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.USB_Protection_Tool.My.Resources.Resources.bordersetpassword
        Me.PictureBox1.Location = New System.Drawing.Point(7, 45)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(497, 31)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.DimGray
        Me.TopPanel.Controls.Add(Me.CloseSetPassword)
        Me.TopPanel.Controls.Add(Me.Label1)
        Me.TopPanel.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(550, 29)
        Me.TopPanel.TabIndex = 0
        '
        'CloseSetPassword
        '
        Me.CloseSetPassword.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CloseSetPassword.Image = Global.USB_Protection_Tool.My.Resources.Resources.close
        Me.CloseSetPassword.Location = New System.Drawing.Point(521, 0)
        Me.CloseSetPassword.Name = "CloseSetPassword"
        Me.CloseSetPassword.Size = New System.Drawing.Size(29, 29)
        Me.CloseSetPassword.TabIndex = 2
        Me.CloseSetPassword.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Helvetica", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SET PASSWORD"
        '
        'TimerIn
        '
        Me.TimerIn.Interval = 8
        '
        'TimerOut
        '
        Me.TimerOut.Interval = 8
        '
        'SetPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(550, 376)
        Me.Controls.Add(Me.MainPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SetPassword"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SetPassword"
        Me.TransparencyKey = System.Drawing.Color.Gainsboro
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.ErrorLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.setpassswordbutton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.confirmpasspic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.newpasspic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.CloseSetPassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseSetPassword As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents newpasswordtextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents newpasspic As System.Windows.Forms.PictureBox
    Friend WithEvents confirmpasswordtextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents confirmpasspic As System.Windows.Forms.PictureBox
    Friend WithEvents setpassswordbutton As System.Windows.Forms.PictureBox
    Friend WithEvents TimerIn As System.Windows.Forms.Timer
    Friend WithEvents TimerOut As System.Windows.Forms.Timer
    Friend WithEvents ErrorLength As System.Windows.Forms.PictureBox
End Class
