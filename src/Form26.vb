''' <summary>
''' Large borderless screen window that the user drags by its body: mouse-down hands off to the
''' system move command, Button1 steps through minimized to maximized, and double-clicks flip
''' between maximized and minimized, as the maximized field records.
''' </summary>
Public Class Form26
    Dim maximized As Boolean
    Public Declare Function ReleaseCapture Lib "user32.dll" Alias "ReleaseCapture" () As Boolean
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const SC_MOVE As Integer = &HF010&
    Public Const HTCAPTION As Integer = 2

    Private Sub Form26_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        ' &HF012 (SC_MOVE + HTCAPTION) makes Windows treat the press as a drag on the caption.
        SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MOVE + HTCAPTION, 0)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Form26_DoubleClick(sender As Object, e As EventArgs) Handles MyBase.MouseDoubleClick
        ' maximized starts False, so the first double-click maximizes.
        If Not maximized Then
            Me.WindowState = FormWindowState.Maximized
            maximized = True
        Else
            Me.WindowState = FormWindowState.Minimized
            maximized = False
        End If
    End Sub
End Class
