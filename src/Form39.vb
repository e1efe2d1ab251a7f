''' <summary>
''' Device template settings for Form44: BB 0 removes the tile of a device that is gone and 1 only
''' hides the tiles named 别名-device; AB gives the template folder named in TextBox1, and SuanFa
''' reads the device list that Textbox4 returns.
''' </summary>
Public Class Form39
    Public BB As Integer
    Public 别名 As String = ""
    Private 设备列表 As String = ""

    Public Function AB(ByVal c As String) As String
        Return Application.StartupPath & "\bin\" & c
    End Function

    Public Sub SuanFa()
        设备列表 = 安卓投屏.同步输出不含异常("devices")
    End Sub

    Public Function Textbox4() As String
        Return 设备列表
    End Function
End Class
