<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lightbox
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
        Me.tmr_in = New System.Windows.Forms.Timer(Me.components)
        Me.tmr_out = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'tmr_in
        '
        Me.tmr_in.Interval = 15
        '
        'tmr_out
        '
        Me.tmr_out.Interval = 15
        '
        'Lightbox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(800, 700)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Lightbox"
        Me.Opacity = 0.3R
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "a"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmr_in As System.Windows.Forms.Timer
    Friend WithEvents tmr_out As System.Windows.Forms.Timer
End Class
