Public Class Form17

    Private Sub Form17_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Form17_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Acts only when 安卓投屏.CheckBox1 is checked; both items are enabled before PerformClick
        ' because a disabled item ignores it, and the checks are cleared first so the clicks start
        ' from the unchecked state.
        If 安卓投屏.CheckBox1.Checked = True Then
            安卓投屏.趴低模式ToolStripMenuItem.Enabled = True
            安卓投屏.器皿居中ToolStripMenuItem.Enabled = True
            安卓投屏.CheckBox1.Checked = False
            安卓投屏.器皿居中ToolStripMenuItem.Checked = False
            安卓投屏.趴低模式ToolStripMenuItem.PerformClick()
            安卓投屏.器皿居中ToolStripMenuItem.PerformClick()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
End Class
