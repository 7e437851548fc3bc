''' <summary>
''' The tab control that holds Main's pages; the side icons switch between them.
''' </summary>
Public Class DotNetBarTabcontrol
    Inherits TabControl

End Class
