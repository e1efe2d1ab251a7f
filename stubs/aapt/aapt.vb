' Stand-in for tools\aapt.exe: hands its arguments on to Debian's aapt and ends with its exit code.
Module Program
    Function Main(args As String()) As Integer
        Dim quoted As String = String.Join(" ", args.Select(Function(a) """" & a & """"))
        Dim aapt As Process = Process.Start(New ProcessStartInfo("aapt", quoted) With {.UseShellExecute = False})
        aapt.WaitForExit()
        Return aapt.ExitCode
    End Function
End Module
