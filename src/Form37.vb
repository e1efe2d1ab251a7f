''' <summary>
''' A window whose controls ControlResizer37 records once they stand.
''' </summary>
Public Class Form37
    Private resizer As ControlResizer37

    Private Sub Form37_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        resizer = New ControlResizer37(Me)
    End Sub
End Class
