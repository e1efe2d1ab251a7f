<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form25
	Inherits MetroFramework.Forms.MetroForm

	'Form 重写 Dispose，以清理组件列表。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents Button29 As System.Windows.Forms.Button
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label

	'Windows 窗体设计器所必需的
	Private components As System.ComponentModel.IContainer

	'注意: 以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。  
	'不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.TextBox1 = New System.Windows.Forms.TextBox()
		Me.Button29 = New System.Windows.Forms.Button()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'TextBox1
		'
		Me.TextBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBox1.Location = New System.Drawing.Point(7, 54)
		Me.TextBox1.Multiline = True
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ReadOnly = True
		Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox1.Size = New System.Drawing.Size(491, 194)
		Me.TextBox1.TabIndex = 1
		'
		'Button29
		'
		Me.Button29.Location = New System.Drawing.Point(8, 269)
		Me.Button29.Name = "Button29"
		Me.Button29.Size = New System.Drawing.Size(490, 25)
		Me.Button29.TabIndex = 43
		Me.Button29.Text = "关闭"
		Me.Button29.UseVisualStyleBackColor = True
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(7, 301)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(491, 25)
		Me.Button1.TabIndex = 44
		Me.Button1.Text = "设置"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(111, 251)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(56, 12)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "视频:无"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(214, 251)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(68, 12)
		Me.Label2.TabIndex = 3
		Me.Label2.Text = "ADB版本:无"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(8, 251)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(45, 12)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "旋转:无"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(12, 251)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(41, 12)
		Me.Label4.TabIndex = 5
		Me.Label4.Text = "label4"
		Me.Label4.Visible = False
		'
		'Form25
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.ClientSize = New System.Drawing.Size(506, 331)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Button29)
		Me.Controls.Add(Me.TextBox1)
		Me.Name = "Form25"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
