Imports System.Management

''' <summary>
''' Lays out one panel per phone in FlowLayoutPanel1; Button19 reconnects through 管理设备, and the
''' context menu item renames a device.
''' </summary>
Public Class Form67

    Public Host As 安卓投屏

    Dim 扩容本控 As Boolean
    Dim 要扩容的控件数量 As Integer '子形体控件数量

    ''' <summary>
    ''' It is public and starts as Nothing, so a caller must assign a list before adding serials to
    ''' it.
    ''' </summary>
    Public 扩容多控列表 As List(Of String)
    Dim 删除设备列表 As List(Of String)
    Public 选择设备别名 As String
    Dim 当前设备选择 As Boolean
    Dim 当前设备序列号 As String
    Dim 当前设备名称 As String
    Private Sub Form67_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The panel is made visible here only when 扩容本控 is True; otherwise FlowLayoutPanel1 keeps
        ' its designer visibility.
        If 扩容本控 = True Then
            Me.FlowLayoutPanel1.Visible = True
            Return
        End If
    End Sub

    Dim 输入设备序列号 As Boolean
    ''' <summary>
    ''' Returns True for every c, including Nothing or an empty string.
    ''' </summary>
    Private Function 检查输入设备序列号(ByVal c As String) As Boolean
        Return True
    End Function

    Dim 单指令控制序列号 As String
    Dim 单向传文件序列号 As String
    Dim 单向传数据序列号 As String
    Private Sub 管理设备()

    End Sub

    Private Sub 延时()

    End Sub

    Private Sub 刷新设备列表()

    End Sub

    Dim 已连接串口序列号 As String

    ''' <summary>
    ''' Returns Nothing for any c, so callers must handle a Nothing result.
    ''' </summary>
    Private Function 获取串口(ByVal c As String) As String
        Return Nothing
    End Function


    Private Sub 修改设备别名ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 修改设备别名ToolStripMenuItem.Click

    End Sub
    '修改设备别名

    Private Sub cb开机自动_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub PictureBox14_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

    End Sub

    Private Sub 发送最后指令()

    End Sub

    Private Sub 显示退出提醒()

    End Sub

    Private Sub 手机箭头_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub U盘移动_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub 复制黏贴_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub


    '窗体即将关闭
    Private Sub Form67_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Button19, the reconnect button, routes its click into 管理设备 and does nothing else.
    ''' </summary>
    Private Sub 重新连接_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button19.Click
        管理设备()

    End Sub
End Class
