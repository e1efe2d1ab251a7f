<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.startLink = New System.Windows.Forms.Button()
        Me.stopLink = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'startLink
        '
        Me.startLink.Location = New System.Drawing.Point(12, 12)
        Me.startLink.Name = "startLink"
        Me.startLink.Size = New System.Drawing.Size(88, 25)
        Me.startLink.TabIndex = 0
        Me.startLink.Text = "连接"
        Me.startLink.UseVisualStyleBackColor = True
        '
        'stopLink
        '
        Me.stopLink.Enabled = False
        Me.stopLink.Location = New System.Drawing.Point(106, 12)
        Me.stopLink.Name = "stopLink"
        Me.stopLink.Size = New System.Drawing.Size(88, 25)
        Me.stopLink.TabIndex = 1
        Me.stopLink.Text = "断开"
        Me.stopLink.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(200, 12)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(88, 25)
        Me.Button15.TabIndex = 2
        Me.Button15.Text = "关闭"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.ClientSize = New System.Drawing.Size(300, 49)
        Me.Controls.Add(Me.startLink)
        Me.Controls.Add(Me.stopLink)
        Me.Controls.Add(Me.Button15)
        Me.Name = "Form2"
        Me.Text = "连接"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents startLink As System.Windows.Forms.Button
    Friend WithEvents stopLink As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
End Class
