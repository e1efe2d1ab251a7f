' Stand-in for adb and the Android devices it reaches. Each folder under devices\ beside this
' program is one device, named by its serial: build.prop holds its properties (key=value lines),
' fs\ its files and shell\COMMAND.txt what a shell command prints. Lines end in CRLF, as adb prints
' them on Windows.
Module Program
    Private ReadOnly output As New StreamWriter(Console.OpenStandardOutput(), New Text.UTF8Encoding(False))

    Function Main(args As String()) As Integer
        Dim devices As String = Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, "/"c)), "devices")
        If args.Length = 1 AndAlso args(0) = "devices" Then
            Dim list As String = "List of devices attached" & vbLf
            For Each device As String In Directory.GetDirectories(devices).OrderBy(Function(d) d)
                list &= Path.GetFileName(device) & vbTab & "device" & vbLf
            Next
            Return Print(list & vbLf)
        End If
        ' Fails without -s SERIAL, where adb would use the only device attached.
        If args.Length < 3 OrElse args(0) <> "-s" Then Return Fail("adb: usage: unknown command " & String.Join(" ", args))
        Dim folder As String = Path.Combine(devices, args(1))
        If Not Directory.Exists(folder) Then Return Fail("error: device '" & args(1) & "' not found")

        ' Copies the file and prints only the count, without the rate and byte count that adb
        ' adds.
        If args(2) = "pull" AndAlso args.Length = 5 Then
            Dim remote As String = Path.Combine(folder, "fs", args(3).TrimStart("/"c))
            If Not File.Exists(remote) Then Return Fail("adb: error: failed to stat remote object '" & args(3) & "': No such file or directory")
            File.Copy(remote, args(4), True)
            Return Print(args(3) & ": 1 file pulled." & vbLf)
        End If
        If args(2) <> "shell" OrElse args.Length < 4 Then Return Fail("adb: usage: unknown command " & args(2))

        Dim command As String = String.Join(" ", args.Skip(3))
        If args(3) = "getprop" AndAlso args.Length = 5 Then
            Dim prefix As String = args(4) & "="
            Dim line As String = File.ReadAllLines(Path.Combine(folder, "build.prop")).FirstOrDefault(Function(l) l.StartsWith(prefix))
            Return Print(If(line Is Nothing, "", line.Substring(prefix.Length)) & vbLf)
        End If
        If args(3) = "cat" AndAlso args.Length = 5 Then
            Dim file As String = Path.Combine(folder, "fs", args(4).TrimStart("/"c))
            If Not IO.File.Exists(file) Then Return Fail("cat: " & args(4) & ": No such file or directory")
            Return Print(IO.File.ReadAllText(file))
        End If
        Dim answer As String = Path.Combine(folder, "shell", command & ".txt")
        If Not File.Exists(answer) Then Return Fail("/system/bin/sh: " & args(3) & ": not found")
        Return Print(File.ReadAllText(answer))
    End Function

    Private Function Print(text As String) As Integer
        output.Write(text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf))
        output.Flush()
        Return 0
    End Function

    Private Function Fail(message As String) As Integer
        Console.Error.Write(message & vbCrLf)
        Return 1
    End Function
End Module
