<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form46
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MetroCheckBox1 = New MetroFramework.Controls.MetroCheckBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 12)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "在全屏幕投屏时将鼠标靠最边缘"
        '
        'MetroCheckBox1
        '
        Me.MetroCheckBox1.AutoSize = True
        Me.MetroCheckBox1.ForeColor = System.Drawing.Color.Black
        Me.MetroCheckBox1.Location = New System.Drawing.Point(10, 24)
        Me.MetroCheckBox1.Name = "MetroCheckBox1"
        Me.MetroCheckBox1.Size = New System.Drawing.Size(171, 24)
        Me.MetroCheckBox1.TabIndex = 23
        Me.MetroCheckBox1.Text = "时在顶层窗口自动隐藏"
        Me.MetroCheckBox1.UseCustomForeColor = True
        Me.MetroCheckBox1.UseVisualStyleBackColor = True
        Me.MetroCheckBox1.UseWaitCursor = True
        '
        'Form46
        '
        Me.ClientSize = New System.Drawing.Size(192, 97)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MetroCheckBox1)
        Me.Name = "Form46"
        Me.Resizable = False
        Me.Text = "是否缩小到图标"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MetroCheckBox1 As MetroFramework.Controls.MetroCheckBox
End Class
