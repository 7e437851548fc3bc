Namespace devcon

    ''' <summary>
    ''' Extracts the device helper tools that are embedded in this program.
    ''' </summary>
    Public NotInheritable Class devcon

        Private Sub New()

        End Sub

        ''' <summary>
        ''' Writes the embedded resource of that name (devin.dll, devout.dll, devin64.dll,
        ''' devout64.dll) to filePath, replacing any file there.
        ''' </summary>
        Public Shared Sub SaveToDisk(ByVal resourceName As String, ByVal filePath As String)
            Using resource As IO.Stream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName)
                Using file As New IO.FileStream(filePath, IO.FileMode.Create, IO.FileAccess.Write)
                    resource.CopyTo(file)
                End Using
            End Using
        End Sub

    End Class

End Namespace
