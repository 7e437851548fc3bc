''' <summary>
''' One drive in Main's USB storage list. A click on it selects the drive.
''' </summary>
Public Class USBDetect

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The text shown as the drive's name, e.g. "(E:) KINGSTON".
    ''' </summary>
    Public WriteOnly Property VolumeLabelText() As String
        Set(ByVal value As String)
            VolumeLabel.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The used space in percent; the used bar takes that share of the full bar.
    ''' </summary>
    Public WriteOnly Property LabelLength() As Integer
        Set(ByVal value As Integer)
            AvailableSpace.Width = FullSpace.Width * value \ 100
        End Set
    End Property

    Private Sub USBDetect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, PictureBox1.Click, VolumeLabel.Click, FullSpace.Click, AvailableSpace.Click, Panel1.Click
        For Each usb As USBDetect In Parent.Controls
            usb.Panel1.Visible = False
        Next
        Panel1.Visible = True
        Main.SelectedVolumeDrive = Name
        Main.ReloadButton.Tag = "On"
        Main.EjectButton.Tag = "On"
        Main.ReloadButton.Image = My.Resources.reloade
        Main.EjectButton.Image = My.Resources.ejecte
    End Sub

End Class
