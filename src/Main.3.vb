Imports System.IO
Imports System.Drawing.Imaging
Imports Microsoft.Win32

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The resource names are read once, when the form is created.
    ''' </summary>
    Public resources() As String = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceNames()


#Region "USB state related declarations"
    Public reloadsinglecheck As Boolean = False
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
    ''' <summary>
    ''' GetTempPath returns the path with a trailing backslash, so file names can be appended to it
    ''' directly.
    ''' </summary>
    Public temp As String = IO.Path.GetTempPath()


#End Region

#Region "Move Form"

    Public allowCoolMove As Boolean = False
    Dim myCoolPoint As New Point

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The status reads run while first is still True. It is cleared only after they finish and the
    ''' update worker has been started.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckPasswordStatus()
        USB_getStatus()
        REG_getStatus()
        Autorun_getStatus()
        OneClick_getStatus()
        StatusBottom.BackColor = ColorTranslator.FromHtml("#61c0ed")

        ' This must be set before the worker calls ReportProgress, which throws
        ' InvalidOperationException when it is False.
        UpdateBackground.WorkerReportsProgress = True
        ' RunWorkerAsync throws if the worker is already busy, so this start relies on Load
        ' running only once per form.
        UpdateBackground.RunWorkerAsync()

        first = False
    End Sub


#Region "Password checking"
    ''' <summary>
    ''' Keeps the slider image, status icon, isPwdEnabled and the three password textboxes in step.
    ''' The textboxes are visible only while the lock is on.
    ''' </summary>
    Public Sub CheckPasswordStatus()
        ' Matching this fixed value means the lock counts as off. Any other result turns the lock
        ' on.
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

End Class
