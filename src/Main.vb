' Holds the main window's designer controls, its background workers and timer, and public fields
' that other code in the program can read and write: the selected drive, its sizes and used
' percentage, counters, and product version and download details. It also defines the Windows
' device-change message constants and overrides Dispose so the designer's component container is
' released before the base form is disposed.
Imports System.ComponentModel
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that handlers using Handles clauses attach to whatever
    ''' instance is assigned; Friend limits access to this assembly, while the tab pages and side
    ''' panel are Public.
    ''' </summary>
    Friend WithEvents BannerTopPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseBox As System.Windows.Forms.PictureBox
    Friend WithEvents MinimizeBox As System.Windows.Forms.PictureBox
    Friend WithEvents IconBox As System.Windows.Forms.PictureBox
    Friend WithEvents FeedbackBox As System.Windows.Forms.PictureBox
    Friend WithEvents OneClickPanel As System.Windows.Forms.Panel
    Friend WithEvents LockUSBPanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LockUSBBox As System.Windows.Forms.PictureBox
    Friend WithEvents OneClickBox As System.Windows.Forms.PictureBox
    Friend WithEvents StatusUpPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The tab control is a custom type from the project's own namespace rather than the standard
    ''' TabControl.
    ''' </summary>
    Friend WithEvents DotNetBarTabcontrol1 As USB_Protection_Tool.DotNetBarTabcontrol
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents SideNavPanel As System.Windows.Forms.Panel
    Friend WithEvents ProtectionIcon As System.Windows.Forms.PictureBox
    Friend WithEvents USBStorageIcon As System.Windows.Forms.PictureBox
    Friend WithEvents SecurityIcon As System.Windows.Forms.PictureBox
    Friend WithEvents AboutIcon As System.Windows.Forms.PictureBox
    Friend WithEvents StatusBottom As System.Windows.Forms.Panel
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents Border1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents WriteProtectStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WriteProtectSlider As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RegistryStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents RegistrySlider As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DeviceLockStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents DeviceLockSlider As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AutorunStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents AutorunSlider As System.Windows.Forms.PictureBox
    Friend WithEvents PasswordStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PasswordSlider As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents confirmpic As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents newpic As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents currentpic As System.Windows.Forms.PictureBox
    Friend WithEvents currentextbox As System.Windows.Forms.TextBox
    Friend WithEvents confirmtextbox As System.Windows.Forms.TextBox
    Friend WithEvents newtextbox As System.Windows.Forms.TextBox
    Friend WithEvents changepassbutton As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorPassNotC As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorPassMin As System.Windows.Forms.PictureBox
    Friend WithEvents RefreshButton As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents EjectButton As System.Windows.Forms.PictureBox
    Friend WithEvents ReloadAllButton As System.Windows.Forms.PictureBox
    Friend WithEvents ReloadButton As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each BackgroundWorker runs its job off the UI thread. One worker cannot run two jobs at
    ''' once: calling RunWorkerAsync while IsBusy is True throws InvalidOperationException, so each
    ''' drive operation has its own worker.
    ''' </summary>
    Friend WithEvents ReloadSingleBackground As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' A Windows.Forms.Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly without Invoke.
    ''' </summary>
    Friend WithEvents RealTimeTimer As System.Windows.Forms.Timer
    Friend WithEvents EjectSingleBackground As System.ComponentModel.BackgroundWorker
    Friend WithEvents ReloadAllBackground As System.ComponentModel.BackgroundWorker
    Friend WithEvents RefreshBackground As System.ComponentModel.BackgroundWorker
    Friend WithEvents UpdateBox As System.Windows.Forms.PictureBox
    Friend WithEvents UpdateBackground As System.ComponentModel.BackgroundWorker

#End Region

    ''' <summary>
    ''' String fields start as Nothing until assigned, so readers should check for Nothing before
    ''' using them.
    ''' </summary>
    Public SelectedVolumeDrive As String
    Public VolumeLabelText As String
    ''' <summary>
    ''' A drive's sizes in bytes. They are Long, as most drives hold more than an Integer's
    ''' 2,147,483,647 bytes.
    ''' </summary>
    Public FullSpaceValue As Long
    Public AvailabeSpaceValue As Long
    ''' <summary>
    ''' Decimal holds fractional percentages exactly in base ten, so a value such as 37.5 does not
    ''' pick up binary rounding error.
    ''' </summary>
    Public UsedSpacePercent As Decimal
    Public UsedSpaceValue As Long
    Public volumename As String
    ''' <summary>
    ''' These Integer counters top out at 2,147,483,647 and start at zero.
    ''' </summary>
    Public numcount As Integer
    Public totalnumcount As Integer
    Public realtimevolumename As String


    ''' <summary>
    ''' These three fields hold product details as plain strings and are Nothing until something
    ''' assigns them.
    ''' </summary>
    Public version As String
    Public productimage As String
    Public productdownloadlink As String

    ' Variables for CoolMove

    Private Const WM_DEVICECHANGE As Integer = 537
    ''' <summary>
    ''' These are wParam codes carried by WM_DEVICECHANGE (537, which is &amp;H219): arrival is sent
    ''' when a device is added, and remove-complete is sent after it is gone. An unsuffixed VB hex
    ''' literal is Integer, so &amp;H8000 is a positive 32768, not the Short value -32768.
    ''' </summary>
    Private Const DBT_DEVICEARRIVAL As Integer = &H8000
    Private Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004
    ''' <summary>
    ''' A value of 2 in a device broadcast header's device-type field marks the notification as
    ''' being about a logical volume, such as a drive letter.
    ''' </summary>
    Private Const DBT_DEVTYP_VOLUME As Integer = 2

    ''' <summary>
    ''' This attribute makes the debugger step over this method as non-user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures MyBase.Dispose runs even if disposing the components throws,
        ' so the form's own handle and resources are still released.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects must not be touched. The container can also be Nothing if the designer never
            ' created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
