Imports System.Runtime.InteropServices

Public Class Form33
    Private str As String
    Public _mainForm As 安卓投屏
    '定义API常量
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const SC_MOVE As Integer = &HF010
    Public Const HTCAPTION As Integer = 2
    ' 此函数表示捕获当前窗体
    Declare Function ReleaseCapture Lib "user32.dll" Alias "ReleaseCapture" () As Boolean
    '此函数发送消息
    Declare Function SendMessage Lib "user32.dll" _
    Alias "SendMessage" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, _
    ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    Private sum1 As String
    Public Sub New()
        Form33.CheckForIllegalCrossThreadCalls = False
        InitializeComponent()

    End Sub

    Private Sub Form33_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ReleaseCapture()
        ' SC_MOVE + HTCAPTION sums to &HF012, and after the capture is released Windows treats it
        ' as a title-bar drag and moves the window with the mouse.
        SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MOVE + HTCAPTION, 0)
    End Sub
    '窗体加载
    Private Sub Form33_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each coordinate is the sum of two shared Form35 values; for example, P_Y 50 and P_Y_Sun
        ' 30 give a top of 80.
        Me.Location = New Point(Form35.P_X + Form35.P_X_Sun, Form35.P_Y + Form35.P_Y_Sun)
        连接()


    End Sub
    Private Sub 连接()

    End Sub
    Private Sub Form33_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The catch swallows any failure, so a broken link check never keeps the dialog open.
            If DSAPI.TCPLinkState.CheckState = False Then
                Form2.startLink.Enabled = True
                Form2.stopLink.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Form33_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed

    End Sub


End Class
