Imports System.Security.Cryptography

''' <summary>
''' Commonly used methods
''' </summary>
Friend NotInheritable Class CommonMethods

    ' Constructor
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Translate an input string into an MD5 Hash string
    ''' </summary>
    Public Shared Function MD5Hash(ByVal str As String) As String
        Dim MD5 As New MD5CryptoServiceProvider
        Dim bhash As Byte()
        bhash = System.Text.Encoding.ASCII.GetBytes(str)
        bhash = MD5.ComputeHash(bhash)
        Dim shash As String
        shash = System.Text.Encoding.ASCII.GetString(bhash)
        Return shash
    End Function


    ''' <summary>
    ''' Checks if the input password and the saved password are the same.
    ''' </summary>
    Public Shared Function ConfirmPwd(ByVal pwd As String) As Boolean
        Dim pwdMD5, password As String
        Try
            Dim sr As New IO.StreamReader(New IO.FileStream(strPwdFilePath, IO.FileMode.Open, IO.FileAccess.Read))
            password = sr.ReadToEnd()
            sr.Close()
        Catch
            Return False
        End Try
        pwdMD5 = MD5Hash(pwd)
        If password <> pwdMD5 Then
            Return False
        Else
            Return True
        End If
    End Function

End Class
