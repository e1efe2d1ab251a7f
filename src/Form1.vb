Imports System.Threading
Imports System.IO
Imports DSAPI
Partial Public Class 安卓投屏
    Inherits MetroFramework.Forms.MetroForm

    ''' <summary>
    ''' Serial of the device currently selected in ListBox1. SelectListedDevice writes it, and the adb
    ''' "-s" arguments, the scrcpy launch and the mouse and key helpers read it; it is shared by
    ''' every instance of the form.
    ''' </summary>
    Public Shared dev As String

    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents MetroTabPage2 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents MetroCheckBox18 As MetroFramework.Controls.MetroCheckBox
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 复制当前设备序列号ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents MetroCheckBox19 As MetroFramework.Controls.MetroCheckBox
    Friend WithEvents MetroCheckBox20 As MetroFramework.Controls.MetroCheckBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加额外启动参数ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents MetroCheckBox5 As MetroFramework.Controls.MetroCheckBox
    Friend WithEvents 重启该设备ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents PollTimer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Scans ComboBox5 on the UI thread through Label15.Invoke. It returns True only once a second
    ''' item contains the text as a substring, so a single match still gives False. For example,
    ''' with items "com.a" and "com.a.b", the text "com.a" counts 2 matches and returns True.
    ''' </summary>
    Public Function IsExistsItem(ByVal text As String) As Boolean
        Dim flag As Boolean
        Dim num As Integer = 0
        Label15.Invoke(Sub()
                           num = 0

                           For Each obj As String In ComboBox5.Items
                               If obj.IndexOf(text) > -1 Then
                                   num += 1
                                   flag = (num >= 2)
                                   If flag Then
                                       ' Exit Sub leaves only the lambda; flag, which the lambda
                                       ' captured, is already True at this point.
                                       Exit Sub
                                   End If
                               End If

                           Next
                       End Sub)
        Return flag
    End Function

    ''' <summary>
    ''' Returns True when any element also appears at a later index. For each i it rebuilds a on the
    ''' UI thread from s(i+1) to the end, then tests whether that holds s(i). For example,
    ''' {"a","b","a"}: at i=0, a is {"b","a"}, which contains "a", so the result is True. Errors
    ''' inside an iteration are swallowed, and that index is skipped.
    ''' </summary>
    Public Function 重复判定(ByVal s As String()) As Boolean
        Dim a() As Object
        Dim num As Integer = 0
        For i = 0 To s.Count - 1
            num = i + 1
            Try
                Label15.Invoke(Sub()
                                   Array.Resize(a, 0)

                                   While num <> s.Count
                                       Array.Resize(a, a.Count + 1)
                                       a(a.Length - 1) = s(num)
                                       num += 1
                                   End While

                                   Array.Resize(a, s.Count - (i + 1))

                               End Sub)

                重复判定 = (重复判定 OrElse a.Contains(s(i)))
            Catch
            End Try
        Next
    End Function


    ''' <summary>
    ''' Works like IsExistsItem, but scans ComboBox10: it returns True only when at least two items
    ''' contain the text.
    ''' </summary>
    Public Function IsExistsItem0(ByVal text As String) As Boolean
        Dim flag As Boolean
        Dim num As Integer = 0
        Label15.Invoke(Sub()
                           num = 0

                           For Each obj As String In ComboBox10.Items
                               If obj.IndexOf(text) > -1 Then
                                   num += 1
                                   flag = (num >= 2)
                                   If flag Then
                                       Exit Sub
                                   End If
                               End If

                           Next
                       End Sub)
        Return flag
    End Function

    ''' <summary>
    ''' Runs adb.exe directly with the given arguments and returns its trimmed standard output. It
    ''' returns "" when the process will not start or does not exit within 2 seconds.
    ''' </summary>
    Public Function 同步输出不含异常(strInput As String) As String
        Dim p As New Process()
        With p.StartInfo
            .FileName = Application.StartupPath + "\adb\adb.exe"
            .UseShellExecute = False
            .RedirectStandardInput = True
            .RedirectStandardOutput = True
            .CreateNoWindow = True
            .StandardOutputEncoding = System.Text.Encoding.UTF8
            .Arguments = strInput
        End With
        If p.Start() Then
            ' ReadToEnd blocks until adb closes its output, so the 2000 ms wait below only starts
            ' counting after the stream has ended.
            Dim outputStr As String = p.StandardOutput.ReadToEnd()
            If p.WaitForExit(2000) = False Then
                p.Kill()
                p.Dispose()
                Return ""
            Else
                p.Close()
                p.Dispose()
                ' For "devices" listings, Mid cuts the text from just after the header's words
                ' before the result is trimmed.
                If outputStr.IndexOf("List of devices attached") > -1 Then
                    outputStr = Mid(outputStr, outputStr.IndexOf("List of devices attached") + 25, outputStr.Length - outputStr.IndexOf("List of devices attached"))
                End If
                Return outputStr.Trim
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Same pattern as the stdout variant, but only standard error is read and returned. Standard
    ''' output is read in the background and thrown away, so adb never waits on a full pipe.
    ''' </summary>
    Public Function 同步输出包含异常(strInput As String) As String
        Dim p As New Process()
        With p.StartInfo
            .FileName = Application.StartupPath + "\adb\adb.exe"
            .UseShellExecute = False
            .RedirectStandardInput = True
            .RedirectStandardOutput = True
            .RedirectStandardError = True
            .CreateNoWindow = True
            .StandardErrorEncoding = System.Text.Encoding.UTF8
            .Arguments = strInput
        End With
        If p.Start() Then
            p.BeginOutputReadLine()
            Dim errorStr As String = p.StandardError.ReadToEnd()


            If p.WaitForExit(2000) = False Then
                p.Kill()
                p.Dispose()
                Return ""
            Else
                p.Close()
                p.Dispose()

                Return errorStr.Trim
            End If
        Else

            Return ""
        End If

    End Function
    ''' <summary>
    ''' Sorting is switched on before the defaults are selected, so items added later are kept in
    ''' order.
    ''' </summary>
    Private Sub InitializeDeviceState()
        ListBox1.Sorted = True
        ComboBox4.Sorted = True
        ComboBox5.Sorted = True
        ComboBox10.Sorted = True

        ComboBox4.SelectedItem = "arm-v8a"
        ComboBox10.SelectedItem = "0"
        ComboBox6.SelectedItem = ComboBox4.SelectedItem

        If Not Directory.Exists("adb") Then
            ' AppWinStyle.Hide runs the echo in a hidden window, so the message is never shown on
            ' screen.
            Shell("cmd /q /c echo 没有检测到adb组件，请从调试E区下载组件.", AppWinStyle.Hide)
        End If

    End Sub
    ''' <summary>
    ''' ListBox.FindString matches an item that starts with serial, ignoring case, so a prefix of a
    ''' listed serial also counts as valid.
    ''' </summary>
    Private Function IsValidDeviceId(ByVal serial As String) As Boolean
        Return ListBox1.FindString(serial) <> ListBox.NoMatches
    End Function

    Public Sub 启动投屏() Handles Button27.Click
        Try
            ' Shell returns without waiting for scrcpy. The executable path is quoted, and dev
            ' follows "-s" as the target serial.
            Shell("""" & Application.StartupPath & "\sc\scrcpy.exe"" -s " & dev)
        Catch

            ' Any launch failure, such as a missing executable, is reported in MetroLabel1 instead
            ' of being raised.
            MetroLabel1.Text = "运行库加载失败，请查看文件是否齐全."
        End Try


    End Sub

    ''' <summary>
    ''' Walks every item and selects those that contain serial, so when several match, the last one
    ''' becomes the selection and dev.
    ''' </summary>
    Private Sub SelectListedDevice(ByVal serial As String)
        For i = 0 To ListBox1.Items.Count - 1
            If ListBox1.Items(i).ToString.IndexOf(serial) >= 0 Then
                ListBox1.SelectedItem = ListBox1.Items(i).ToString
                dev = ListBox1.SelectedItem
                ContextMenuStrip1.Hide()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs adb through a hidden cmd.exe. It writes the command followed by "exit", so cmd ends
    ''' once adb finishes, and WaitForExit blocks the caller until then. Both output streams go to
    ''' empty handlers and are thrown away.
    ''' </summary>
    Public Sub adbcmd(ByVal 参数 As String)

        Dim cmd As Process
        cmd = New Process
        cmd.StartInfo.FileName = "cmd.exe"
        cmd.StartInfo.UseShellExecute = False
        cmd.StartInfo.RedirectStandardInput = True
        cmd.StartInfo.RedirectStandardOutput = True
        cmd.StartInfo.CreateNoWindow = True
        cmd.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        cmd.StartInfo.RedirectStandardError = True
        cmd.StartInfo.StandardErrorEncoding = System.Text.Encoding.UTF8
        AddHandler cmd.ErrorDataReceived, New DataReceivedEventHandler(AddressOf OnAdbErrorReceived)
        AddHandler cmd.OutputDataReceived, New DataReceivedEventHandler(AddressOf OnAdbOutputReceived)
        cmd.EnableRaisingEvents = True
        cmd.Start()
        cmd.BeginErrorReadLine()
        cmd.BeginOutputReadLine()
        cmd.StandardInput.WriteLine("""" & Application.StartupPath & "\adb" & "\adb.exe" & """" & " " & 参数)
        cmd.StandardInput.WriteLine("exit")
        cmd.WaitForExit()
        cmd.Dispose()

    End Sub
    Private Sub OnAdbOutputReceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs)

    End Sub
    Private Sub OnAdbErrorReceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs)

    End Sub

    ''' <summary>
    ''' Shows PanelNo2 and fills its labels with properties read from the device dev. Each value
    ''' costs one synchronous adb call of up to 2 seconds, all on the calling thread.
    ''' </summary>
    Public Sub SelectDevice(ByVal dev As String)
        PanelNo2.Visible = True
        PanelNo2.BringToFront()
        Label58.Text = MetroComboBox1.SelectedItem
        Label46.Text = 同步输出不含异常("-s " & dev & " shell getprop gsm.operator.alpha")
        Label51.Text = 同步输出不含异常("-s " & dev & " shell getprop ril.iccid.sim1")
        Label52.Text = 同步输出不含异常("-s " & dev & " shell getprop ro.boot.opt_wechat_code")
        Label58.Text = 同步输出不含异常("-s " & dev & " shell getprop ro.bootimage.build.date")
        Label49.Text = 同步输出不含异常("-s " & dev & " shell getprop ro.bootloader")
        Label53.Text = 同步输出不含异常("-s " & dev & " shell getprop ro.build.date")
        Label50.Text = 同步输出不含异常("-s " & dev & " shell getprop ro.build.date.utc")
        Label48.Text = 同步输出不含异常("-s " & dev & " shell getprop ro.build.version.security_patch")
        Label60.Text = 同步输出不含异常("-s " & dev & " shell getprop persist.sys.timezone")
        Label55.Text = 同步输出不含异常("-s " & dev & " shell getprop ro.config.nfc_security")
        Label57.Text = 同步输出不含异常("-s " & dev & " shell getprop ro.csc.sales_code")

        Label47.Text = 同步输出不含异常("-s " & dev & " shell svc wifi")
        Label45.Text = 同步输出不含异常("-s " & dev & " shell dumpsys SurfaceFlinger")

        ' If either split below has too few parts, control jumps to the temperature line and
        ' Label54 is left unchanged.
        On Error GoTo 读取温度
        Label68.Text = Split(同步输出不含异常("-s " & dev & " shell wm size"), ":")(1)
        ' Index 2 takes the text after the second "init=" in the display dump.
        Label54.Text = Split(同步输出不含异常("-s " & dev & " shell dumpsys window displays"), "init=")(2)
读取温度:
        ' The thermal zone reports thousandths of a degree, so for example "42500" becomes
        ' "42.50°C".
        Label59.Text = FormatNumber(同步输出不含异常("-s " & dev & " shell cat /sys/class/thermal/thermal_zone0/temp") / 1000, 2) & "°C"


    End Sub
    ''' <summary>
    ''' Loads recording options, ABI, Android version, screen values and the package list for dev,
    ''' then starts Timer2 once every step has succeeded.
    ''' </summary>
    Private Sub LoadDeviceSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button26.Click
        If ComboBox9.SelectedItem Is Nothing Then
            ' The pull writes media_profiles.xml into temp, and the next line reads that file
            ' back, so it must run first.
            adbcmd("-s " & dev & " pull /system/etc/media_profiles.xml """ & Application.StartupPath & "/temp/media_profiles.xml""")
            Dim s() As String = {FileIO.FileSystem.ReadAllText(Application.StartupPath & "\temp\media_profiles.xml")}
            ' Cuts the file text from just before the first "record:" up to the next ".", then
            ' drops its first seven characters.
            ComboBox9.Text = Mid(s(0), s(0).IndexOf("record:")).Substring(0, Mid(s(0), s(0).IndexOf("record:")).IndexOf(".")).Remove(0, 7)
        End If
        If ComboBox10.SelectedItem Is Nothing Then
            ComboBox10.SelectedItem = "0"
        End If



        ' vbCr is stripped so the value can match a list entry exactly.
        ComboBox4.SelectedItem = 同步输出不含异常("-s " & dev & " shell getprop ro.product.cpu.abi").Replace(vbCr, "")
        ComboBox10.SelectedItem = 同步输出不含异常("-s " & dev & " shell getprop ro.build.version.release").Replace(vbCr, "")

        ' From here on, any error skips the rest of the loading, and Timer2 is left stopped.
        On Error GoTo 读取失败
        ' Label14 holds the length of the text after ":" in the wm size output, minus 2, and the
        ' next line uses it as the index passed to Remove.
        Label14.Text = Len(同步输出不含异常("-s " & dev & " shell wm size").Split(":")(1)) - 2
        ComboBox9.Text = 同步输出不含异常("-s " & dev & " shell wm density").Split(":")(1).Remove(Me.Label14.Text, 1).Replace(vbCr, "")
        ComboBox5.Items.Clear()
        Dim line() As String
        line = Split(同步输出不含异常("-s " & dev & " shell pm list package"), vbCrLf)
        For Each s0 As String In line
            ' Each line of "pm list package" output has the form "package:<name>". The part after
            ' ":" is added once, and a line with no ":" jumps to 读取失败.
            If Not ComboBox5.Items.Contains(s0.Split(":")(1)) Then
                ComboBox5.Items.Add(s0.Split(":")(1))
            End If
        Next


        Timer2.Interval = 1000
        Timer2.Start()
        Exit Sub
