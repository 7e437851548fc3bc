' Lists the machine's ready fixed and removable drives as USBDetect panels in FlowLayoutPanel1,
' and lets the user eject one drive, reload one drive, or reload all of them by running helper
' programs from the temp folder. Each operation reads the chosen drive from SelectedVolumeDrive
' and switches the buttons off. It then runs on a BackgroundWorker whose DoWork sets a shared
' result flag, and the worker's RunWorkerCompleted handler turns that flag into a status message.
' Buttons use Tag "On"/"Off" as their enabled state. realtimeboolean gates the WM_DEVICECHANGE
' handling in WndProc: each operation clears it and RealTimeTimer sets it again after completion,
' so insertion and removal rebuild the list only while it is set.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Management

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Main Form code.

    Public Sub RefreshFlowPanel()
        ' Rebuilds the list from scratch. Every panel is removed, then one USBDetect is added for
        ' each drive that is ready and is Removable or Fixed; all other drive types are skipped.
        ' Each panel's Name is the drive letter with its colon, such as "E:". SelectedVolumeDrive
        ' is compared with that value, and it is also passed to the helpers.
        FlowLayoutPanel1.Controls.Clear()

        For Each drive In My.Computer.FileSystem.Drives
            ' Drive names look like "E:\"; trimming the backslash gives "E:", which is used in the
            ' label text and as the panel name.
            Dim DriveName As String = drive.Name.TrimEnd(New Char() {"\"c})
            If drive.IsReady = True Then
                If drive.DriveType = DriveType.Removable Or drive.DriveType = DriveType.Fixed Then
                    Dim DevicePanel As New USBDetect

                    'Get the FreeSpace
                    Try
                        ' FullSpaceValue, AvailabeSpaceValue, UsedSpaceValue and UsedSpacePercent
                        ' are form fields, overwritten for each drive. Example: a total of 1000
                        ' with 700 available gives 300 used.
                        FullSpaceValue = CLng(drive.TotalSize)
                        AvailabeSpaceValue = CLng(drive.AvailableFreeSpace)
                        UsedSpaceValue = FullSpaceValue - AvailabeSpaceValue

                        ' Long "/" yields a Double here. 300 used of 1000 gives 0.3, then 30
                        ' percent. A zero total gives NaN, and converting it to Decimal throws,
                        ' which takes the Catch path.
                        UsedSpacePercent = UsedSpaceValue / FullSpaceValue
                        UsedSpacePercent = UsedSpacePercent * 100
                        DevicePanel.LabelLength = Convert.ToInt32(UsedSpacePercent)

                    Catch ex As Exception
                        ' Any exception in the size or percentage steps hides both space labels.
                        ' The panel is still named, labelled and added to the list.
                        DevicePanel.FullSpace.Visible = False
                        DevicePanel.AvailableSpace.Visible = False
                    End Try

                    ' Only fixed drives get the hard-drive picture; removable drives keep the
                    ' image USBDetect starts with.
                    If drive.DriveType = DriveType.Fixed Then
                        DevicePanel.PictureBox1.Image = My.Resources.hard_drive
                    End If

                    ' Label text: C:\ with no volume label becomes "(C:) OS", any other unlabelled
                    ' drive becomes "(E:)Removable Disk", and a drive labelled BACKUP becomes
                    ' "(E:) BACKUP".
                    If drive.VolumeLabel = "" And drive.Name = "C:\" Then
                        DevicePanel.VolumeLabelText = "(" & DriveName & ") OS"
                    Else
                        If drive.VolumeLabel = "" Then
                            DevicePanel.VolumeLabelText = "(" & DriveName & ")Removable Disk"
                        Else
                            DevicePanel.VolumeLabelText = "(" & DriveName & ") " & drive.VolumeLabel
                        End If
                    End If

                    DevicePanel.Name = DriveName
                    FlowLayoutPanel1.Controls.Add(DevicePanel)
                End If
            End If
        Next

        ' With no qualifying drive, a hint label is shown and all three buttons get "Off" and
        ' their disabled images, so no operation can be started from them. Otherwise only Reload
        ' All is switched on, and Reload and Eject are left as they were.
        If FlowLayoutPanel1.Controls.Count < 1 Then
            Dim nousb = New Label()
            nousb.Text = "No USB storage devices found. Please rescan to check for newly inserted USB."
            nousb.Margin = New Padding(50, 120, 3, 0)
            nousb.Font = New Font("Open Sans", 14, GraphicsUnit.Pixel)
            nousb.AutoSize = True
            nousb.ForeColor = Color.DarkGray
            ReloadButton.Image = My.Resources.reloadd
            EjectButton.Image = My.Resources.ejectd
            ReloadButton.Tag = "Off"
            EjectButton.Tag = "Off"
            ReloadAllButton.Image = My.Resources.reloadalld
            ReloadAllButton.Tag = "Off"
            FlowLayoutPanel1.Controls.Add(nousb)
        Else
            ReloadAllButton.Image = My.Resources.reloadalle
            ReloadAllButton.Tag = "On"
        End If
    End Sub

    ''' <summary>
    ''' Finds the selected panel by its Name to get the label text for the status messages. If no
    ''' panel matches, volumename keeps whatever it held; the completion handlers clear it to empty.
    ''' </summary>
    Public Sub ReloadSingle()
        ' Cleared first so device-change messages caused by the reload do not rebuild the list
        ' while the worker runs. The completion handler restarts RealTimeTimer, which sets it
        ' back.
        realtimeboolean = False
        For Each volume As USBDetect In FlowLayoutPanel1.Controls
            If volume.Name = SelectedVolumeDrive Then
                volumename = volume.VolumeLabel.Text
            End If
        Next
        StatusBottomColorProgress("Reloading " + volumename)
        ReloadButton.Tag = "Off"
        EjectButton.Tag = "Off"
        ReloadButton.Image = My.Resources.reloadd
        EjectButton.Image = My.Resources.ejectd
        ' Reload and Eject are switched back on in ReloadSingleBackground_RunWorkerCompleted.
        ReloadSingleBackground.RunWorkerAsync()
    End Sub

    Public Sub ReloadAll()
        realtimeboolean = False
        ' totalnumcount and numcount build the " (n of m)" suffix in
        ' ReloadAllBackground_ProgressChanged. numcount starts at 1 for the first drive.
        totalnumcount = FlowLayoutPanel1.Controls.Count
        numcount = 1
        ' reloadallcheck is set False only by a failed drive and never set True again during the
        ' run, so it ends True only if every drive reloaded.
        reloadallcheck = True
        ' Must be set before RunWorkerAsync, because ReportProgress throws when progress reporting
        ' is off.
        ReloadAllBackground.WorkerReportsProgress = True
        ReloadAllBackground.RunWorkerAsync()
        ' Every button stays off until RunWorkerCompleted, so no second worker starts meanwhile.
        ReloadButton.Image = My.Resources.reloadd
        EjectButton.Image = My.Resources.ejectd
        ReloadAllButton.Image = My.Resources.reloadalld
        ReloadButton.Tag = "Off"
        EjectButton.Tag = "Off"
        FlowLayoutPanel1.Tag = "On"
    End Sub

    ''' <summary>
    ''' Same preparation as ReloadSingle. The worker differs: it runs only the dll2 helper, and the
    ''' completion handler rebuilds the list instead of re-enabling Reload and Eject.
    ''' </summary>
    Public Sub EjectSingle()
        realtimeboolean = False
        For Each volume As USBDetect In FlowLayoutPanel1.Controls
            If volume.Name = SelectedVolumeDrive Then
                volumename = volume.VolumeLabel.Text
            End If
        Next
        StatusBottomColorProgress("Ejecting " + volumename)
        ReloadButton.Tag = "Off"
        EjectButton.Tag = "Off"
        ReloadButton.Image = My.Resources.reloadd
        EjectButton.Image = My.Resources.ejectd
        EjectSingleBackground.RunWorkerAsync()
    End Sub


    'reload button
    Private Sub ReloadButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadButton.MouseLeave
        ' While the tag is "Off", the disabled image set elsewhere is kept, so hover and press
        ' images appear only on an enabled button.
        If ReloadButton.Tag = "On" Then
            ReloadButton.Image = My.Resources.reloade
        End If
    End Sub

    Private Sub ReloadButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadButton.MouseEnter
        If ReloadButton.Tag = "On" Then
            ReloadButton.Image = My.Resources.reloadh
        End If
    End Sub

    Private Sub ReloadButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ReloadButton.MouseDown
        If ReloadButton.Tag = "On" Then
            ReloadButton.Image = My.Resources.reloadp
        End If
    End Sub

    ''' <summary>
    ''' Returns to the hover image, since the pointer is still over the button when it is released.
    ''' </summary>
    Private Sub ReloadButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ReloadButton.MouseUp
        If ReloadButton.Tag = "On" Then
            ReloadButton.Image = My.Resources.reloadh
        End If
    End Sub

    ''' <summary>
    ''' Clicks on a disabled button are ignored. Because the tag is "Off" while
    ''' ReloadSingleBackground runs, RunWorkerAsync is not called on a busy worker from here.
    ''' </summary>
    Private Sub ReloadButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadButton.Click
        If ReloadButton.Tag = "On" Then
            ReloadSingle()
        End If
    End Sub

    ''' <summary>
    ''' Clicking empty space in the list clears the selection: every panel's Panel1 is hidden, and
    ''' Reload and Eject are switched off. ReloadAllBackground_RunWorkerCompleted checks Panel1
    ''' visibility to decide whether to switch them back on.
    ''' </summary>
    Private Sub FlowLayoutPanel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.Click
        Try
            For Each usb As USBDetect In FlowLayoutPanel1.Controls
                usb.Panel1.Visible = False
            Next
            ReloadButton.Tag = "Off"
            EjectButton.Tag = "Off"
            ReloadButton.Image = My.Resources.reloadd
            EjectButton.Image = My.Resources.ejectd
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. The dll2 helper runs first with the drive letter. Only if its
    ''' output contains "success" is the drive's serial looked up and the dll1 helper run with it.
    ''' The result goes to reloadsinglecheck for the completion handler.
    ''' </summary>
    Private Sub ReloadSingleBackground_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ReloadSingleBackground.DoWork
        Dim dll1 As String = ""
        Dim dll2 As String = ""
        ' The helper pair is chosen by pointer size: 8 bytes (a 64-bit process) picks the names
        ' ending in 64, and 4 bytes picks the others.
        If IntPtr.Size = 8 Then
            dll1 = "devin64.dll"
            dll2 = "devout64.dll"
        ElseIf IntPtr.Size = 4 Then
            dll1 = "devin.dll"
            dll2 = "devout.dll"
        End If

        Dim TempFolder As String = System.IO.Path.GetTempPath
        ' Helpers are written to the temp folder afresh each time, so a file of that name that was
        ' already there is replaced, never run.
        devcon.devcon.SaveToDisk(dll1, TempFolder & dll1)
        devcon.devcon.SaveToDisk(dll2, TempFolder & dll2)

        Dim processInfo2 As ProcessStartInfo = New ProcessStartInfo(TempFolder & dll2)
        processInfo2.WindowStyle = ProcessWindowStyle.Hidden
        processInfo2.CreateNoWindow = True
        ' Output is redirected so its text can be checked, and redirection requires
        ' UseShellExecute to be False.
        processInfo2.RedirectStandardOutput = True
        processInfo2.UseShellExecute = False
        'ar 1: only volume letter
        processInfo2.Arguments = " " & SelectedVolumeDrive

        'look on process
        Dim output2 As String
        ' ReadToEnd returns only when the helper closes its output, so the worker waits for the
        ' helper before testing the text.
        Using proc2 As Process = Process.Start(processInfo2)
            Using reader As StreamReader = proc2.StandardOutput
                output2 = reader.ReadToEnd()
            End Using
        End Using

        ' The test is a case-sensitive substring search over the whole output.
        If output2.Contains("success") Then
            Dim serial As String = UsbDriveHelper.GetSerialNumberFromDriveLetter(SelectedVolumeDrive)

            Dim processInfo As ProcessStartInfo = New ProcessStartInfo(TempFolder & dll1)
            processInfo.WindowStyle = ProcessWindowStyle.Hidden
            processInfo.CreateNoWindow = True
            processInfo.RedirectStandardOutput = True
            processInfo.UseShellExecute = False
            'arg1: serial number of the drive between wildcards
            processInfo.Arguments = " *" + serial + "*"

            'look on process
            Dim output As String
            Using proc As Process = Process.Start(processInfo)
                Using reader As StreamReader = proc.StandardOutput
                    output = reader.ReadToEnd()
                End Using
            End Using
            If output.Contains("ok") Then
                reloadsinglecheck = True
            Else
                reloadsinglecheck = False
            End If
        Else
            ' An exception thrown in DoWork, for example from Process.Start, ends it and reaches
            ' the completion handler as e.Error, which is also reported as a failure.
            reloadsinglecheck = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Success needs both no exception and reloadsinglecheck True.
    ''' Afterwards volumename is cleared, RealTimeTimer is started so device messages are handled
    ''' again after its tick, and Reload and Eject are switched back on.
    ''' </summary>
    Private Sub ReloadSingleBackground_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ReloadSingleBackground.RunWorkerCompleted
        If e.Error Is Nothing And reloadsinglecheck = True Then
            StatusBottomColorSuccess("Successfully reloaded " + volumename)
        Else
            StatusBottomColorError("ERROR : Failed to reload " + volumename)
        End If
        volumename = ""
        ReloadSingleBackground.Dispose()
        RealTimeTimer.Start()
        ReloadButton.Image = My.Resources.reloade
        EjectButton.Image = My.Resources.ejecte
        ReloadButton.Tag = "On"
        EjectButton.Tag = "On"
    End Sub

    ''' <summary>
    ''' Device-change messages are handled only while realtimeboolean is True. For a volume arrival
    ''' or removal, the drive letter is decoded, a status message is shown and the list is rebuilt.
    ''' Every message then goes to MyBase.WndProc, but an exception during handling is swallowed and
    ''' skips that base call for the message.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef M As System.Windows.Forms.Message)
        Try
            If realtimeboolean = True Then
                If M.Msg = WM_DEVICECHANGE Then
                    Select Case M.WParam
                        Case DBT_DEVICEARRIVAL
                            ' The broadcast header begins with its size, so the Int32 at byte
                            ' offset 4 is the device type. Only volume notifications are read as
                            ' DEV_BROADCAST_VOLUME.
                            Dim lhdr As Integer = Marshal.ReadInt32(M.LParam, 4)
                            If lhdr = DBT_DEVTYP_VOLUME Then
                                Dim res As DEV_BROADCAST_VOLUME = CType(Marshal.PtrToStructure(M.LParam, GetType(DEV_BROADCAST_VOLUME)), DEV_BROADCAST_VOLUME)
                                ' Flags of 0 exclude media and network notifications, so only a
                                ' volume whose device itself arrived is handled.
                                If res.Dbcv_Flags = 0 Then
                                    'File inserted
                                    Dim i As Integer = 0
                                    ' Bit i of the unit mask stands for drive letter A+i. The loop
                                    ' tries i from 0 to 20 (A to U) and matches only a mask with
                                    ' exactly that one bit set. Example: mask 8 = 2^3 gives
                                    ' Chr(68), so "D:\".
                                    While i <= 20
                                        If (2 ^ i = res.Dbcv_Unitmask) Then
                                            'From Unit mask to Drive letter
                                            Dim volume = Chr(65 + i) & ":\"
                                            ' The label comes from the currently listed drives. If
                                            ' no drive matches or its label is empty, "Removable
                                            ' Disk" is shown instead.
                                            realtimevolumename = ""
                                            For Each drive In My.Computer.FileSystem.Drives
                                                If drive.Name = volume Then
                                                    realtimevolumename = drive.VolumeLabel
                                                End If
                                            Next
                                            If realtimevolumename = "" Then
                                                realtimevolumename = "Removable Disk"
                                            End If
                                            StatusBottomColorProgress("A new USB, (" + volume.TrimEnd(New Char() {"\"c}) + ") " & realtimevolumename + " has been inserted.")
                                            RefreshFlowPanel()
                                            Exit While
                                        End If
                                        i += 1
                                    End While
                                End If
                            End If
                        ' Decodes removals the same way as arrivals. A label is found only if the
                        ' letter is still listed; otherwise the "Removable Disk" fallback is used.
                        Case DBT_DEVICEREMOVECOMPLETE
                            Dim lhdr As Integer = Marshal.ReadInt32(M.LParam, 4)
                            If lhdr = DBT_DEVTYP_VOLUME Then
                                Dim res As DEV_BROADCAST_VOLUME = CType(Marshal.PtrToStructure(M.LParam, GetType(DEV_BROADCAST_VOLUME)), DEV_BROADCAST_VOLUME)
                                If res.Dbcv_Flags = 0 Then
                                    'File removed
                                    Dim i As Integer = 0
                                    While i <= 20
                                        If (2 ^ i = res.Dbcv_Unitmask) Then

                                            'From Unit mask to Drive letter
                                            Dim volume = Chr(65 + i) & ":\"
                                            realtimevolumename = ""
                                            For Each drive In My.Computer.FileSystem.Drives
                                                If drive.Name = volume Then
                                                    realtimevolumename = drive.VolumeLabel
                                                End If
                                            Next
                                            If realtimevolumename = "" Then
                                                realtimevolumename = "Removable Disk"
                                            End If
                                            StatusBottomColorProgress("The USB, (" + volume.TrimEnd(New Char() {"\"c}) + ") " + realtimevolumename + " has been removed.")
                                            RefreshFlowPanel()
                                            Exit While
                                        End If
                                        i += 1
                                    End While
                                End If
                            End If
                    End Select
                End If
            End If
            MyBase.WndProc(M)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' count starts at 0 and the loop always stops at 5, so every tick takes the first branch. Live
    ''' detection therefore resumes on the timer's first tick after an operation completes, and the
    ''' timer stops itself.
    ''' </summary>
    Private Sub RealTimeTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RealTimeTimer.Tick
        Dim count As Integer
        While count <> 5
            count = count + 1
        End While
        If count = 5 Then
            realtimeboolean = True
            RealTimeTimer.Stop()
        Else
            realtimeboolean = False
        End If
    End Sub

    ''' <summary>
    ''' Same helper setup as ReloadSingleBackground_DoWork, but only the dll2 helper is run with the
    ''' drive letter. Its "success" output alone sets ejectsinglecheck.
    ''' </summary>
    Private Sub EjectSingleBackground_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles EjectSingleBackground.DoWork
        Dim dll1 As String = ""
        Dim dll2 As String = ""
        If IntPtr.Size = 8 Then
            dll1 = "devin64.dll"
            dll2 = "devout64.dll"
        ElseIf IntPtr.Size = 4 Then
            dll1 = "devin.dll"
            dll2 = "devout.dll"
        End If

        Dim TempFolder As String = System.IO.Path.GetTempPath
        devcon.devcon.SaveToDisk(dll1, TempFolder & dll1)
        devcon.devcon.SaveToDisk(dll2, TempFolder & dll2)

        Dim processInfo2 As ProcessStartInfo = New ProcessStartInfo(TempFolder & dll2)
        processInfo2.WindowStyle = ProcessWindowStyle.Hidden
        processInfo2.CreateNoWindow = True
        processInfo2.RedirectStandardOutput = True
        processInfo2.UseShellExecute = False
        'ar 1: only volume letter
        processInfo2.Arguments = " " & SelectedVolumeDrive

        'look on process
        Dim output2 As String
        Using proc2 As Process = Process.Start(processInfo2)
            Using reader As StreamReader = proc2.StandardOutput
                output2 = reader.ReadToEnd()
            End Using
        End Using

        ' Any other output, including empty output, counts as a failed eject.
        If output2.Contains("success") Then
            ejectsinglecheck = True
        Else
            ejectsinglecheck = False
        End If
    End Sub

    ''' <summary>
    ''' After the status message, RefreshFlowPanel rebuilds the list from the drives that are ready
    ''' now. Reload and Eject keep the Off state set by EjectSingle; only Reload All is switched on
    ''' again, and only if drives remain.
    ''' </summary>
    Private Sub EjectSingleBackground_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles EjectSingleBackground.RunWorkerCompleted
        If e.Error Is Nothing And ejectsinglecheck = True Then
            StatusBottomColorSuccess("Successfully ejected " + volumename)
        Else
            StatusBottomColorError("ERROR : Failed to eject " + volumename)
        End If
        volumename = ""
        EjectSingleBackground.Dispose()
        RealTimeTimer.Start()
        RefreshFlowPanel()
    End Sub

    ''' <summary>
    ''' Same tag-gated image handling as the Reload button, using the eject images.
    ''' </summary>
    Private Sub EjectButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EjectButton.MouseLeave
        If EjectButton.Tag = "On" Then
            EjectButton.Image = My.Resources.ejecte
        End If
    End Sub

    Private Sub EjectButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EjectButton.MouseEnter
        If EjectButton.Tag = "On" Then
            EjectButton.Image = My.Resources.ejecth
        End If
    End Sub

    Private Sub EjectButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EjectButton.MouseDown
        If EjectButton.Tag = "On" Then
            EjectButton.Image = My.Resources.ejectp
        End If
    End Sub

    Private Sub EjectButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EjectButton.MouseUp
        If EjectButton.Tag = "On" Then
            EjectButton.Image = My.Resources.ejecth
        End If
    End Sub

    ''' <summary>
    ''' Ignored while the tag is "Off", which covers the whole time an eject or reload worker is
    ''' running.
    ''' </summary>
    Private Sub EjectButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EjectButton.Click
        If EjectButton.Tag = "On" Then
            'Eject drive function
            EjectSingle()
        End If
    End Sub

    ''' <summary>
    ''' Same tag-gated image handling for Reload All.
    ''' </summary>
    Private Sub ReloadAllButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadAllButton.MouseLeave
        If ReloadAllButton.Tag = "On" Then
            ReloadAllButton.Image = My.Resources.reloadalle
        End If
    End Sub

    Private Sub ReloadAllButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadAllButton.MouseEnter
        If ReloadAllButton.Tag = "On" Then
            ReloadAllButton.Image = My.Resources.reloadallh
        End If
    End Sub

    Private Sub ReloadAllButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ReloadAllButton.MouseDown
        If ReloadAllButton.Tag = "On" Then
            ReloadAllButton.Image = My.Resources.reloadallp
        End If
    End Sub

    Private Sub ReloadAllButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ReloadAllButton.MouseUp
        If ReloadAllButton.Tag = "On" Then
            ReloadAllButton.Image = My.Resources.reloadallh
        End If
    End Sub

    ''' <summary>
    ''' The tag goes "Off" before ReloadAll starts the worker, so a second click cannot start it
    ''' again while it runs.
    ''' </summary>
    Private Sub ReloadAllButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadAllButton.Click
        If ReloadAllButton.Tag = "On" Then
            ReloadAllButton.Image = My.Resources.reloadalld
            ReloadAllButton.Tag = "Off"
            'ReloadAll function here
            ReloadAll()
        End If
    End Sub

    Private Sub ReloadAllBackground_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ReloadAllBackground.DoWork
        ' Each drive goes through the same eject-then-re-enable sequence as ReloadSingle, one at a
        ' time on the worker thread.
        ' The list and its controls belong to the UI thread: they are copied and read there.
        For Each volume As USBDetect In Invoke(Function() New ArrayList(FlowLayoutPanel1.Controls))
            ' For each drive, the UI thread sets SelectedVolumeDrive and volumename and reports
            ' code 0. Every button is turned off again in case anything re-enabled it.
            Invoke(Sub()
                       SelectedVolumeDrive = volume.Name
                       volumename = volume.VolumeLabel.Text
                       ReloadAllBackground.ReportProgress(0, volumename)

                       ReloadButton.Tag = "Off"
                       EjectButton.Tag = "Off"
                       ReloadButton.Image = My.Resources.reloadd
                       EjectButton.Image = My.Resources.ejectd

                       ReloadAllButton.Image = My.Resources.reloadalld
                       ReloadAllButton.Tag = "Off"
                   End Sub)

            'Reload the volume, if succeed; set reloadsinglecheck to True, yet false.

            Dim dll1 As String = ""
            Dim dll2 As String = ""
            ' Same pointer-size choice of helper pair as in the single-drive reload.
            If IntPtr.Size = 8 Then
                dll1 = "devin64.dll"
                dll2 = "devout64.dll"
            ElseIf IntPtr.Size = 4 Then
                dll1 = "devin.dll"
                dll2 = "devout.dll"
            End If

            Dim TempFolder As String = System.IO.Path.GetTempPath
            devcon.devcon.SaveToDisk(dll1, TempFolder & dll1)
            devcon.devcon.SaveToDisk(dll2, TempFolder & dll2)

            Dim processInfo2 As ProcessStartInfo = New ProcessStartInfo(TempFolder & dll2)
            processInfo2.WindowStyle = ProcessWindowStyle.Hidden
            processInfo2.CreateNoWindow = True
            processInfo2.RedirectStandardOutput = True
            processInfo2.UseShellExecute = False
            'ar 1: only volume letter
            processInfo2.Arguments = " " & SelectedVolumeDrive

            'look on process
            Dim output2 As String
            Using proc2 As Process = Process.Start(processInfo2)
                Using reader As StreamReader = proc2.StandardOutput
                    output2 = reader.ReadToEnd()
                End Using
            End Using

            ' A failure at either helper step sets reloadsinglecheck and reloadallcheck False and
            ' reports code 2, and the loop still goes on to the next drive. An exception, by
            ' contrast, ends the loop, skips the remaining drives and arrives as e.Error.
            If output2.Contains("success") Then
                Dim serial As String = UsbDriveHelper.GetSerialNumberFromDriveLetter(SelectedVolumeDrive)

                Dim processInfo As ProcessStartInfo = New ProcessStartInfo(TempFolder & dll1)
                processInfo.WindowStyle = ProcessWindowStyle.Hidden
                processInfo.CreateNoWindow = True
                processInfo.RedirectStandardOutput = True
                processInfo.UseShellExecute = False
                'arg1: serial number of the drive between wildcards
                processInfo.Arguments = " *" + serial + "*"

                'look on process
                Dim output As String
                Using proc As Process = Process.Start(processInfo)
                    Using reader As StreamReader = proc.StandardOutput
                        output = reader.ReadToEnd()
                    End Using
                End Using
                If output.Contains("ok") Then
                    reloadsinglecheck = True
                    ReloadAllBackground.ReportProgress(1, volumename)
                Else
                    reloadsinglecheck = False
                    reloadallcheck = False
                    ReloadAllBackground.ReportProgress(2, volumename)
                End If
            Else
                reloadsinglecheck = False
                reloadallcheck = False
                ReloadAllBackground.ReportProgress(2, volumename)
            End If
            ' numcount advances once per drive, whether it succeeded or failed, so it gives the
            ' next drive's position.
            numcount = numcount + 1
        Next
    End Sub


    ''' <summary>
    ''' Example: the second of three drives shows " (2 of 3)". numcount is read when this handler
    ''' runs on the UI thread.
    ''' </summary>
    Private Sub ReloadAllBackground_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles ReloadAllBackground.ProgressChanged
        ' 0: a drive starts, 1: it reloaded, 2: it failed. The user state is its label text.
        Dim place As String = " (" + numcount.ToString() + " of " + totalnumcount.ToString() + ")"
        Select Case e.ProgressPercentage
            Case 0
                StatusBottomColorProgress("Reloading " + e.UserState + place)
            Case 1
                StatusBottomColorSuccess("Successfully reloaded " + e.UserState + place)
            Case 2
                StatusBottomColorError("ERROR : Failed to reload " + e.UserState + place)
        End Select
    End Sub

    ''' <summary>
    ''' The summary counts as success only with no exception and reloadallcheck still True.
    ''' RealTimeTimer is restarted to resume live detection, and Reload All is switched back on.
    ''' </summary>
    Private Sub ReloadAllBackground_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ReloadAllBackground.RunWorkerCompleted

        If e.Error Is Nothing And reloadallcheck = True Then
            StatusBottomColorSuccess("Succesfully reloaded all " + totalnumcount.ToString() + " USB drives.")
        Else
            StatusBottomColorError("ERROR : Failed to reload some of the " + totalnumcount.ToString() + " USB drives.")
        End If
        volumename = ""
        RealTimeTimer.Start()
        ReloadAllBackground.Dispose()
        ReloadAllButton.Image = My.Resources.reloadalle
        ReloadAllButton.Tag = "On"

        ' Reload and Eject are switched on only if some panel's Panel1 is visible, meaning a drive
        ' is still selected. Otherwise they stay Off as the loop left them.
        For Each usb As USBDetect In FlowLayoutPanel1.Controls
            If usb.Panel1.Visible = True Then
                ReloadButton.Tag = "On"
                EjectButton.Tag = "On"
                ReloadButton.Image = My.Resources.reloade
                EjectButton.Image = My.Resources.ejecte
            End If
        Next

    End Sub

End Class
