''' <summary>
''' Loads and saves the tanchuang/guanbi INI value through 安卓投屏. Load sets the checkbox from it,
''' and each click writes the new state back.
''' </summary>
Public Class Form46

    Private Sub Form46_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any other stored value, including a missing key, leaves the box unchecked.
        If 安卓投屏.IniReadValue("tanchuang", "guanbi") = "true" Then
            MetroCheckBox1.Checked = True
        Else
            MetroCheckBox1.Checked = False
        End If
        ' Only user clicks save, so setting Checked above writes nothing.
        AddHandler MetroCheckBox1.Click, AddressOf MetroCheckBox1_CheckedChanged
    End Sub


    Private Sub MetroCheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If MetroCheckBox1.Checked = True Then
            安卓投屏.IniWriteValue("tanchuang", "guanbi", "true")
        Else
            安卓投屏.IniWriteValue("tanchuang", "guanbi", "false")
        End If


    End Sub
End Class
