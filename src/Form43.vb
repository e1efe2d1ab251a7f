''' <summary>
''' A form that hides itself when Button19 is clicked and holds a public Form36 reference for
''' whoever opens it.
''' </summary>
Public Class Form43
    Public OwnerForm As Form36
    Dim tranCard As String
    Private Sub Form43_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    Declare Function FindWindow Lib "user32.dll " Alias "FindWindow" (ByVal 类名 As String, ByVal 程序标题 As String) As IntPtr

    Private Function CheckPwd(ByVal c As String) As Boolean

        Return True

    End Function

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

        ' Hiding instead of closing keeps this instance and its fields alive, so it can be shown
        ' again.
        Me.Visible = False

    End Sub

    Private Sub OnDialogEvent(sender As Object, e As EventArgs)

    End Sub
End Class
