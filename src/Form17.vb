Public Class Form17

    Private Sub Form17_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Form17_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Acts only when Form1.CheckBox1 is checked; both items are enabled before PerformClick
        ' because a disabled item ignores it, and the checks are cleared first so the clicks start
        ' from the unchecked state.
        If Form1.CheckBox1.Checked = True Then
            Form1.趴低模式ToolStripMenuItem.Enabled = True
            Form1.器皿居中ToolStripMenuItem.Enabled = True
            Form1.CheckBox1.Checked = False
            Form1.器皿居中ToolStripMenuItem.Checked = False
            Form1.趴低模式ToolStripMenuItem.PerformClick()
            Form1.器皿居中ToolStripMenuItem.PerformClick()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
End Class
