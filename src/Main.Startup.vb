' Sets up the main form. On load it reads the password, USB, registry, autorun and one-click
' states into the controls. It then starts a background worker that downloads the update server's
' text and shows an update button when that text lists a newer version. The worker fills the
' version, image and link fields before it reports progress, so the link has been read by the time
' the button appears.
Imports System.IO
Imports System.Drawing.Imaging
Imports Microsoft.Win32

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Names of the resources embedded in this assembly, read once when the form is created.
    ''' </summary>
    Public resources() As String = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceNames()


#Region "USB state related declarations"
    Public reloadsinglecheck As Boolean = False
    Public reloadallcheck As Boolean = False
    Public ejectsinglecheck As Boolean = False
#End Region

#Region "True for hovering"

#Region "Toggle buttons declaration"
    Public checkd As Boolean = True
    Public clickd As Boolean = True
    Public first As Boolean = True
    Public first2 As Boolean = True
#End Region

#End Region

#Region "Realtime USB declaration"

    Public realtimeboolean As Boolean = True
    Public temp As String = IO.Path.GetTempPath()


#End Region

#Region "Move Form"

    Public allowCoolMove As Boolean = False
    Dim myCoolPoint As New Point

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckPasswordStatus()
        USB_getStatus()
        REG_getStatus()
        Autorun_getStatus()
        OneClick_getStatus()
        StatusBottom.BackColor = ColorTranslator.FromHtml("#61c0ed")

        ' Progress reporting must be turned on before RunWorkerAsync; otherwise ReportProgress in
        ' DoWork throws InvalidOperationException.
        UpdateBackground.WorkerReportsProgress = True
        UpdateBackground.RunWorkerAsync()

        ' Cleared only after the status readers above have run, so code that checks first sees
        ' True for the whole initial load.
        first = False
    End Sub


#Region "Password checking"
    Public Sub CheckPasswordStatus()
        ' A match with the fixed value is treated as password off, so the slider shows off and the
        ' three password boxes are hidden; otherwise they are shown.
        If CommonMethods.ConfirmPwd("df3d2ec8d4d5c5ecb29256a9d0274af4") Then
            PasswordSlider.Image = My.Resources.slidersmalloff
            PasswordStatus.Image = My.Resources.atticon
            isPwdEnabled = False
            currentextbox.Visible = False
            newtextbox.Visible = False
            confirmtextbox.Visible = False
        Else
            PasswordSlider.Image = My.Resources.slidersmallon
            PasswordStatus.Image = My.Resources.tickicon
            isPwdEnabled = True
            currentextbox.Visible = True
            newtextbox.Visible = True
            confirmtextbox.Visible = True

        End If


    End Sub

#End Region

#Region "Update check"
    ''' <summary>
    ''' Reads the update server's three lines (version, product image, download link) and reports
    ''' progress when the version is newer than this program's. Any failure ends in
    ''' RunWorkerCompleted's e.Error and shows nothing.
    ''' </summary>
    Private Sub UpdateBackground_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles UpdateBackground.DoWork
        Dim lines As String()
        Using client As New Net.WebClient
            ' Splitting on CRLF before LF keeps Windows line endings from leaving stray carriage
            ' returns; a reply with fewer than three lines makes the indexing below throw.
            lines = client.DownloadString(My.Settings.UpdateUrl).Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
        End Using
        version = lines(0).Trim()
        productimage = lines(1).Trim()
        productdownloadlink = lines(2).Trim()
        If New Version(version) > My.Application.Info.Version Then
            UpdateBackground.ReportProgress(100)
        End If
    End Sub

    Private Sub UpdateBackground_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles UpdateBackground.ProgressChanged
        ' Raised on the thread that called RunWorkerAsync, here the UI thread from Load, so the
        ' control can be changed directly.
        UpdateBox.Visible = True
    End Sub

    Private Sub UpdateBackground_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles UpdateBackground.RunWorkerCompleted
        ' The check runs once per launch, so the worker is released when it finishes.
        UpdateBackground.Dispose()
    End Sub

    Private Sub UpdateBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateBox.Click
        Process.Start(productdownloadlink)
    End Sub

    ''' <summary>
    ''' MouseUp is handled here too, so the hover image returns after a click; MouseDown shows the
    ''' pressed image and MouseLeave the normal one.
    ''' </summary>
    Private Sub UpdateBox_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateBox.MouseEnter, UpdateBox.MouseUp
        UpdateBox.Image = My.Resources.updateh
    End Sub

    Private Sub UpdateBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UpdateBox.MouseDown
        UpdateBox.Image = My.Resources.updatep
    End Sub

    Private Sub UpdateBox_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateBox.MouseLeave
        UpdateBox.Image = My.Resources.update
    End Sub
#End Region

End Class
