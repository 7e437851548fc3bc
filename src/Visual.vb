''' <summary>
''' Visual effects for the forms' controls
''' </summary>
Friend NotInheritable Class Visual

    ' Constructor
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Fades a Color property of a control from one colour to another in a number of steps, one
    ''' every intervalMs, on a timer so the UI thread is not blocked. The last step sets toColor.
    ''' </summary>
    Public Shared Sub FadeColor(ByVal control As Control, ByVal propertyName As String, ByVal fromColor As Color, ByVal toColor As Color, ByVal steps As Integer, ByVal intervalMs As Integer)
        Dim colorProperty As Reflection.PropertyInfo = control.GetType().GetProperty(propertyName)
        Dim stepNumber As Integer = 0
        Dim fadeTimer As New Timer
        fadeTimer.Interval = intervalMs
        AddHandler fadeTimer.Tick, Sub()
                                       stepNumber += 1
                                       If control.IsDisposed Then
                                           fadeTimer.Dispose()
                                       ElseIf stepNumber >= steps Then
                                           fadeTimer.Dispose()
                                           colorProperty.SetValue(control, toColor, Nothing)
                                       Else
                                           colorProperty.SetValue(control, Color.FromArgb( _
                                               fromColor.R + (CInt(toColor.R) - fromColor.R) * stepNumber \ steps, _
                                               fromColor.G + (CInt(toColor.G) - fromColor.G) * stepNumber \ steps, _
                                               fromColor.B + (CInt(toColor.B) - fromColor.B) * stepNumber \ steps), Nothing)
                                       End If
                                   End Sub
        fadeTimer.Start()
    End Sub

End Class
