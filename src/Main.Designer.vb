Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.BannerTopPanel = New System.Windows.Forms.Panel()
        Me.UpdateBox = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.IconBox = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LockUSBPanel = New System.Windows.Forms.Panel()
        Me.LockUSBBox = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OneClickPanel = New System.Windows.Forms.Panel()
        Me.OneClickBox = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusUpPanel = New System.Windows.Forms.Panel()
        Me.SideNavPanel = New System.Windows.Forms.Panel()
        Me.AboutIcon = New System.Windows.Forms.PictureBox()
        Me.SecurityIcon = New System.Windows.Forms.PictureBox()
        Me.USBStorageIcon = New System.Windows.Forms.PictureBox()
        Me.ProtectionIcon = New System.Windows.Forms.PictureBox()
        Me.StatusBottom = New System.Windows.Forms.Panel()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.ReloadSingleBackground = New System.ComponentModel.BackgroundWorker()
        Me.RealTimeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.EjectSingleBackground = New System.ComponentModel.BackgroundWorker()
        Me.ReloadAllBackground = New System.ComponentModel.BackgroundWorker()
        Me.RefreshBackground = New System.ComponentModel.BackgroundWorker()
        Me.FeedbackBox = New System.Windows.Forms.PictureBox()
        Me.MinimizeBox = New System.Windows.Forms.PictureBox()
        Me.CloseBox = New System.Windows.Forms.PictureBox()
        Me.UpdateBackground = New System.ComponentModel.BackgroundWorker()
        Me.DotNetBarTabcontrol1 = New USB_Protection_Tool.DotNetBarTabcontrol()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RegistryStatus = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.RegistrySlider = New System.Windows.Forms.PictureBox()
        Me.DeviceLockStatus = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.DeviceLockSlider = New System.Windows.Forms.PictureBox()
        Me.AutorunStatus = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.AutorunSlider = New System.Windows.Forms.PictureBox()
        Me.WriteProtectStatus = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Border1 = New System.Windows.Forms.PictureBox()
        Me.WriteProtectSlider = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.EjectButton = New System.Windows.Forms.PictureBox()
        Me.ReloadAllButton = New System.Windows.Forms.PictureBox()
        Me.ReloadButton = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.RefreshButton = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ErrorPassMin = New System.Windows.Forms.PictureBox()
        Me.ErrorPassNotC = New System.Windows.Forms.PictureBox()
        Me.changepassbutton = New System.Windows.Forms.PictureBox()
        Me.PasswordStatus = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.confirmtextbox = New System.Windows.Forms.TextBox()
        Me.newtextbox = New System.Windows.Forms.TextBox()
        Me.currentextbox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.confirmpic = New System.Windows.Forms.PictureBox()
        Me.newpic = New System.Windows.Forms.PictureBox()
        Me.currentpic = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PasswordSlider = New System.Windows.Forms.PictureBox()
        Me.BannerTopPanel.SuspendLayout()
        CType(Me.UpdateBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LockUSBPanel.SuspendLayout()
        CType(Me.LockUSBBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OneClickPanel.SuspendLayout()
        CType(Me.OneClickBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SideNavPanel.SuspendLayout()
        CType(Me.AboutIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecurityIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.USBStorageIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtectionIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBottom.SuspendLayout()
        CType(Me.FeedbackBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinimizeBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DotNetBarTabcontrol1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.RegistryStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegistrySlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeviceLockStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeviceLockSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutorunStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutorunSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WriteProtectStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Border1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WriteProtectSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EjectButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReloadAllButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReloadButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.ErrorPassMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorPassNotC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.changepassbutton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.confirmpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.newpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.currentpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BannerTopPanel
        '
        Me.BannerTopPanel.Controls.Add(Me.UpdateBox)
        Me.BannerTopPanel.Controls.Add(Me.Label4)
        Me.BannerTopPanel.Controls.Add(Me.IconBox)
        Me.BannerTopPanel.Controls.Add(Me.Label3)
        Me.BannerTopPanel.Controls.Add(Me.LockUSBPanel)
        Me.BannerTopPanel.Controls.Add(Me.OneClickPanel)
        Me.BannerTopPanel.Location = New System.Drawing.Point(0, 0)
        Me.BannerTopPanel.Name = "BannerTopPanel"
        Me.BannerTopPanel.Size = New System.Drawing.Size(800, 150)
        Me.BannerTopPanel.TabIndex = 0
        '
        'UpdateBox
        '
        Me.UpdateBox.BackColor = System.Drawing.Color.Transparent
        Me.UpdateBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UpdateBox.Image = My.Resources.Resources.update
        Me.UpdateBox.Location = New System.Drawing.Point(544, 0)
        Me.UpdateBox.Name = "UpdateBox"
        Me.UpdateBox.Size = New System.Drawing.Size(95, 29)
        Me.UpdateBox.TabIndex = 10
        Me.UpdateBox.TabStop = False
        Me.UpdateBox.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Open Sans Light", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(15, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(408, 38)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Your USB are partially protected. Your valuable files contained in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your USB storage" & _
            " devices still can be modified or deleted."
        '
        'IconBox
        '
        Me.IconBox.BackColor = System.Drawing.Color.Transparent
        Me.IconBox.Image = My.Resources.Resources.iconnew
        Me.IconBox.Location = New System.Drawing.Point(3, 0)
        Me.IconBox.Name = "IconBox"
        Me.IconBox.Size = New System.Drawing.Size(200, 29)
        Me.IconBox.TabIndex = 3
        Me.IconBox.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Open Sans", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(291, 41)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "USB Fully Protected"
        '
        'LockUSBPanel
        '
        Me.LockUSBPanel.Controls.Add(Me.LockUSBBox)
        Me.LockUSBPanel.Controls.Add(Me.Label2)
        Me.LockUSBPanel.Location = New System.Drawing.Point(483, 50)
        Me.LockUSBPanel.Name = "LockUSBPanel"
        Me.LockUSBPanel.Size = New System.Drawing.Size(148, 88)
        Me.LockUSBPanel.TabIndex = 1
        '
        'LockUSBBox
        '
        Me.LockUSBBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LockUSBBox.Image = CType(resources.GetObject("LockUSBBox.Image"), System.Drawing.Image)
        Me.LockUSBBox.Location = New System.Drawing.Point(27, 30)
        Me.LockUSBBox.Name = "LockUSBBox"
        Me.LockUSBBox.Size = New System.Drawing.Size(95, 51)
        Me.LockUSBBox.TabIndex = 4
        Me.LockUSBBox.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Open Sans Light", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Lock USB Devices"
        '
        'OneClickPanel
        '
        Me.OneClickPanel.Controls.Add(Me.OneClickBox)
        Me.OneClickPanel.Controls.Add(Me.Label1)
        Me.OneClickPanel.Location = New System.Drawing.Point(642, 50)
        Me.OneClickPanel.Name = "OneClickPanel"
        Me.OneClickPanel.Size = New System.Drawing.Size(148, 88)
        Me.OneClickPanel.TabIndex = 0
        '
        'OneClickBox
        '
        Me.OneClickBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OneClickBox.Image = My.Resources.Resources.sliderbigoff
        Me.OneClickBox.Location = New System.Drawing.Point(27, 30)
        Me.OneClickBox.Name = "OneClickBox"
        Me.OneClickBox.Size = New System.Drawing.Size(95, 51)
        Me.OneClickBox.TabIndex = 5
        Me.OneClickBox.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Open Sans Light", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "One-Click Protection"
        '
        'StatusUpPanel
        '
        Me.StatusUpPanel.Location = New System.Drawing.Point(0, 150)
        Me.StatusUpPanel.Name = "StatusUpPanel"
        Me.StatusUpPanel.Size = New System.Drawing.Size(800, 5)
        Me.StatusUpPanel.TabIndex = 6
        '
        'SideNavPanel
        '
        Me.SideNavPanel.BackColor = System.Drawing.SystemColors.Control
        Me.SideNavPanel.Controls.Add(Me.AboutIcon)
        Me.SideNavPanel.Controls.Add(Me.SecurityIcon)
        Me.SideNavPanel.Controls.Add(Me.USBStorageIcon)
        Me.SideNavPanel.Controls.Add(Me.ProtectionIcon)
        Me.SideNavPanel.Location = New System.Drawing.Point(0, 155)
        Me.SideNavPanel.Name = "SideNavPanel"
        Me.SideNavPanel.Size = New System.Drawing.Size(120, 523)
        Me.SideNavPanel.TabIndex = 0
        '
        'AboutIcon
        '
        Me.AboutIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AboutIcon.Image = CType(resources.GetObject("AboutIcon.Image"), System.Drawing.Image)
        Me.AboutIcon.Location = New System.Drawing.Point(0, 402)
        Me.AboutIcon.Name = "AboutIcon"
        Me.AboutIcon.Size = New System.Drawing.Size(120, 121)
        Me.AboutIcon.TabIndex = 3
        Me.AboutIcon.TabStop = False
        '
        'SecurityIcon
        '
        Me.SecurityIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SecurityIcon.Image = CType(resources.GetObject("SecurityIcon.Image"), System.Drawing.Image)
        Me.SecurityIcon.Location = New System.Drawing.Point(0, 241)
        Me.SecurityIcon.Name = "SecurityIcon"
        Me.SecurityIcon.Size = New System.Drawing.Size(120, 121)
        Me.SecurityIcon.TabIndex = 2
        Me.SecurityIcon.TabStop = False
        '
        'USBStorageIcon
        '
        Me.USBStorageIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.USBStorageIcon.Image = CType(resources.GetObject("USBStorageIcon.Image"), System.Drawing.Image)
        Me.USBStorageIcon.Location = New System.Drawing.Point(0, 121)
        Me.USBStorageIcon.Name = "USBStorageIcon"
        Me.USBStorageIcon.Size = New System.Drawing.Size(120, 121)
        Me.USBStorageIcon.TabIndex = 1
        Me.USBStorageIcon.TabStop = False
        '
        'ProtectionIcon
        '
        Me.ProtectionIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProtectionIcon.Image = CType(resources.GetObject("ProtectionIcon.Image"), System.Drawing.Image)
        Me.ProtectionIcon.Location = New System.Drawing.Point(0, 0)
        Me.ProtectionIcon.Name = "ProtectionIcon"
        Me.ProtectionIcon.Size = New System.Drawing.Size(120, 121)
        Me.ProtectionIcon.TabIndex = 0
        Me.ProtectionIcon.TabStop = False
        '
        'StatusBottom
        '
        Me.StatusBottom.Controls.Add(Me.StatusLabel)
        Me.StatusBottom.Location = New System.Drawing.Point(0, 678)
        Me.StatusBottom.Name = "StatusBottom"
        Me.StatusBottom.Size = New System.Drawing.Size(800, 22)
        Me.StatusBottom.TabIndex = 8
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.White
        Me.StatusLabel.Location = New System.Drawing.Point(3, 1)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 19)
        Me.StatusLabel.TabIndex = 1
        '
        'RealTimeTimer
        '
        Me.RealTimeTimer.Interval = 1000
        '
        'FeedbackBox
        '
        Me.FeedbackBox.BackColor = System.Drawing.Color.Transparent
        Me.FeedbackBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FeedbackBox.Image = CType(resources.GetObject("FeedbackBox.Image"), System.Drawing.Image)
        Me.FeedbackBox.Location = New System.Drawing.Point(639, 0)
        Me.FeedbackBox.Name = "FeedbackBox"
        Me.FeedbackBox.Size = New System.Drawing.Size(103, 29)
        Me.FeedbackBox.TabIndex = 4
        Me.FeedbackBox.TabStop = False
        '
        'MinimizeBox
        '
        Me.MinimizeBox.BackColor = System.Drawing.Color.Transparent
        Me.MinimizeBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MinimizeBox.Image = CType(resources.GetObject("MinimizeBox.Image"), System.Drawing.Image)
        Me.MinimizeBox.Location = New System.Drawing.Point(742, 0)
        Me.MinimizeBox.Name = "MinimizeBox"
        Me.MinimizeBox.Size = New System.Drawing.Size(29, 29)
        Me.MinimizeBox.TabIndex = 2
        Me.MinimizeBox.TabStop = False
        '
        'CloseBox
        '
        Me.CloseBox.BackColor = System.Drawing.Color.Transparent
        Me.CloseBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CloseBox.Image = CType(resources.GetObject("CloseBox.Image"), System.Drawing.Image)
        Me.CloseBox.Location = New System.Drawing.Point(771, 0)
        Me.CloseBox.Name = "CloseBox"
        Me.CloseBox.Size = New System.Drawing.Size(29, 29)
        Me.CloseBox.TabIndex = 1
        Me.CloseBox.TabStop = False
        '
        'DotNetBarTabcontrol1
        '
        Me.DotNetBarTabcontrol1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.DotNetBarTabcontrol1.Controls.Add(Me.TabPage1)
        Me.DotNetBarTabcontrol1.Controls.Add(Me.TabPage2)
        Me.DotNetBarTabcontrol1.Controls.Add(Me.TabPage3)
        Me.DotNetBarTabcontrol1.ItemSize = New System.Drawing.Size(2, 2)
        Me.DotNetBarTabcontrol1.Location = New System.Drawing.Point(120, 155)
        Me.DotNetBarTabcontrol1.Margin = New System.Windows.Forms.Padding(0)
        Me.DotNetBarTabcontrol1.Multiline = True
        Me.DotNetBarTabcontrol1.Name = "DotNetBarTabcontrol1"
        Me.DotNetBarTabcontrol1.Padding = New System.Drawing.Point(0, 0)
        Me.DotNetBarTabcontrol1.SelectedIndex = 0
        Me.DotNetBarTabcontrol1.Size = New System.Drawing.Size(680, 523)
        Me.DotNetBarTabcontrol1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.DotNetBarTabcontrol1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.RegistryStatus)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.PictureBox10)
        Me.TabPage1.Controls.Add(Me.RegistrySlider)
        Me.TabPage1.Controls.Add(Me.DeviceLockStatus)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.PictureBox7)
        Me.TabPage1.Controls.Add(Me.DeviceLockSlider)
        Me.TabPage1.Controls.Add(Me.AutorunStatus)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Controls.Add(Me.AutorunSlider)
        Me.TabPage1.Controls.Add(Me.WriteProtectStatus)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Border1)
        Me.TabPage1.Controls.Add(Me.WriteProtectSlider)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(672, 513)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'RegistryStatus
        '
        Me.RegistryStatus.Image = My.Resources.Resources.atticon
        Me.RegistryStatus.Location = New System.Drawing.Point(19, 371)
        Me.RegistryStatus.Name = "RegistryStatus"
        Me.RegistryStatus.Size = New System.Drawing.Size(24, 24)
        Me.RegistryStatus.TabIndex = 18
        Me.RegistryStatus.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkGray
        Me.Label12.Location = New System.Drawing.Point(23, 410)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(633, 38)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Prevents Registry Editor from launching. Helps to prevent unauthorized users from " & _
            "changing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "USB devices privilege settings in the r" & _
            "egistry."
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.bordermain
        Me.PictureBox10.Location = New System.Drawing.Point(19, 401)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(642, 57)
        Me.PictureBox10.TabIndex = 16
        Me.PictureBox10.TabStop = False
        '
        'RegistrySlider
        '
        Me.RegistrySlider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RegistrySlider.Image = My.Resources.Resources.slidersmalloff
        Me.RegistrySlider.Location = New System.Drawing.Point(599, 367)
        Me.RegistrySlider.Name = "RegistrySlider"
        Me.RegistrySlider.Size = New System.Drawing.Size(71, 40)
        Me.RegistrySlider.TabIndex = 20
        Me.RegistrySlider.TabStop = False
        Me.RegistrySlider.Tag = "Off"
        '
        'DeviceLockStatus
        '
        Me.DeviceLockStatus.Image = My.Resources.Resources.atticon
        Me.DeviceLockStatus.Location = New System.Drawing.Point(19, 258)
        Me.DeviceLockStatus.Name = "DeviceLockStatus"
        Me.DeviceLockStatus.Size = New System.Drawing.Size(24, 24)
        Me.DeviceLockStatus.TabIndex = 13
        Me.DeviceLockStatus.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkGray
        Me.Label10.Location = New System.Drawing.Point(23, 297)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(569, 38)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Disable any connection of USB devices. Helps to prevents unauthorized users from" & _
            " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "connecting USB storage devices."
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.bordermain
        Me.PictureBox7.Location = New System.Drawing.Point(19, 288)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(642, 57)
        Me.PictureBox7.TabIndex = 11
        Me.PictureBox7.TabStop = False
        '
        'DeviceLockSlider
        '
        Me.DeviceLockSlider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DeviceLockSlider.Image = My.Resources.Resources.slidersmalloff
        Me.DeviceLockSlider.Location = New System.Drawing.Point(599, 254)
        Me.DeviceLockSlider.Name = "DeviceLockSlider"
        Me.DeviceLockSlider.Size = New System.Drawing.Size(71, 40)
        Me.DeviceLockSlider.TabIndex = 15
        Me.DeviceLockSlider.TabStop = False
        Me.DeviceLockSlider.Tag = "Off"
        '
        'AutorunStatus
        '
        Me.AutorunStatus.Image = My.Resources.Resources.atticon
        Me.AutorunStatus.Location = New System.Drawing.Point(19, 146)
        Me.AutorunStatus.Name = "AutorunStatus"
        Me.AutorunStatus.Size = New System.Drawing.Size(24, 24)
        Me.AutorunStatus.TabIndex = 8
        Me.AutorunStatus.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGray
        Me.Label8.Location = New System.Drawing.Point(23, 195)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(533, 19)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Protect USB devices from automatically running viruses or malicious program."
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.bordermain
        Me.PictureBox4.Location = New System.Drawing.Point(19, 176)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(642, 57)
        Me.PictureBox4.TabIndex = 6
        Me.PictureBox4.TabStop = False
        '
        'AutorunSlider
        '
        Me.AutorunSlider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AutorunSlider.Image = My.Resources.Resources.slidersmalloff
        Me.AutorunSlider.Location = New System.Drawing.Point(599, 142)
        Me.AutorunSlider.Name = "AutorunSlider"
        Me.AutorunSlider.Size = New System.Drawing.Size(71, 40)
        Me.AutorunSlider.TabIndex = 10
        Me.AutorunSlider.TabStop = False
        Me.AutorunSlider.Tag = "Off"
        '
        'WriteProtectStatus
        '
        Me.WriteProtectStatus.Image = My.Resources.Resources.atticon
        Me.WriteProtectStatus.Location = New System.Drawing.Point(19, 30)
        Me.WriteProtectStatus.Name = "WriteProtectStatus"
        Me.WriteProtectStatus.Size = New System.Drawing.Size(24, 24)
        Me.WriteProtectStatus.TabIndex = 2
        Me.WriteProtectStatus.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label5.Location = New System.Drawing.Point(23, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(602, 38)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Protect files contained in your USB storage devices from being modified or delete" & _
            "d. Sets " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "read-only privilege to all USB devices."
        '
        'Border1
        '
        Me.Border1.Image = My.Resources.Resources.bordermain
        Me.Border1.Location = New System.Drawing.Point(19, 60)
        Me.Border1.Name = "Border1"
        Me.Border1.Size = New System.Drawing.Size(642, 57)
        Me.Border1.TabIndex = 0
        Me.Border1.TabStop = False
        '
        'WriteProtectSlider
        '
        Me.WriteProtectSlider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WriteProtectSlider.Image = My.Resources.Resources.slidersmalloff
        Me.WriteProtectSlider.Location = New System.Drawing.Point(599, 26)
        Me.WriteProtectSlider.Name = "WriteProtectSlider"
        Me.WriteProtectSlider.Size = New System.Drawing.Size(71, 40)
        Me.WriteProtectSlider.TabIndex = 4
        Me.WriteProtectSlider.TabStop = False
        Me.WriteProtectSlider.Tag = "Off"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Open Sans", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkGray
        Me.Label11.Location = New System.Drawing.Point(41, 369)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(247, 27)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Registry Editor Protection"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Open Sans", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkGray
        Me.Label9.Location = New System.Drawing.Point(41, 256)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(165, 27)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "USB Device Lock"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Open Sans", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkGray
        Me.Label7.Location = New System.Drawing.Point(41, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(300, 27)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "USB Device Autorun Protection"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Open Sans", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkGray
        Me.Label6.Location = New System.Drawing.Point(41, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(207, 27)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "USB Write Protection"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.PictureBox5)
        Me.TabPage2.Controls.Add(Me.EjectButton)
        Me.TabPage2.Controls.Add(Me.ReloadAllButton)
        Me.TabPage2.Controls.Add(Me.ReloadButton)
        Me.TabPage2.Controls.Add(Me.PictureBox9)
        Me.TabPage2.Controls.Add(Me.RefreshButton)
        Me.TabPage2.Controls.Add(Me.PictureBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(672, 513)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label22)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(25, 101)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(630, 300)
        Me.FlowLayoutPanel1.TabIndex = 10
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkGray
        Me.Label22.Location = New System.Drawing.Point(50, 120)
        Me.Label22.Margin = New System.Windows.Forms.Padding(50, 120, 3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(531, 19)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "No USB storage devices found. Please rescan to check for newly inserted USB." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkGray
        Me.Label20.Location = New System.Drawing.Point(24, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(523, 19)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "USB storage devices need to be reloaded in order to apply new settings to it."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Open Sans", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkGray
        Me.Label21.Location = New System.Drawing.Point(43, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(204, 27)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "USB Storage Devices"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.usbicon
        Me.PictureBox5.Location = New System.Drawing.Point(19, 30)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'EjectButton
        '
        Me.EjectButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EjectButton.Image = My.Resources.Resources.ejectd
        Me.EjectButton.Location = New System.Drawing.Point(580, 425)
        Me.EjectButton.Name = "EjectButton"
        Me.EjectButton.Size = New System.Drawing.Size(81, 47)
        Me.EjectButton.TabIndex = 6
        Me.EjectButton.TabStop = False
        '
        'ReloadAllButton
        '
        Me.ReloadAllButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReloadAllButton.Image = My.Resources.Resources.reloadalle
        Me.ReloadAllButton.Location = New System.Drawing.Point(106, 425)
        Me.ReloadAllButton.Name = "ReloadAllButton"
        Me.ReloadAllButton.Size = New System.Drawing.Size(105, 47)
        Me.ReloadAllButton.TabIndex = 5
        Me.ReloadAllButton.TabStop = False
        Me.ReloadAllButton.Tag = "On"
        '
        'ReloadButton
        '
        Me.ReloadButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReloadButton.Image = My.Resources.Resources.reloadd
        Me.ReloadButton.Location = New System.Drawing.Point(19, 425)
        Me.ReloadButton.Name = "ReloadButton"
        Me.ReloadButton.Size = New System.Drawing.Size(81, 47)
        Me.ReloadButton.TabIndex = 4
        Me.ReloadButton.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.borderflowlayout
        Me.PictureBox9.Location = New System.Drawing.Point(19, 94)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(642, 314)
        Me.PictureBox9.TabIndex = 3
        Me.PictureBox9.TabStop = False
        '
        'RefreshButton
        '
        Me.RefreshButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshButton.Image = My.Resources.Resources.refreshe
        Me.RefreshButton.Location = New System.Drawing.Point(637, 30)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(24, 24)
        Me.RefreshButton.TabIndex = 2
        Me.RefreshButton.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.borderdesc
        Me.PictureBox6.Location = New System.Drawing.Point(19, 56)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(642, 32)
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.ErrorPassMin)
        Me.TabPage3.Controls.Add(Me.ErrorPassNotC)
        Me.TabPage3.Controls.Add(Me.changepassbutton)
        Me.TabPage3.Controls.Add(Me.PasswordStatus)
        Me.TabPage3.Controls.Add(Me.PictureBox1)
        Me.TabPage3.Controls.Add(Me.confirmtextbox)
        Me.TabPage3.Controls.Add(Me.newtextbox)
        Me.TabPage3.Controls.Add(Me.currentextbox)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.confirmpic)
        Me.TabPage3.Controls.Add(Me.newpic)
        Me.TabPage3.Controls.Add(Me.currentpic)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Controls.Add(Me.PictureBox2)
        Me.TabPage3.Controls.Add(Me.PasswordSlider)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(672, 513)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        '
        'ErrorPassMin
        '
        Me.ErrorPassMin.Image = My.Resources.Resources.errorboxc
        Me.ErrorPassMin.Location = New System.Drawing.Point(204, 379)
        Me.ErrorPassMin.Name = "ErrorPassMin"
        Me.ErrorPassMin.Size = New System.Drawing.Size(137, 87)
        Me.ErrorPassMin.TabIndex = 25
        Me.ErrorPassMin.TabStop = False
        Me.ErrorPassMin.Visible = False
        '
        'ErrorPassNotC
        '
        Me.ErrorPassNotC.Image = My.Resources.Resources.errorboxnotc
        Me.ErrorPassNotC.Location = New System.Drawing.Point(290, 237)
        Me.ErrorPassNotC.Name = "ErrorPassNotC"
        Me.ErrorPassNotC.Size = New System.Drawing.Size(137, 71)
        Me.ErrorPassNotC.TabIndex = 24
        Me.ErrorPassNotC.TabStop = False
        Me.ErrorPassNotC.Visible = False
        '
        'changepassbutton
        '
        Me.changepassbutton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.changepassbutton.Image = My.Resources.Resources.changepasswordd
        Me.changepassbutton.Location = New System.Drawing.Point(27, 398)
        Me.changepassbutton.Name = "changepassbutton"
        Me.changepassbutton.Size = New System.Drawing.Size(164, 47)
        Me.changepassbutton.TabIndex = 23
        Me.changepassbutton.TabStop = False
        '
        'PasswordStatus
        '
        Me.PasswordStatus.Image = My.Resources.Resources.atticon
        Me.PasswordStatus.Location = New System.Drawing.Point(19, 30)
        Me.PasswordStatus.Name = "PasswordStatus"
        Me.PasswordStatus.Size = New System.Drawing.Size(24, 24)
        Me.PasswordStatus.TabIndex = 7
        Me.PasswordStatus.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.lockicon
        Me.PictureBox1.Location = New System.Drawing.Point(19, 146)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'confirmtextbox
        '
        Me.confirmtextbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.confirmtextbox.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.confirmtextbox.ForeColor = System.Drawing.Color.DarkGray
        Me.confirmtextbox.Location = New System.Drawing.Point(348, 347)
        Me.confirmtextbox.Name = "confirmtextbox"
        Me.confirmtextbox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.confirmtextbox.Size = New System.Drawing.Size(200, 20)
        Me.confirmtextbox.TabIndex = 22
        '
        'newtextbox
        '
        Me.newtextbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.newtextbox.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.newtextbox.ForeColor = System.Drawing.Color.DarkGray
        Me.newtextbox.Location = New System.Drawing.Point(35, 347)
        Me.newtextbox.Name = "newtextbox"
        Me.newtextbox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.newtextbox.Size = New System.Drawing.Size(200, 20)
        Me.newtextbox.TabIndex = 21
        '
        'currentextbox
        '
        Me.currentextbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.currentextbox.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.currentextbox.ForeColor = System.Drawing.Color.DarkGray
        Me.currentextbox.Location = New System.Drawing.Point(35, 269)
        Me.currentextbox.Name = "currentextbox"
        Me.currentextbox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.currentextbox.Size = New System.Drawing.Size(200, 20)
        Me.currentextbox.TabIndex = 20
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Open Sans", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DarkGray
        Me.Label19.Location = New System.Drawing.Point(335, 315)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 20)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Confirm Password"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Open Sans", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkGray
        Me.Label18.Location = New System.Drawing.Point(23, 315)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(111, 20)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "New Password"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Open Sans", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkGray
        Me.Label17.Location = New System.Drawing.Point(23, 237)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(132, 20)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Current Password"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkGray
        Me.Label15.Location = New System.Drawing.Point(23, 185)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(389, 19)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Change your existing password into new password here."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Open Sans", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkGray
        Me.Label16.Location = New System.Drawing.Point(41, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(178, 27)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Change Password"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkGray
        Me.Label13.Location = New System.Drawing.Point(23, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(623, 38)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Secure USB Protection Tool with your own personal password. Prevents unauthorized" & _
            " users" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from changing USB Protection Tool settings."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Open Sans", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkGray
        Me.Label14.Location = New System.Drawing.Point(41, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(204, 27)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Password Protection"
        '
        'confirmpic
        '
        Me.confirmpic.Image = My.Resources.Resources.textboxborder
        Me.confirmpic.Location = New System.Drawing.Point(339, 338)
        Me.confirmpic.Name = "confirmpic"
        Me.confirmpic.Size = New System.Drawing.Size(259, 38)
        Me.confirmpic.TabIndex = 18
        Me.confirmpic.TabStop = False
        '
        'newpic
        '
        Me.newpic.Image = My.Resources.Resources.textboxborder
        Me.newpic.Location = New System.Drawing.Point(27, 338)
        Me.newpic.Name = "newpic"
        Me.newpic.Size = New System.Drawing.Size(259, 38)
        Me.newpic.TabIndex = 16
        Me.newpic.TabStop = False
        '
        'currentpic
        '
        Me.currentpic.Image = My.Resources.Resources.textboxborder
        Me.currentpic.Location = New System.Drawing.Point(27, 260)
        Me.currentpic.Name = "currentpic"
        Me.currentpic.Size = New System.Drawing.Size(259, 38)
        Me.currentpic.TabIndex = 14
        Me.currentpic.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.borderpass
        Me.PictureBox3.Location = New System.Drawing.Point(19, 176)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(642, 311)
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.bordermain
        Me.PictureBox2.Location = New System.Drawing.Point(19, 60)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(642, 57)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'PasswordSlider
        '
        Me.PasswordSlider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PasswordSlider.Image = My.Resources.Resources.slidersmalloff
        Me.PasswordSlider.Location = New System.Drawing.Point(599, 26)
        Me.PasswordSlider.Name = "PasswordSlider"
        Me.PasswordSlider.Size = New System.Drawing.Size(71, 40)
        Me.PasswordSlider.TabIndex = 9
        Me.PasswordSlider.TabStop = False
        Me.PasswordSlider.Tag = "Off"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(800, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusBottom)
        Me.Controls.Add(Me.SideNavPanel)
        Me.Controls.Add(Me.DotNetBarTabcontrol1)
        Me.Controls.Add(Me.StatusUpPanel)
        Me.Controls.Add(Me.FeedbackBox)
        Me.Controls.Add(Me.MinimizeBox)
        Me.Controls.Add(Me.CloseBox)
        Me.Controls.Add(Me.BannerTopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MainForm"
        Me.BannerTopPanel.ResumeLayout(False)
        Me.BannerTopPanel.PerformLayout()
        CType(Me.UpdateBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LockUSBPanel.ResumeLayout(False)
        Me.LockUSBPanel.PerformLayout()
        CType(Me.LockUSBBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OneClickPanel.ResumeLayout(False)
        Me.OneClickPanel.PerformLayout()
        CType(Me.OneClickBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SideNavPanel.ResumeLayout(False)
        CType(Me.AboutIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecurityIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.USBStorageIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtectionIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBottom.ResumeLayout(False)
        Me.StatusBottom.PerformLayout()
        CType(Me.FeedbackBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinimizeBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DotNetBarTabcontrol1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.RegistryStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegistrySlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeviceLockStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeviceLockSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutorunStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutorunSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WriteProtectStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Border1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WriteProtectSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EjectButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReloadAllButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReloadButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.ErrorPassMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorPassNotC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.changepassbutton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.confirmpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.newpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.currentpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
