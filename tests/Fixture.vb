<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's steps on one UI thread, with Main started as the program starts it, on a
''' registry and a password file of the tests' own.
''' </summary>
Public NotInheritable Class Fixture

    Public Shared ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "usbpt-tests-" & Diagnostics.Process.GetCurrentProcess().Id)

    Public Const WriteProtectKey As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies"
    Public Const USBSTORKey As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR"
    Public Const AutorunKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Public Const RegeditKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System"

    Shared Sub New()
        ' Mono keeps HKLM under MONO_REGISTRY_PATH; it is read at the first registry access.
        IO.Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Folder)
    End Sub

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Seeds the four switches (Nothing leaves the value missing) and the shipped password file,
    ''' then runs the steps on the UI thread and closes every form they left open.
    ''' </summary>
    Public Shared Sub Run(ByVal steps As Action, Optional ByVal writeProtect As Object = Nothing, Optional ByVal usbstorStart As Object = Nothing, Optional ByVal autorun As Object = Nothing, Optional ByVal regedit As Object = Nothing)
        Seed(WriteProtectKey, "WriteProtect", writeProtect)
        Seed(USBSTORKey, "Start", usbstorStart)
        Seed(AutorunKey, "NoDriveTypeAutoRun", autorun)
        Seed(RegeditKey, "DisableRegistryTools", regedit)
        Program.strPwdFilePath = IO.Path.Combine(Folder, "pwd.dat")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pwd.dat"), Program.strPwdFilePath, True)

        Dim failure As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         steps()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                             form.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Shared ReadOnly Work As New Collections.Concurrent.BlockingCollection(Of Action)

    ''' <summary>
    ''' The one UI thread that runs every test's steps, as the program has one: under Mono the forms'
    ''' synchronization context posts to the thread that first made one.
    ''' </summary>
    Private Shared ReadOnly UiThread As Threading.Thread = StartUiThread()

    Private Shared Function StartUiThread() As Threading.Thread
        Dim ui As New Threading.Thread(Sub()
                                           ' As Application.Run does: workers report back on this thread
                                           Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                           For Each steps As Action In Work.GetConsumingEnumerable()
                                               steps()
                                           Next
                                       End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        Return ui
    End Function

    Private Shared Sub Seed(ByVal key As String, ByVal name As String, ByVal value As Object)
        Dim path As String = key.Substring(key.IndexOf("\"c) + 1)
        Dim root As Microsoft.Win32.RegistryKey = If(key.StartsWith("HKEY_CURRENT_USER"), Microsoft.Win32.Registry.CurrentUser, Microsoft.Win32.Registry.LocalMachine)
        Using subKey As Microsoft.Win32.RegistryKey = root.CreateSubKey(path)
            If value Is Nothing Then
                subKey.DeleteValue(name, False)
            Else
                subKey.SetValue(name, value, Microsoft.Win32.RegistryValueKind.DWord)
            End If
        End Using
    End Sub

    Public Shared Function Read(ByVal key As String, ByVal name As String) As Object
        Return Microsoft.Win32.Registry.GetValue(key, name, Nothing)
    End Function

    ''' <summary>
    ''' Main as the program starts it: the default instance, shown, so that Main_Load runs.
    ''' </summary>
    Public Shared Function StartMain() As Main
        Dim form As Main = Global.USB_Protection_Tool.My.MyProject.Forms.Main
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Pumps the UI thread's messages until the condition holds, for at most ten seconds.
    ''' </summary>
    Public Shared Function PumpUntil(ByVal condition As Func(Of Boolean)) As Boolean
        Dim limit As DateTime = DateTime.Now.AddSeconds(10)
        While Not condition() AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condition()
    End Function

    ''' <summary>
    ''' The open dialog of type T once it and the Lightbox behind it have faded in, when a user can
    ''' act on it; Nothing before.
    ''' </summary>
    Private Shared Function ReadyDialog(Of T As Form)() As T
        If Application.OpenForms.OfType(Of Lightbox)().Any(Function(box) box.tmr_in.Enabled) Then Return Nothing
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso f.Opacity = 1)
    End Function

    ''' <summary>
    ''' Pumps until a dialog of type T that the last click opened is ready, and returns it.
    ''' </summary>
    Public Shared Function Dialog(Of T As Form)() As T
        Dim found As T = Nothing
        Assert.True(PumpUntil(Function()
                                  found = ReadyDialog(Of T)()
                                  Return found IsNot Nothing
                              End Function))
        Return found
    End Function

    ''' <summary>
    ''' Runs the steps on the dialog of type T once it is ready, while the UI thread pumps again: the
    ''' way to answer a dialog that the next call opens with ShowDialog.
    ''' </summary>
    Public Shared Sub WhenShown(Of T As Form)(ByVal steps As Action(Of T))
        Dim waiting As New Timer
        waiting.Interval = 50
        AddHandler waiting.Tick, Sub()
                                     Dim found As T = ReadyDialog(Of T)()
                                     If found IsNot Nothing Then
                                         waiting.Dispose()
                                         steps(found)
                                     End If
                                 End Sub
        waiting.Start()
    End Sub

    ''' <summary>
    ''' Raises a control's Click as a user's click does, so the program's Handles wiring runs.
    ''' </summary>
    Public Shared Sub Click(ByVal control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Raises an event of a control through its protected On... method, e.g. OnMouseDown.
    ''' </summary>
    Public Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, New Object() {args})
    End Sub

End Class
