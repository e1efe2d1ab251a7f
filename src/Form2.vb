''' <summary>
''' Link window: startLink and stopLink show whether a link can be started or stopped, and
''' HideWindow hides the window for the status window's 关闭 button.
''' </summary>
Public Class Form2
    Public Sub HideWindow()
        Me.Hide()
    End Sub
End Class