读取失败:
        MessageBox.Show("点击读取信息按钮尝试修复", "错误")

    End Sub

    ''' <summary>
    ''' Runs aapt.exe from the tools folder through cmd and puts the text between the first pair of
    ''' single quotes in the output into Label45.
    ''' </summary>
    Public Sub ExecuteAdbArguments(ByVal 参数 As String)
        Dim cmd As Process
        cmd = New Process
        cmd.StartInfo.FileName = "cmd.exe"
        cmd.StartInfo.UseShellExecute = False
        cmd.StartInfo.RedirectStandardInput = True
        cmd.StartInfo.RedirectStandardOutput = True
        cmd.StartInfo.CreateNoWindow = True
        cmd.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        cmd.StartInfo.RedirectStandardError = True
        cmd.StartInfo.StandardErrorEncoding = System.Text.Encoding.UTF8

        cmd.Start()

        cmd.StandardInput.WriteLine("""" & Application.StartupPath & "\tools" & "\aapt.exe""" & " " & 参数)
        ' Sending "exit" lets cmd end, so ReadToEnd can return; standard error is read in the
        ' background, so neither pipe fills up.
        cmd.StandardInput.WriteLine("exit")
        cmd.BeginErrorReadLine()
        Dim info As String = cmd.StandardOutput.ReadToEnd()
        On Error GoTo 退出
        ' When the output has no single quote, index 1 does not exist, so the jump to 退出 leaves
        ' Label45 unchanged.
        Label45.Text = info.Split("'")(1)
