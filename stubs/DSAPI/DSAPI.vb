' Stand-in for DSAPI, a Windows keyboard and mouse hook library that no registry serves. The hook
' sees the program's own key messages; input that it would send to the machine is printed to
' standard output instead.

Public Enum MouseKeys
    Left
    Right
End Enum

Public Enum MouseState
    Press
    Release
End Enum

Public Enum 键盘
    返回
End Enum

''' <summary>
''' Raises 组合键_Down and 组合键_Up for each key-down and key-up message that passes through the
''' program's message loop.
''' </summary>
Public Class 键盘鼠标钩子
    Implements IMessageFilter

    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_KEYUP As Integer = &H101
    Private Const WM_SYSKEYDOWN As Integer = &H104
    Private Const WM_SYSKEYUP As Integer = &H105

    Public Class 组合键
        Public Property Alt As Boolean
        Public Property Key As Keys
    End Class

    Public Event 组合键_Down(sender As 键盘鼠标钩子, e As 组合键)
    Public Event 组合键_Up(sender As 键盘鼠标钩子, e As 组合键)

    Public Sub New()
        Application.AddMessageFilter(Me)
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim e As New 组合键
        e.Key = CType(m.WParam.ToInt32(), Keys)
        ' The system key messages carry Alt; bit 29 of lParam says so on the others.
        e.Alt = m.Msg = WM_SYSKEYDOWN OrElse m.Msg = WM_SYSKEYUP OrElse (m.LParam.ToInt64() And &H20000000) <> 0
        Select Case m.Msg
            Case WM_KEYDOWN, WM_SYSKEYDOWN
                RaiseEvent 组合键_Down(Me, e)
            Case WM_KEYUP, WM_SYSKEYUP
                RaiseEvent 组合键_Up(Me, e)
        End Select
        Return False
    End Function

    Public Sub SendMouseClick(key As MouseKeys, state As MouseState, x As Integer, y As Integer, z As Integer)
        Console.WriteLine("SendMouseClick {0} {1} {2} {3} {4}", key, state, x, y, z)
    End Sub

    Public Sub SendKey(key As 键盘)
        Console.WriteLine("SendKey {0}", key)
    End Sub
End Class

Public Class TCPLinkState
    ''' <summary>True while a network link other than loopback is up.</summary>
    Public Shared ReadOnly Property CheckState As Boolean
        Get
            Return Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
        End Get
    End Property
End Class
