''' <summary>
''' Borderless screen window: a mouse-down anywhere starts a system move, Button1 re-applies the
''' maximized state, and double-clicks alternate between maximized and minimized; the maximized
''' field remembers which came last.
''' </summary>
Public Class Form24


    Dim maximized As Boolean
    Public Declare Function ReleaseCapture Lib "user32.dll" Alias "ReleaseCapture" () As Boolean
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const SC_MOVE As Integer = &HF010&
    Public Const HTCAPTION As Integer = 2

    Private Sub Form24_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        ' SC_MOVE + HTCAPTION gives &HF012, which moves the window as if its caption were being
        ' dragged.
        SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MOVE + HTCAPTION, 0)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Form24_DoubleClick(sender As Object, e As EventArgs) Handles MyBase.MouseDoubleClick
        If Not maximized Then
            Me.WindowState = FormWindowState.Maximized
            maximized = True
        Else
            Me.WindowState = FormWindowState.Minimized
            maximized = False
        End If
    End Sub
End Class
