Public Class UpdateTests

    ''' <summary>
    ''' Starts Main with the update setting pointed at a loopback port that answers with the given
    ''' text (Nothing: no server), and waits for the update check to end.
    ''' </summary>
    Private Shared Function StartWithUpdateServer(ByVal answer As String) As Main
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim url As String = "http://127.0.0.1:" & port & "/update.txt"
        Global.USB_Protection_Tool.My.MySettings.Default("UpdateUrl") = url
        Dim server As New Net.HttpListener
        If answer IsNot Nothing Then
            server.Prefixes.Add("http://127.0.0.1:" & port & "/")
            server.Start()
            ' Every request is answered until the server is closed: a form of an earlier test may
            ' still ask too, since its update check can start after that test has ended.
            Dim answerEach As AsyncCallback = Nothing
            answerEach = Sub(result)
                             Try
                                 Dim context As Net.HttpListenerContext = server.EndGetContext(result)
                                 server.BeginGetContext(answerEach, Nothing)
                                 Dim body As Byte() = Text.Encoding.UTF8.GetBytes(answer)
                                 context.Response.OutputStream.Write(body, 0, body.Length)
                                 context.Response.Close()
                             Catch ex As Exception When Not server.IsListening
                             End Try
                         End Sub
            server.BeginGetContext(answerEach, Nothing)
        End If
        Try
            Dim form As Main = Fixture.StartMain()
            Assert.True(Fixture.PumpUntil(Function() Not form.UpdateBackground.IsBusy))
            Return form
        Finally
            server.Close()
        End Try
    End Function

    Private Shared Function ProgramVersion() As Version
        Return Global.USB_Protection_Tool.My.MyProject.Application.Info.Version
    End Function

    <Fact>
    Public Sub ANewerVersionShowsTheUpdateButton()
        Fixture.Run(Sub()
                        Dim newer As New Version(ProgramVersion().Major + 1, 0)
                        Dim form As Main = StartWithUpdateServer(newer.ToString() & vbLf & "http://127.0.0.1/product.png" & vbLf & "http://127.0.0.1/download")
                        Assert.True(form.UpdateBox.Visible)
                        Assert.Equal("http://127.0.0.1/download", form.productdownloadlink)
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheSameVersionOrNoServerLeavesItHidden()
        Fixture.Run(Sub()
                        Dim form As Main = StartWithUpdateServer(ProgramVersion().ToString() & vbLf & "image" & vbLf & "link")
                        Assert.Equal("link", form.productdownloadlink)
                        Assert.False(form.UpdateBox.Visible)
                        form.Dispose()
                        form = StartWithUpdateServer(Nothing)
                        Assert.False(form.UpdateBox.Visible)
                    End Sub)
    End Sub

End Class
