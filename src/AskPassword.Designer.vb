<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AskPassword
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
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.ClosePassword = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.passwordtextbox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TimerIn = New System.Windows.Forms.Timer(Me.components)
        Me.TimerOut = New System.Windows.Forms.Timer(Me.components)
        Me.passswordbutton = New System.Windows.Forms.PictureBox()
        Me.passpic = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TopPanel.SuspendLayout()
        CType(Me.ClosePassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.passswordbutton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.passpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.DimGray
        Me.TopPanel.Controls.Add(Me.ClosePassword)
        Me.TopPanel.Controls.Add(Me.Label1)
        Me.TopPanel.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(550, 29)
        Me.TopPanel.TabIndex = 2
        '
        'ClosePassword
        '
        Me.ClosePassword.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ClosePassword.Image = My.Resources.Resources.close
        Me.ClosePassword.Location = New System.Drawing.Point(521, 0)
        Me.ClosePassword.Name = "ClosePassword"
        Me.ClosePassword.Size = New System.Drawing.Size(29, 29)
        Me.ClosePassword.TabIndex = 2
        Me.ClosePassword.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Helvetica", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ENTER PASSWORD"
        '
        'passwordtextbox
        '
        Me.passwordtextbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.passwordtextbox.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.passwordtextbox.ForeColor = System.Drawing.Color.DarkGray
        Me.passwordtextbox.Location = New System.Drawing.Point(154, 150)
        Me.passwordtextbox.Name = "passwordtextbox"
        Me.passwordtextbox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.passwordtextbox.Size = New System.Drawing.Size(200, 20)
        Me.passwordtextbox.TabIndex = 33
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Open Sans", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkGray
        Me.Label17.Location = New System.Drawing.Point(209, 114)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(132, 20)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Current Password"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label5.Location = New System.Drawing.Point(12, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(370, 19)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Enter current password to proceed applying changes."
        '
        'TimerIn
        '
        Me.TimerIn.Interval = 8
        '
        'TimerOut
        '
        Me.TimerOut.Interval = 8
        '
        'passswordbutton
        '
        Me.passswordbutton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.passswordbutton.Image = My.Resources.Resources.proceedd
        Me.passswordbutton.Location = New System.Drawing.Point(208, 218)
        Me.passswordbutton.Name = "passswordbutton"
        Me.passswordbutton.Size = New System.Drawing.Size(134, 30)
        Me.passswordbutton.TabIndex = 34
        Me.passswordbutton.TabStop = False
        '
        'passpic
        '
        Me.passpic.Image = My.Resources.Resources.textboxborder
        Me.passpic.Location = New System.Drawing.Point(145, 141)
        Me.passpic.Name = "passpic"
        Me.passpic.Size = New System.Drawing.Size(259, 38)
        Me.passpic.TabIndex = 31
        Me.passpic.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.bordersetpassword
        Me.PictureBox1.Location = New System.Drawing.Point(7, 45)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(497, 31)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'AskPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(550, 302)
        Me.Controls.Add(Me.passswordbutton)
        Me.Controls.Add(Me.passwordtextbox)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.passpic)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AskPassword"
        Me.ShowInTaskbar = False
        Me.Text = "AskPassword"
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.ClosePassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.passswordbutton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.passpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents ClosePassword As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents passswordbutton As System.Windows.Forms.PictureBox
    Friend WithEvents passwordtextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents passpic As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TimerIn As System.Windows.Forms.Timer
    Friend WithEvents TimerOut As System.Windows.Forms.Timer
End Class
