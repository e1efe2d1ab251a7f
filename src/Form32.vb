Imports System.Runtime.InteropServices

Public Class Form32
    Public _mainForm As 安卓投屏
    '定义API常量
    Private s2 As String
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const SC_MOVE As Integer = &HF010
    Public Const HTCAPTION As Integer = 2
    ' 此函数表示捕获当前窗体
    Declare Function ReleaseCapture Lib "user32.dll" Alias "ReleaseCapture" () As Boolean
    '此函数发送消息
    Declare Function SendMessage Lib "user32.dll" _
    Alias "SendMessage" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, _
    ByVal wParam As Integer, ByVal lParam As Integer) As Boolean

    Private s1 As String
    Private sum1 As String
    Public Sub New()
        ' The property is shared on Control, so this one assignment turns off the cross-thread
        ' check for the whole application, whichever form sets it.
        Form32.CheckForIllegalCrossThreadCalls = False
        InitializeComponent()
    End Sub

    Private Sub Form32_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ReleaseCapture()
        ' Without ReleaseCapture the form keeps the mouse. With it, wParam &HF012 (&HF010 plus 2)
        ' makes Windows move the window as if its caption were being dragged.
        SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MOVE + HTCAPTION, 0)

    End Sub
    '窗体加载
    Private Sub Form32_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The position is read from Form35's shared values, which must be set before this form
        ' loads; for example P_X 100 and P_X_Sun 600 put the left edge at 700.
        Me.Location = New Point(Form35.P_X + Form35.P_X_Sun, Form35.P_Y + Form35.P_Y_Sun)
        连接()
    End Sub

    Private Sub 连接()


    End Sub
    Private Sub Form32_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Form2's buttons change only when CheckState returns False, and errors are ignored so
            ' they cannot stop the form from closing.
            If DSAPI.TCPLinkState.CheckState = False Then
                Form2.startLink.Enabled = True
                Form2.stopLink.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Form32_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed

    End Sub


End Class
