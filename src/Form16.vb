''' <summary>
''' A window whose controls ControlResizer scales with its size, against the size it opened with.
''' </summary>
Public Class Form16
    Public originalClientSize As Size
    Private resizer As ControlResizer

    Private Sub Form16_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        originalClientSize = Me.Size
        resizer = New ControlResizer(Me)
    End Sub
End Class
