<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class USBDetect
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.VolumeLabel = New System.Windows.Forms.Label()
        Me.FullSpace = New System.Windows.Forms.Label()
        Me.AvailableSpace = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.usbbigicon
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabStop = False
        '
        'VolumeLabel
        '
        Me.VolumeLabel.AutoSize = True
        Me.VolumeLabel.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.VolumeLabel.ForeColor = System.Drawing.Color.DimGray
        Me.VolumeLabel.Location = New System.Drawing.Point(84, 14)
        Me.VolumeLabel.Name = "VolumeLabel"
        '
        'FullSpace
        '
        Me.FullSpace.BackColor = System.Drawing.Color.Gainsboro
        Me.FullSpace.Controls.Add(Me.AvailableSpace)
        Me.FullSpace.Location = New System.Drawing.Point(86, 46)
        Me.FullSpace.Name = "FullSpace"
        Me.FullSpace.Size = New System.Drawing.Size(190, 12)
        '
        'AvailableSpace
        '
        Me.AvailableSpace.BackColor = System.Drawing.ColorTranslator.FromHtml("#61c0ed")
        Me.AvailableSpace.Location = New System.Drawing.Point(0, 0)
        Me.AvailableSpace.Name = "AvailableSpace"
        Me.AvailableSpace.Size = New System.Drawing.Size(0, 12)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.ColorTranslator.FromHtml("#61c0ed")
        Me.Panel1.Location = New System.Drawing.Point(0, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(290, 4)
        Me.Panel1.Visible = False
        '
        'USBDetect
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.FullSpace)
        Me.Controls.Add(Me.VolumeLabel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Name = "USBDetect"
        Me.Size = New System.Drawing.Size(290, 84)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents VolumeLabel As System.Windows.Forms.Label
    Friend WithEvents FullSpace As System.Windows.Forms.Label
    Friend WithEvents AvailableSpace As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
