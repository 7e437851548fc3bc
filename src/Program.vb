''' <summary>
''' Values shared by the forms: where the password file lies and whether a password guards the switches.
''' </summary>
Public Module Program

    ''' <summary>
    ''' The password file lies beside the exe and holds the MD5Hash of the password.
    ''' </summary>
    Public strPwdFilePath As String = IO.Path.Combine(Application.StartupPath, "pwd.dat")
    Public isPwdEnabled As Boolean = False

End Module