退出:
        cmd.WaitForExit()
        cmd.Close()
    End Sub
    Private Sub OnProcessOutput(ByVal sender As Object, ByVal e As DataReceivedEventArgs)

    End Sub

    ''' <summary>
    ''' Deletes every file under StartupPath+folder, including subfolders, quietly and with
    ''' read-only files forced. folder is appended without a separator, so callers pass a leading
    ''' backslash, as ClearTempFolder does.
    ''' </summary>
    Public Sub DeleteFolder(ByVal folder As String)
        Dim cmd As Process
        cmd = New Process
        cmd.StartInfo.FileName = "cmd.exe"
        cmd.StartInfo.UseShellExecute = False
        cmd.StartInfo.RedirectStandardInput = True
        cmd.StartInfo.RedirectStandardOutput = True
        cmd.StartInfo.CreateNoWindow = True
        cmd.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        cmd.StartInfo.RedirectStandardError = True
        cmd.StartInfo.StandardErrorEncoding = System.Text.Encoding.UTF8
        cmd.EnableRaisingEvents = True
        cmd.Start()

        cmd.StandardInput.WriteLine("del """ & Application.StartupPath & folder & "\*"" /q  /s /f")
        cmd.StandardInput.WriteLine("exit")

    End Sub

    ''' <summary>
    ''' Resets the progress spinner and clears the temp files the reads produce under StartupPath.
    ''' media_profiles.xml is emptied in place, while the other three are deleted. File.Delete does
    ''' nothing when a file is missing.
    ''' </summary>
    Public Sub StopScreenCast() Handles Button28.Click

        MetroProgressSpinner1.Value = 0
        File.WriteAllText(Application.StartupPath & "\temp\media_profiles.xml", "")
        File.Delete(Application.StartupPath & "\temp\devices.xml")
        File.Delete(Application.StartupPath & "\temp\build.prop")
        File.Delete(Application.StartupPath & "\temp\local.prop")


    End Sub
    Private Sub ClearTempFolder()
        DeleteFolder("\temp")
    End Sub

    ''' <summary>
    ''' Global keyboard and mouse hook; ResetHotkeys attaches the key-combination handlers to it.
    ''' </summary>
    Public WithEvents km As 键盘鼠标钩子

    ''' <summary>
    ''' The press and release helpers pass identical position arguments, so each press and its
    ''' matching release target the same point.
    ''' </summary>
    Public Sub KM_鼠标左键按下()
        km.SendMouseClick(DSAPI.MouseKeys.Left, DSAPI.MouseState.Press, Button + 5, Button + 4, Button + 65)

    End Sub
    Public Sub KM_鼠标左键弹起()
        km.SendMouseClick(DSAPI.MouseKeys.Left, DSAPI.MouseState.Release, Button + 5, Button + 4, Button + 65)

    End Sub
    Public Sub KM_鼠标右键按下()
        km.SendMouseClick(DSAPI.MouseKeys.Right, DSAPI.MouseState.Press, Button + 5, Button + 4, Button + 65)
    End Sub
    Public Sub KM_鼠标右键弹起()
        km.SendMouseClick(DSAPI.MouseKeys.Right, DSAPI.MouseState.Release, Button + 5, Button + 4, Button + 65)

    End Sub
    Public Sub KM_鼠标中键按下()

    End Sub
    Public Sub KM_鼠标中键弹起()

    End Sub
    ''' <summary>
    ''' Escape is sent to the device as the Android back key.
    ''' </summary>
    Public Sub KM_键弹起(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp

        If e.KeyCode = Keys.Escape Then
            km.SendKey(DSAPI.键盘.返回) '模拟安卓返回键
        End If
    End Sub
    ''' <summary>
    ''' Alt+F9 toggles CheckBox16, Alt+F10 moves focus to Label61, and Alt+F11 starts Timer7 if it
    ''' is stopped or stops it if it is running.
    ''' </summary>
    Private Sub OnHotkeyPressed(ByVal sender As 键盘鼠标钩子, ByVal e As DSAPI.键盘鼠标钩子.组合键)
        If e.Alt AndAlso e.Key = Keys.F9 Then

            CheckBox16.Checked = Not CheckBox16.Checked
        End If

        If e.Alt AndAlso e.Key = Keys.F10 Then
            Label61.Focus()

        End If
        If e.Alt AndAlso e.Key = Keys.F11 Then
            If Timer7.Enabled = True Then
                Timer7.Stop()

            Else
                Timer7.Start()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same three Alt combinations as OnHotkeyPressed, but for the release event.
    ''' </summary>
    Private Sub OnHotkeyReleased(ByVal sender As 键盘鼠标钩子, ByVal e As DSAPI.键盘鼠标钩子.组合键)
        If e.Alt AndAlso e.Key = Keys.F9 Then

            CheckBox16.Checked = Not CheckBox16.Checked
        End If

        If e.Alt AndAlso e.Key = Keys.F10 Then
            Label61.Focus()

        End If
        If e.Alt AndAlso e.Key = Keys.F11 Then
            If Timer7.Enabled = True Then
                Timer7.Stop()

            Else
                Timer7.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every call adds another subscription, so calling it twice makes each handler run twice per
    ''' key event.
    ''' </summary>
    Private Sub ResetHotkeys()
        AddHandler km.组合键_Down, AddressOf OnHotkeyPressed
        AddHandler km.组合键_Up, AddressOf OnHotkeyReleased

    End Sub

    ''' <summary>
    ''' Base position that the KM_ mouse helpers add their offsets to.
    ''' </summary>
    Public Button As Integer

    Private Sub 安卓投屏_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeDeviceState()
        km = New 键盘鼠标钩子
        ResetHotkeys()
        RefreshTimer.Start()
    End Sub

    ''' <summary>
    ''' Adds to ListBox1 each serial that "adb devices" lists on a line of its own, before a tab and
    ''' the device's state, where IsValidDeviceId finds no item yet.
    ''' </summary>
    Private Sub RefreshTimer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        For Each line As String In Split(同步输出不含异常("devices"), vbCrLf)
            If line.Contains(vbTab) AndAlso Not IsValidDeviceId(line.Split(vbTab)(0)) Then
                ListBox1.Items.Add(line.Split(vbTab)(0))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the device when another one is chosen. Adding a serial to the sorted list clears the
    ''' selection and then selects the chosen device again; neither reads a device.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex = -1 OrElse ListBox1.Text = dev Then Exit Sub
        SelectListedDevice(ListBox1.Text)
        SelectDevice(dev)
    End Sub

    ''' <summary>
    ''' Reads key in [section] of config.ini beside the program; "" when the file or key is missing.
    ''' </summary>
    Public Function IniReadValue(ByVal section As String, ByVal key As String) As String
        Dim path As String = Application.StartupPath & "\config.ini"
        Dim current As String = ""
        If File.Exists(path) Then
            For Each line As String In File.ReadAllLines(path)
                If line.StartsWith("[") Then
                    current = line.Trim("["c, "]"c)
                ElseIf current = section AndAlso line.StartsWith(key & "=") Then
                    Return line.Substring(key.Length + 1)
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Writes key=value into [section] of config.ini, replacing the key's line or adding the line
    ''' and the section.
    ''' </summary>
    Public Sub IniWriteValue(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim path As String = Application.StartupPath & "\config.ini"
        Dim lines As New List(Of String)
        If File.Exists(path) Then lines.AddRange(File.ReadAllLines(path))
        Dim i As Integer = lines.IndexOf("[" & section & "]") + 1
        If i = 0 Then
            lines.Add("[" & section & "]")
            i = lines.Count
        End If
        While i < lines.Count AndAlso Not lines(i).StartsWith("[") AndAlso Not lines(i).StartsWith(key & "=")
            i += 1
        End While
        If i < lines.Count AndAlso lines(i).StartsWith(key & "=") Then
            lines(i) = key & "=" & value
        Else
            lines.Insert(i, key & "=" & value)
        End If
        File.WriteAllLines(path, lines)
    End Sub
End Class
