Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices



''' <summary>
''' Shows a read-only text value and, when the button is pressed, keeps a copy of that text in 记录输入值
''' and hands focus back to the Form44 window held in _mainForm.
''' </summary>
Public Class Form45

    ''' <summary>
    ''' The opener must assign this before Button19 is clicked, because the click handler calls
    ''' Focus on it.
    ''' </summary>
    Public _mainForm As Form44
    Private 记录输入值 As String

    <DllImport("user32.dll ", EntryPoint:="FindWindow")>
    Public Shared Function FindWindow(ByVal 类名 As String, ByVal 程序标题 As String) As IntPtr
    End Function

    Private Sub Form45_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Function 检查输入是否有效(ByVal 数值 As String) As Boolean
        Return True
    End Function


    ''' <summary>
    ''' The text is copied before focus leaves, so the stored value is what the box held at the
    ''' click.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        记录输入值 = TextBox1.Text
        _mainForm.Focus()

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ValidRate As Boolean
        If TextBox1.Text = "" Then Exit Sub
        ValidRate = 检查输入是否有效(TextBox1.Text)
        If ValidRate Then
            记录输入值 = TextBox1.Text
        Else
            TextBox1.Text = 记录输入值
            TextBox1.SelectionStart = Len(记录输入值)
        End If
    End Sub


End Class
