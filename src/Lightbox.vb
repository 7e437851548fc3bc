''' <summary>
''' A form that centres itself over Main and fades in from full transparency by 0.05 per tick of
''' tmr_in; tmr_out fades it out by the same step and closes it.
''' </summary>
Public Class Lightbox

    Private Sub Lightbox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StartPosition = FormStartPosition.Manual
        ' Centres on Main, e.g. Main at X 100 and width 800 with this form 400 wide gives X = 100
        ' + (800 - 400) / 2 = 300.
        Location = New Point(Main.Location.X + (Main.Width - Me.Width) / 2, Main.Location.Y + (Main.Height - Me.Height) / 2)
        Opacity = 0.0
        tmr_in.Enabled = True

    End Sub


    Private Sub tmr_in_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr_in.Tick

        Opacity += 0.05
        If Opacity = 0.3 Then
            tmr_in.Enabled = False
        End If

    End Sub

    Private Sub tmr_out_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr_out.Tick

        Opacity -= 0.05
        If Opacity = 0 Then
            tmr_out.Enabled = False
            Close()
        End If

    End Sub

End Class
