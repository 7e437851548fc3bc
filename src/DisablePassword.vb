''' <summary>
''' The password prompt that turns password protection off once the current password is given.
''' </summary>
Public Class DisablePassword
    Inherits AskPassword

    Private Sub DisablePassword_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If DialogResult = Windows.Forms.DialogResult.OK Then
            ' The value that Main.CheckPasswordStatus counts as "no password"
            If StorePassword(MD5Hash("df3d2ec8d4d5c5ecb29256a9d0274af4")) Then
                isPwdEnabled = False
                Main.StatusBottomColorProgress("Password Protection successfully disabled.")
            Else
                Main.StatusBottomColorError("ERROR : Failed to save the password.")
            End If
            Main.CheckPasswordStatus()
        End If
    End Sub

End Class
