<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 安卓投屏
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.MetroComboBox1 = New MetroFramework.Controls.MetroComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.MetroLabel1 = New MetroFramework.Controls.MetroLabel()
        Me.MetroProgressSpinner1 = New MetroFramework.Controls.MetroProgressSpinner()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.PanelNo2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.趴低模式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.器皿居中ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelNo2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(23, 70)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(200, 304)
        Me.ListBox1.TabIndex = 0
        '
        'Button26
        '
        Me.Button26.UseVisualStyleBackColor = True
        Me.Button26.Location = New System.Drawing.Point(235, 70)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(100, 25)
        Me.Button26.TabIndex = 1
        Me.Button26.Text = "读取信息"
        '
        'Button27
        '
        Me.Button27.UseVisualStyleBackColor = True
        Me.Button27.Location = New System.Drawing.Point(235, 101)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(100, 25)
        Me.Button27.TabIndex = 2
        Me.Button27.Text = "投屏"
        '
        'Button28
        '
        Me.Button28.UseVisualStyleBackColor = True
        Me.Button28.Location = New System.Drawing.Point(235, 132)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(100, 25)
        Me.Button28.TabIndex = 3
        Me.Button28.Text = "停止"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"arm-v8a", "arm64-v8a", "armeabi-v7a", "x86", "x86_64"})
        Me.ComboBox4.Location = New System.Drawing.Point(345, 70)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox4.TabIndex = 4
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"arm-v8a", "arm64-v8a", "armeabi-v7a", "x86", "x86_64"})
        Me.ComboBox6.Location = New System.Drawing.Point(345, 96)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox6.TabIndex = 5
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"0", "5.1", "6.0", "7.1", "8.1", "9", "10", "11", "12", "13", "14"})
        Me.ComboBox10.Location = New System.Drawing.Point(345, 122)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox10.TabIndex = 6
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(345, 148)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox9.TabIndex = 7
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(345, 174)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox5.TabIndex = 8
        '
        'MetroComboBox1
        '
        Me.MetroComboBox1.FormattingEnabled = True
        Me.MetroComboBox1.Location = New System.Drawing.Point(345, 200)
        Me.MetroComboBox1.Name = "MetroComboBox1"
        Me.MetroComboBox1.Size = New System.Drawing.Size(150, 20)
        Me.MetroComboBox1.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(235, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 20)
        Me.Label14.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(345, 230)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.TabIndex = 11
        '
        'MetroLabel1
        '
        Me.MetroLabel1.Location = New System.Drawing.Point(235, 256)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(260, 20)
        Me.MetroLabel1.TabIndex = 12
        '
        'MetroProgressSpinner1
        '
        Me.MetroProgressSpinner1.Location = New System.Drawing.Point(235, 282)
        Me.MetroProgressSpinner1.Name = "MetroProgressSpinner1"
        Me.MetroProgressSpinner1.Size = New System.Drawing.Size(30, 30)
        Me.MetroProgressSpinner1.TabIndex = 13
        '
        'CheckBox1
        '
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Location = New System.Drawing.Point(235, 318)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 20)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.Text = "调整窗口提示"
        '
        'CheckBox16
        '
        Me.CheckBox16.UseVisualStyleBackColor = True
        Me.CheckBox16.Location = New System.Drawing.Point(235, 344)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(120, 20)
        Me.CheckBox16.TabIndex = 15
        Me.CheckBox16.Text = "Alt+F9"
        '
        'PanelNo2
        '
        Me.PanelNo2.Controls.Add(Me.Label45)
        Me.PanelNo2.Controls.Add(Me.Label46)
        Me.PanelNo2.Controls.Add(Me.Label47)
        Me.PanelNo2.Controls.Add(Me.Label48)
        Me.PanelNo2.Controls.Add(Me.Label49)
        Me.PanelNo2.Controls.Add(Me.Label50)
        Me.PanelNo2.Controls.Add(Me.Label51)
        Me.PanelNo2.Controls.Add(Me.Label52)
        Me.PanelNo2.Controls.Add(Me.Label53)
        Me.PanelNo2.Controls.Add(Me.Label54)
        Me.PanelNo2.Controls.Add(Me.Label55)
        Me.PanelNo2.Controls.Add(Me.Label57)
        Me.PanelNo2.Controls.Add(Me.Label58)
        Me.PanelNo2.Controls.Add(Me.Label59)
        Me.PanelNo2.Controls.Add(Me.Label60)
        Me.PanelNo2.Controls.Add(Me.Label61)
        Me.PanelNo2.Controls.Add(Me.Label68)
        Me.PanelNo2.AutoScroll = True
        Me.PanelNo2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PanelNo2.Location = New System.Drawing.Point(510, 70)
        Me.PanelNo2.Name = "PanelNo2"
        Me.PanelNo2.Size = New System.Drawing.Size(450, 500)
        Me.PanelNo2.TabIndex = 16
        Me.PanelNo2.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 17
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Name = "Label46"
        Me.Label46.TabIndex = 18
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Name = "Label47"
        Me.Label47.TabIndex = 19
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Name = "Label48"
        Me.Label48.TabIndex = 20
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Name = "Label49"
        Me.Label49.TabIndex = 21
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Name = "Label50"
        Me.Label50.TabIndex = 22
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 23
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 24
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 25
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 26
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 27
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Name = "Label57"
        Me.Label57.TabIndex = 28
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 29
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Name = "Label59"
        Me.Label59.TabIndex = 30
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 31
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Name = "Label61"
        Me.Label61.TabIndex = 32
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Name = "Label68"
        Me.Label68.TabIndex = 33
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.趴低模式ToolStripMenuItem, Me.器皿居中ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 48)
        '
        '趴低模式ToolStripMenuItem
        '
        Me.趴低模式ToolStripMenuItem.Name = "趴低模式ToolStripMenuItem"
        Me.趴低模式ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.趴低模式ToolStripMenuItem.Text = "趴低模式"
        '
        '器皿居中ToolStripMenuItem
        '
        Me.器皿居中ToolStripMenuItem.Name = "器皿居中ToolStripMenuItem"
        Me.器皿居中ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.器皿居中ToolStripMenuItem.Text = "器皿居中"
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 2000
        '
        '安卓投屏
        '
        Me.ClientSize = New System.Drawing.Size(980, 600)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.ComboBox10)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.MetroComboBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.MetroLabel1)
        Me.Controls.Add(Me.MetroProgressSpinner1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox16)
        Me.Controls.Add(Me.PanelNo2)
        Me.KeyPreview = True
        Me.Name = "安卓投屏"
        Me.Text = "安卓投屏"
        Me.PanelNo2.ResumeLayout(False)
        Me.PanelNo2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PanelNo2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents MetroLabel1 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroComboBox1 As MetroFramework.Controls.MetroComboBox
    Friend WithEvents MetroProgressSpinner1 As MetroFramework.Controls.MetroProgressSpinner
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 趴低模式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 器皿居中ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
