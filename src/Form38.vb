Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Runtime.CompilerServices
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Threading.Thread
Public Class Form38
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const SC_MOVE As Integer = &HF010
    Public Const HTCAPTION As Integer = 2

    ''' <summary>
    ''' ReleaseCapture frees the mouse from this window so the system move loop started by
    ''' SendMessage can track the drag.
    ''' </summary>
    Public Declare Function ReleaseCapture Lib "user32.dll" () As Boolean
    Public Declare Function SendMessage Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean

    '01.【消息】变量定义
    '变量定义
    Public 选定, 型号, _adb As String

    Private Sub Form38_MouseDown(ByVal c As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        'Move the control by Click-drag
        ReleaseCapture()
        ' SC_MOVE + HTCAPTION gives &HF010 + 2 = &HF012, which Windows treats like a drag on the
        ' title bar, so pressing on the form's background moves the window until the button is
        ' released.
        SendMessage(Handle, WM_SYSCOMMAND, SC_MOVE + HTCAPTION, 0)
    End Sub




    Private Sub Form38_Load(ByVal c As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub showMessage(ByVal c As String)

    End Sub

    ''' <summary>
    ''' The signature matches Process.OutputDataReceived, which is raised on a worker thread, so
    ''' writing to a control from here needs Invoke.
    ''' </summary>
    Private Sub OutputDataHandler(ByVal c As Object, ByVal e As DataReceivedEventArgs)
        '显示输出至文本域

    End Sub

    Private Sub Run()

    End Sub

    Private Sub Button1_Click(ByVal c As Object, ByVal e As EventArgs) Handles Button1.Click

    End Sub

    Private Sub Button5_Click(ByVal c As Object, ByVal e As EventArgs) Handles Button5.Click

    End Sub

    Private Sub Button4_Click(ByVal c As Object, ByVal e As EventArgs) Handles Button4.Click

    End Sub

    ''' <summary>
    ''' No Handles clause, so a click on Button12 reaches this only if it is attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub Button12_Click(ByVal c As Object, ByVal e As EventArgs)

    End Sub

    Private Sub Form38_FormClosing(ByVal c As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub Label1_Click(ByVal c As Object, ByVal e As EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Like Button12_Click, Button2's click reaches this only through AddHandler.
    ''' </summary>
    Private Sub Button2_Click(ByVal c As Object, ByVal e As EventArgs)

    End Sub
End Class
