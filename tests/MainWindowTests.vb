Public Class MainWindowTests
    Private ReadOnly temp As String = Path.Combine(Application.StartupPath, "temp")

    Private Shared Sub RunProgram(program As String, arguments As String)
        Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>
    ''' Runs steps on the window's thread and waits up to twenty seconds for them. When they hang on
    ''' a child process, the processes whose command lines hold child are ended, which frees the
    ''' window's thread, and False is returned.
    ''' </summary>
    Private Shared Function Finishes(steps As Action, child As String) As Boolean
        ' Run hands back the window itself, so that BeginInvoke can queue the steps on its thread
        ' without this thread waiting on them.
        Dim window As Form = Run(Function() CType(Main, Form))
        Dim result As IAsyncResult = window.BeginInvoke(steps)
        Dim finished As Boolean = result.AsyncWaitHandle.WaitOne(20000)
        ' pkill -f matches child anywhere in each process's full command line, so the pattern must
        ' be specific enough to hit only the hung child.
        If Not finished Then RunProgram("pkill", "-f """ & child & """")
        ' EndInvoke waits for the steps to end and rethrows what they threw, so a failed assertion
        ' inside them still fails the test.
        window.EndInvoke(result)
        Return finished
    End Function

    <Fact>
    Public Sub LoadSetsTheDefaultsAndTheHook()
        Run(Sub()
                Assert.True(Main.ListBox1.Sorted)
                Assert.True(Main.ComboBox5.Sorted)
                Assert.Equal("arm-v8a", Main.ComboBox4.SelectedItem)
                Assert.Equal("arm-v8a", Main.ComboBox6.SelectedItem)
                Assert.Equal("0", Main.ComboBox10.SelectedItem)
                Assert.NotNull(Main.km)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheListGainsEachNewSerialButNoPrefixOfAListedOne()
        Assert.True(WaitFor(Function() Main.ListBox1.Items.Contains("R58N91ABCDE")))
        Run(Sub() Assert.Equal("R58N91ABCDE" & vbTab & "device", Main.同步输出不含异常("devices")))
        Make("R58N91")
        Make("ZX1")
        Try
            ' Seeing ZX1 shows that a refresh ran after both folders existed, so the missing
            ' R58N91 at the next step is not just a refresh still to come.
            Assert.True(WaitFor(Function() Main.ListBox1.Items.Contains("ZX1")))
            Run(Sub() Assert.False(Main.ListBox1.Items.Contains("R58N91")))
        Finally
            ' Both folders go even when an assertion fails, so later tests see only the sample
            ' device.
            Remove("R58N91")
            Remove("ZX1")
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingAnItemSelectsTheLastItemThatContainsItsText()
        Make("ZY1")
        Make("ZY10", "wm size", "Physical size: 720x1280")
        Try
            Assert.True(WaitFor(Function() Main.ListBox1.Items.Contains("ZY10") AndAlso Main.ListBox1.Items.Contains("ZY1")))
            Run(Sub()
                    ' In the sorted list ZY1 comes before ZY10, and both contain ZY1; the last of
                    ' them, ZY10, becomes both dev and the selection, so its 720x1280 size shows.
                    Main.ListBox1.SelectedItem = "ZY1"
                    Assert.Equal("ZY10", 安卓投屏.安卓投屏.dev)
                    Assert.Equal("ZY10", Main.ListBox1.SelectedItem)
                    Assert.True(Main.PanelNo2.Visible)
                    Assert.Equal(" 720x1280", Main.Label68.Text)
                End Sub)
        Finally
            Run(Sub() Main.ListBox1.ClearSelected())
            Remove("ZY1")
            Remove("ZY10")
        End Try
    End Sub

    <Fact>
    Public Sub SelectDeviceShowsTheDeviceProperties()
        Run(Sub()
                Main.SelectDevice("R58N91ABCDE")
                Assert.True(Main.PanelNo2.Visible)
                Assert.Equal("CHINA MOBILE", Main.Label46.Text)
                Assert.Equal("Asia/Shanghai", Main.Label60.Text)
                Assert.Equal("Wi-Fi is enabled", Main.Label47.Text)
                Assert.Equal(" 1080x2400", Main.Label68.Text)
                Assert.StartsWith("1920x1080 320dpi", Main.Label54.Text)
                Assert.Equal("42.50°C", Main.Label59.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectDeviceSkipsToTheTemperatureWhenTheSizeHasNoColon()
        Make("NOCOLON", "wm size", "Physical size 1080x2400")
        ' Overwrites the copied sample reading, so the 38.00°C checked below can only come from
        ' this file: 38000 divided by 1000, shown with two decimals.
        IO.File.WriteAllText(Path.Combine(Folder, "NOCOLON", "fs", "sys", "class", "thermal", "thermal_zone0", "temp"), "38000")
        Try
            Run(Sub()
                    Main.Label68.Text = "before"
                    Main.Label54.Text = "before"
                    Main.SelectDevice("NOCOLON")
                    Assert.Equal("before", Main.Label68.Text)
                    Assert.Equal("before", Main.Label54.Text)
                    Assert.Equal("38.00°C", Main.Label59.Text)
                End Sub)
        Finally
            Remove("NOCOLON")
        End Try
    End Sub

    <Fact>
    Public Sub ReadingLoadsTheSettingsAndEachPackageOnce()
        ' com.b comes twice and before com.a, to check that the list ends up sorted and holds each
        ' package once.
        Make("PKGS", "pm list package", "package:com.b" & vbLf & "package:com.a" & vbLf & "package:com.b")
        Try
            Run(Sub()
                    安卓投屏.安卓投屏.dev = "PKGS"
                    Main.ComboBox9.SelectedItem = Nothing
                    Main.Button26.PerformClick()
                    Assert.Equal("arm64-v8a", Main.ComboBox4.SelectedItem)
                    Assert.Equal("11", Main.ComboBox10.SelectedItem)
                    Assert.StartsWith(" 420", Main.ComboBox9.Text)
                    Assert.Equal({"com.a", "com.b"}, Main.ComboBox5.Items.Cast(Of String)())
                    ' Button26 starts Timer2; it is stopped here so that it does not run on into
                    ' later tests.
                    Assert.True(Main.Timer2.Enabled)
                    Main.Timer2.Stop()
                End Sub)
        Finally
            Remove("PKGS")
        End Try
        Make("THIN", "wm density", "Physical density: 420")
        Try
            Dim window As Form = Run(Function() CType(Main, Form))
            ' BeginInvoke queues the click without waiting, so this thread stays free to find and
            ' close the 错误 window even if the click waits on it.
            window.BeginInvoke(Sub()
                                   安卓投屏.安卓投屏.dev = "THIN"
                                   Main.Button26.PerformClick()
                               End Sub)
            Assert.True(WaitFor(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Text = "错误")))
            Run(Sub() Application.OpenForms.Cast(Of Form).First(Function(f) f.Text = "错误").Close())
        Finally
            Remove("THIN")
        End Try
    End Sub

    <Fact>
    Public Sub CastingWithoutScrcpyWritesTheMessage()
        Dim scrcpy As String = Path.Combine(Application.StartupPath, "sc", "scrcpy.exe")
        IO.File.Move(scrcpy, scrcpy & ".away")
        Try
            Run(Sub()
                    Main.MetroLabel1.Text = ""
                    Main.Button27.PerformClick()
                    Assert.Equal("运行库加载失败，请查看文件是否齐全.", Main.MetroLabel1.Text)
                End Sub)
        Finally
            IO.File.Move(scrcpy & ".away", scrcpy)
        End Try
    End Sub

    <Fact>
    Public Sub StoppingAndDeleteFolderClearTheTempFiles()
        For Each name As String In {"media_profiles.xml", "devices.xml", "build.prop", "local.prop", "other.txt"}
            IO.File.WriteAllText(Path.Combine(temp, name), "x")
        Next
        Run(Sub()
                Main.MetroProgressSpinner1.Value = 50
                Main.Button28.PerformClick()
                Assert.Equal(0, Main.MetroProgressSpinner1.Value)
            End Sub)
        ' media_profiles.xml is emptied but kept; devices.xml, build.prop and local.prop are
        ' deleted, and other.txt is left alone.
        Assert.Equal("", IO.File.ReadAllText(Path.Combine(temp, "media_profiles.xml")))
        Assert.Equal({"media_profiles.xml", "other.txt"}, Directory.GetFiles(temp).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        ' The path is relative to the startup folder and starts with a backslash. The files are
        ' waited for, as they may still be there when the call returns.
        Run(Sub() Main.DeleteFolder("\temp"))
        Assert.True(WaitFor(Function() Directory.GetFiles(temp).Length = 0))
    End Sub

    <Fact>
    Public Sub AdbCallsReportAnUnknownSerial()
        Dim pulled As String = Path.Combine(temp, "pulled.xml")
        Run(Sub()
                Assert.Equal("error: device 'NOPE' not found", Main.同步输出包含异常("-s NOPE shell getprop ro.build.date"))
                Assert.Equal("", Main.同步输出不含异常("-s NOPE shell getprop ro.build.date"))
                ' A pull from an unknown serial fails and leaves no file; the next pull, from the
                ' sample device, copies its media_profiles.xml.
                Main.adbcmd("-s NOPE pull /system/etc/media_profiles.xml """ & pulled & """")
                Assert.False(IO.File.Exists(pulled))
                Main.adbcmd("-s R58N91ABCDE pull /system/etc/media_profiles.xml """ & pulled & """")
                Assert.Contains("record:1080p", IO.File.ReadAllText(pulled))
            End Sub)
        IO.File.Delete(pulled)
        Make("LONG", "pm list package", String.Concat(Enumerable.Repeat("package:com.example.long" & vbLf, 4000)))
        Try
            Assert.True(Finishes(Sub() Assert.Equal("", Main.同步输出包含异常("-s LONG shell pm list package")), "adb.exe -s LONG"))
        Finally
            Remove("LONG")
        End Try
    End Sub

    <Fact>
    Public Sub AaptPutsThePackageNameIntoLabel45()
        Dim work As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "apk" & Guid.NewGuid().ToString("N"))).FullName
        Dim name As String = "com.example." & New String("a"c, 70000)
        For Each apk As String In {"com.example.demo", name}
            IO.File.WriteAllText(Path.Combine(work, "AndroidManifest.xml"), "<manifest package=""" & apk & """ />")
            ' Each package is built into a file named by its length: 16.apk for com.example.demo
            ' and 70012.apk for the 12 + 70000 character name.
            RunProgram("aapt", "package -f -M " & Path.Combine(work, "AndroidManifest.xml") & " -F " & Path.Combine(work, apk.Length & ".apk"))
        Next
        Try
            Run(Sub()
                    ' Label45 gets the package name from the badging dump; the version call that
                    ' follows prints no package and leaves the label unchanged.
                    Main.ExecuteAdbArguments("dump badging " & Path.Combine(work, "16.apk"))
                    Assert.Equal("com.example.demo", Main.Label45.Text)
                    Main.ExecuteAdbArguments("version")
                    Assert.Equal("com.example.demo", Main.Label45.Text)
                End Sub)
            ' A badging dump longer than a pipe holds.
            Assert.True(Finishes(Sub() Main.ExecuteAdbArguments("dump badging " & Path.Combine(work, name.Length & ".apk")), "aapt dump badging"))
            Run(Sub()
                    Assert.Equal(name, Main.Label45.Text)
                    Main.Label45.Text = ""
                End Sub)
        Finally
            Directory.Delete(work, True)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the main window the keyboard on this display, as a window manager does on a click, and
    ''' presses keys there.
    ''' </summary>
    Private Sub Keys(ParamArray steps As String())
        RunProgram("xdotool", "windowfocus " & Run(Function() Main.Handle.ToInt64()))
        Assert.True(WaitFor(Function() Main.ContainsFocus))
        For Each s As String In steps
            RunProgram("xdotool", s)
        Next
    End Sub

    <Fact>
    Public Sub AltHotkeysActOnPressAndAgainOnRelease()
        Dim before As Boolean = Run(Function() Main.CheckBox16.Checked)
        Keys("keydown alt keydown F9")
        Assert.True(WaitFor(Function() Main.CheckBox16.Checked <> before))
        Keys("keyup F9 keyup alt")
        Assert.True(WaitFor(Function() Main.CheckBox16.Checked = before))
        Keys("keydown alt keydown F11")
        Assert.True(WaitFor(Function() Main.Timer7.Enabled))
        Keys("keyup F11 keyup alt")
        Assert.True(WaitFor(Function() Not Main.Timer7.Enabled))
    End Sub

    <Fact>
    Public Sub ReleasingEscSendsTheBackKey()
        Dim output As New StringWriter
        Dim standard As TextWriter = Console.Out
        Console.SetOut(output)
        Try
            Keys("key Escape")
            Assert.True(WaitFor(Function() output.ToString().Contains("SendKey 返回")))
        Finally
            Console.SetOut(standard)
        End Try
    End Sub

    <Fact>
    Public Sub MouseHelpersPressAndReleaseAtOnePoint()
        Dim output As New StringWriter
        Dim standard As TextWriter = Console.Out
        Console.SetOut(output)
        Try
            Run(Sub()
                    ' With Button at 100, both helpers print the same point, 105, 104 and 165: the
                    ' first as a left press and the second as a right release.
                    Main.Button = 100
                    Main.KM_鼠标左键按下()
                    Main.KM_鼠标右键弹起()
                End Sub)
            Assert.Equal("SendMouseClick Left Press 105 104 165" & Environment.NewLine & "SendMouseClick Right Release 105 104 165" & Environment.NewLine, output.ToString())
        Finally
            Console.SetOut(standard)
        End Try
    End Sub

    <Fact>
    Public Sub ItemChecksNeedASecondMatchAndRepeatsAnyLaterDuplicate()
        Run(Sub()
                Main.ComboBox5.Items.Clear()
                Main.ComboBox5.Items.AddRange({"com.a", "com.a.b", "org.c"})
                ' com.a matches com.a and com.a.b, but org.c matches only itself, so IsExistsItem
                ' needs a second match to be True.
                Assert.True(Main.IsExistsItem("com.a"))
                Assert.False(Main.IsExistsItem("org.c"))
                Assert.True(Main.IsExistsItem0("1"))
                Assert.False(Main.IsExistsItem0("9"))
                Assert.True(Main.重复判定({"a", "b", "a"}))
                Assert.False(Main.重复判定({"a", "b", "c"}))
            End Sub)
    End Sub
End Class
