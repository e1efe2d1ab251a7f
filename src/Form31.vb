Imports System.Runtime.InteropServices

Public Class Form31
    Public _mainForm As 安卓投屏
    Private s1 As String
    Private sum1 As String
    Public Sub New()
        ' CheckForIllegalCrossThreadCalls is a shared Control property, so this turns off the
        ' cross-thread check for every control in the application, not just this form.
        Form31.CheckForIllegalCrossThreadCalls = False
        InitializeComponent()

    End Sub
    ' 此函数表示捕获当前窗体
    Declare Function ReleaseCapture Lib "user32.dll" Alias "ReleaseCapture" () As Boolean
    '此函数发送消息
    Declare Function SendMessage Lib "user32.dll" _
    Alias "SendMessage" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, _
    ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    '定义鼠标消息
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const SC_MOVE As Integer = &HF010
    Public Const HTCAPTION As Integer = 2

    Private Sub Form31_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ReleaseCapture()
        ' Releasing mouse capture first lets Windows take over, and the command SC_MOVE +
        ' HTCAPTION, &HF010 + 2 = &HF012, starts the system move loop as if the title bar were
        ' pressed.
        SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MOVE + HTCAPTION, 0)

    End Sub
    '窗体加载
    Private Sub Form31_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Location = New Point(Form35.P_X + Form35.P_X_Sun, Form35.P_Y + Form35.P_Y_Sun)
        连接()
    End Sub

    Private Sub 连接()


    End Sub
    Private Sub Form31_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' When the link is still up, Form2's buttons are left as they are; any exception is
            ' swallowed, so closing always goes on.
            If DSAPI.TCPLinkState.CheckState = False Then
                Form2.startLink.Enabled = True
                Form2.stopLink.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Form31_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed

    End Sub


End Class
