<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form43
    Inherits MetroFramework.Forms.MetroForm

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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("方正黑体简体", 24.0!)
        Me.TextBox1.Location = New System.Drawing.Point(89, 86)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1.Size = New System.Drawing.Size(444, 39)
        Me.TextBox1.TabIndex = 11
        Me.TextBox1.Text = "<password>"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(296, 153)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(122, 43)
        Me.Button19.TabIndex = 5
        Me.Button19.Text = "通过"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("方正黑体简体", 19.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(228, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(210, 27)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "请登入后进行操作"
        '
        'Form43
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(710, 260)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Label8)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "Form43"
        Me.Style = MetroFramework.MetroColorStyle.Blue
        Me.Text = "权限验证"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button19 As Button
    Friend WithEvents Label8 As Label
End Class
