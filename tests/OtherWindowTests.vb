' Tests open the other windows through the project's My.Forms instances on the window thread, act
' on them as a user would and check the results. They look at the windows themselves, the main
' window, Form2 and the files the windows read and write. Raise calls Control's protected On
' methods by reflection in place of real input, and Maximized judges by width, not by WindowState.
' Each test closes the windows it shows and removes what it creates.
Imports System.Reflection

Public Class OtherWindowTests
    ''' <summary>
    ''' My.Forms makes a new default instance on the next access after Close has disposed one, so a
    ''' window closed in one test reopens fresh in the next.
    ''' </summary>
    Private Shared Function Forms() As Global.安卓投屏.My.MyProject.MyForms
        Return Global.安卓投屏.My.Forms
    End Function

    ''' <summary>Raises a control's protected event handler, as Windows Forms does for user input.</summary>
    Private Shared Sub Raise(control As Control, handler As String, e As EventArgs)
        ' The method is found on Control but invoked virtually, so a form's own override of it
        ' runs as it would for real input.
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Mono reads a maximized window back as Normal on 64-bit machines, so a window counts as
    ''' maximized when it is shown across the whole working area.
    ''' </summary>
    Private Shared Function Maximized(window As Form) As Boolean
        ' A minimized window is left out, since it may keep its former size; on a working area
        ' 1920 wide, a window counts from 1920 wide up.
        Return window.WindowState <> FormWindowState.Minimized AndAlso window.Width >= Screen.PrimaryScreen.WorkingArea.Width
    End Function

    <Fact>
    Public Sub ClosingForm17ReclicksTheMenuItemsOnlyWhenCheckBox1IsChecked()
        Run(Sub()
                Dim clicks As New List(Of String)
                Dim count As EventHandler = Sub(s, e) clicks.Add(CType(s, ToolStripMenuItem).Text)
                ' Records each menu item's text, so the order of the clicks that Form17 makes can
                ' be checked.
                AddHandler Main.趴低模式ToolStripMenuItem.Click, count
                AddHandler Main.器皿居中ToolStripMenuItem.Click, count
                Try
                    Main.趴低模式ToolStripMenuItem.Enabled = False
                    Main.器皿居中ToolStripMenuItem.Enabled = False
                    ' With CheckBox1 clear, closing Form17 clicks nothing and leaves both items
                    ' disabled.
                    Main.CheckBox1.Checked = False
                    Forms.Form17.Show()
                    Forms.Form17.Close()
                    Assert.Empty(clicks)
                    Assert.False(Main.趴低模式ToolStripMenuItem.Enabled)

                    ' With CheckBox1 set, closing Form17 clicks 趴低模式 then 器皿居中, enables both, and
                    ' clears CheckBox1 and the 器皿居中 check.
                    Main.CheckBox1.Checked = True
                    Main.器皿居中ToolStripMenuItem.Checked = True
                    Forms.Form17.Show()
                    Forms.Form17.Close()
                    Assert.Equal({"趴低模式", "器皿居中"}, clicks)
                    Assert.True(Main.趴低模式ToolStripMenuItem.Enabled)
                    Assert.True(Main.器皿居中ToolStripMenuItem.Enabled)
                    Assert.False(Main.CheckBox1.Checked)
                    Assert.False(Main.器皿居中ToolStripMenuItem.Checked)
                Finally
                    RemoveHandler Main.趴低模式ToolStripMenuItem.Click, count
                    RemoveHandler Main.器皿居中ToolStripMenuItem.Click, count
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ScreenWindowsMaximizeAndDoubleClicksAlternate()
        For Each name As String In {"Form24", "Form26"}
            Dim window As Form = Run(Function() CType(CallByName(Forms, name, CallType.Get), Form))
            Dim doubleClick As New MouseEventArgs(MouseButtons.Left, 2, 10, 10, 0)
            Run(Sub()
                    window.Show()
                    ' Button1 maximizes the window; the state is waited for, as it may be applied
                    ' after the click returns.
                    CType(window.Controls("Button1"), Button).PerformClick()
                End Sub)
            Assert.True(WaitFor(Function() Maximized(window)), name)
            ' From the maximized state, the first double click keeps the window maximized, the
            ' second minimizes it and the third maximizes it again.
            Run(Sub() Raise(window, "OnMouseDoubleClick", doubleClick))
            Assert.True(WaitFor(Function() Maximized(window)), name)
            Run(Sub() Raise(window, "OnMouseDoubleClick", doubleClick))
            Assert.True(WaitFor(Function() window.WindowState = FormWindowState.Minimized), name)
            Run(Sub() Raise(window, "OnMouseDoubleClick", doubleClick))
            Assert.True(WaitFor(Function() Maximized(window)), name)
            Run(Sub() window.Close())
        Next
    End Sub

    <Fact>
    Public Sub Form25MaximizesAndItsCloseButtonHidesForm2()
        Run(Sub()
                Forms.Form2.Show()
                Forms.Form25.Show()
                ' Button1 maximizes Form25; Button29 then hides Form2 without closing it.
                Forms.Form25.Button1.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() Maximized(Forms.Form25)))
        Run(Sub()
                Forms.Form25.Button29.PerformClick()
                Assert.False(Forms.Form2.Visible)
                Forms.Form25.Close()
                Forms.Form2.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub LinkWindowsOpenAtForm35sPointAndFreeStartLinkWhenTheLinkIsDown()
        ' The windows open at (100 + 600, 50 + 30), that is (700, 80).
        Form35.P_X = 100
        Form35.P_X_Sun = 600
        Form35.P_Y = 50
        Form35.P_Y_Sun = 30
        For Each name As String In {"Form31", "Form32", "Form33"}
            Run(Sub()
                    Dim window As Form = CType(CallByName(Forms, name, CallType.Get), Form)
                    window.Show()
                    Assert.Equal(New Point(700, 80), window.Location)
                    ' Both buttons are set against the expected result, so the checks after Close
                    ' show that closing set them.
                    Forms.Form2.startLink.Enabled = False
                    Forms.Form2.stopLink.Enabled = True
                    window.Close()
                    Dim down As Boolean = Not DSAPI.TCPLinkState.CheckState
                    Assert.Equal(down, Forms.Form2.startLink.Enabled)
                    Assert.Equal(Not down, Forms.Form2.stopLink.Enabled)
                End Sub)
        Next
    End Sub

    <Fact>
    Public Sub PassingForm43HidesIt()
        Run(Sub()
                Forms.Form43.Show()
                ' Button19 passes the check and hides the window, which Close then disposes.
                Forms.Form43.Button19.PerformClick()
                Assert.False(Forms.Form43.Visible)
                Forms.Form43.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Form44ListsTheBinFoldersAndShowsATilePerDevice()
        ' ComboBox1 must list exactly 模板A, so this must be the only folder under bin; it stays
        ' empty so that the non-recursive Directory.Delete below can remove it.
        Dim folder As String = Path.Combine(Application.StartupPath, "bin", "模板A")
        Directory.CreateDirectory(folder)
        Make("ZQ1")
        Try
            Run(Sub()
                    Forms.Form44.Show()
                    Assert.Equal({"模板A"}, Forms.Form44.ComboBox1.Items.Cast(Of String)())
                    Assert.True(Forms.Form44.Timer1.Enabled)
                    Assert.Equal(1000, Forms.Form44.Timer1.Interval)
                End Sub)
            Assert.True(WaitFor(Function() Forms.Form44.FlowLayoutPanel1.Controls.Count > 0))
            Run(Sub()
                    Dim tiles As Control() = Forms.Form44.FlowLayoutPanel1.Controls.Cast(Of Control)().ToArray()
                    Assert.Equal({"R58N91ABCDE" & vbTab & "device", "ZQ1" & vbTab & "device"}, tiles.Select(Function(t) t.Text))
                    Dim leftClick As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
                    ' A click and then a double click on the first tile show its first child; the
                    ' double click on that child is only required not to throw.
                    Raise(tiles(0), "OnMouseClick", leftClick)
                    Raise(tiles(0), "OnDoubleClick", leftClick)
                    Assert.True(tiles(0).Controls(0).Visible)
                    Raise(tiles(0).Controls(0), "OnDoubleClick", leftClick)
                    Forms.Form44.Close()
                End Sub)
        Finally
            Directory.Delete(folder)
            Remove("ZQ1")
        End Try
    End Sub

    <Fact>
    Public Sub Form45HandsTheFocusToItsForm44()
        Run(Sub()
                Forms.Form44.Show()
                Forms.Form45._mainForm = Forms.Form44
                Forms.Form45.Show()
            End Sub)
        Assert.True(WaitFor(Function() Forms.Form45.ContainsFocus))
        Run(Sub()
                Forms.Form45.TextBox1.Text = "08:30"
                ' Button19 hands the focus back to Form44 and keeps the time that was typed in.
                Forms.Form45.Button19.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() Forms.Form44.ContainsFocus))
        Run(Sub()
                Assert.Equal("08:30", Forms.Form45.TextBox1.Text)
                Forms.Form45.Close()
                Forms.Form44.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Form46ReadsAndWritesTheIniValue()
        Dim ini As String = Path.Combine(Application.StartupPath, "config.ini")
        IO.File.Delete(ini)
        Run(Sub()
                Forms.Form46.Show()
                Assert.False(Forms.Form46.MetroCheckBox1.Checked)
                Forms.Form46.Close()
            End Sub)
        ' guanbi=false comes first, under [other], so a checked box shows that the value is read
        ' from [tanchuang] only.
        IO.File.WriteAllText(ini, "[other]" & vbCrLf & "guanbi=false" & vbCrLf & "[tanchuang]" & vbCrLf & "guanbi=true" & vbCrLf)
        Run(Sub()
                Forms.Form46.Show()
                Assert.True(Forms.Form46.MetroCheckBox1.Checked)
                ' Each click flips the box and rewrites only the [tanchuang] value, leaving
                ' [other] and the line order as they were.
                Raise(Forms.Form46.MetroCheckBox1, "OnClick", EventArgs.Empty)
                Assert.Equal({"[other]", "guanbi=false", "[tanchuang]", "guanbi=false"}, IO.File.ReadAllLines(ini))
                Raise(Forms.Form46.MetroCheckBox1, "OnClick", EventArgs.Empty)
                Assert.Equal({"[other]", "guanbi=false", "[tanchuang]", "guanbi=true"}, IO.File.ReadAllLines(ini))
                Forms.Form46.Close()
            End Sub)
        IO.File.Delete(ini)
    End Sub

    <Fact>
    Public Sub ControlResizerScalesForm16sControlsAndTakesBackARemovedContainer()
        Run(Sub()
                Dim window As Form16 = Forms.Form16
                window.Show()
                Dim label As Control = window.Label1
                Dim before As Rectangle = label.Bounds
                ' Twice the width and one and a half times the height of the outer Size that Load
                ' stored. For 300 by 200, a label at Left 10 moves to CInt(10 * 600 / 300) = 20.
                window.Size = New Size(window.originalClientSize.Width * 2, window.originalClientSize.Height * 3 \ 2)
                Assert.Equal(CInt(before.Left * CSng(window.Width) / window.originalClientSize.Width), label.Left)
                Assert.Equal(CInt(before.Top * CSng(window.Height) / window.originalClientSize.Height), label.Top)
                Assert.Equal(CInt(before.Width * CSng(window.Width) / window.originalClientSize.Width), label.Width)
                Assert.Equal(CInt(before.Height * CSng(window.Height) / window.originalClientSize.Height), label.Height)
                ' A panel with a child is added to Button1, removed and added again; these steps
                ' are only required not to throw.
                Dim container As New Panel
                container.Controls.Add(New Label)
                window.Button1.Controls.Add(container)
                window.Button1.Controls.Remove(container)
                window.Button1.Controls.Add(container)
                window.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ControlResizer37RefusesTwoControlsWithOneTabIndex()
        Run(Sub()
                Forms.Form37.Show()
                Forms.Form37.Close()
                Using window As New Form37
                    ' Giving a button Label1's TabIndex makes two controls share one index, and
                    ' building ControlResizer37 on the window then throws ArgumentException.
                    window.Controls.Add(New Button With {.TabIndex = window.Label1.TabIndex})
                    Assert.Throws(Of ArgumentException)(Function() New ControlResizer37(window))
                End Using
            End Sub)
    End Sub
End Class
