''' <summary>
''' Status window: Button1 minimizes and then maximizes it, and Button29 hands off to
''' Form2.HideWindow rather than closing this form itself.
''' </summary>
Public Class Form25
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Form25_Load(sender As Object, e As EventArgs)
        AddHandler Form2.Button15.Click, AddressOf Button29_Click
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Form2.HideWindow()
    End Sub
End Class
