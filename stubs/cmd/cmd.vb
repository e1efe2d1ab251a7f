' Stand-in for cmd.exe, the Windows shell: it runs each line written to it until "exit", or, given
' /c, the one command after it. It knows a quoted program with its arguments, del and echo.
Module Program
    Sub Main(args As String())
        Dim at As Integer = Array.IndexOf(args, "/c")
        If at >= 0 Then
            Run(String.Join(" ", args.Skip(at + 1)))
            Return
        End If
        Dim line As String = Console.ReadLine()
        While line IsNot Nothing AndAlso line.Trim() <> "exit"
            Run(line)
            line = Console.ReadLine()
        End While
    End Sub

    Private Sub Run(line As String)
        If line.StartsWith("""") Then
            ' "C:\folder\program.exe" arguments: the program's backslashes are read as '/'.
            Dim close As Integer = line.IndexOf(""""c, 1)
            Dim program As String = line.Substring(1, close - 1).Replace("\"c, "/"c)
            Process.Start(New ProcessStartInfo(program, line.Substring(close + 1).Trim()) With {.UseShellExecute = False}).WaitForExit()
        ElseIf line.StartsWith("del ") Then
            ' del "FOLDER\*" /q /s /f deletes every file below FOLDER.
            Dim folder As String = Path.GetDirectoryName(line.Split(""""c)(1).Replace("\"c, "/"c))
            For Each file As String In Directory.GetFiles(folder, "*", SearchOption.AllDirectories)
                IO.File.Delete(file)
            Next
        ElseIf line.StartsWith("echo ") Then
            Console.WriteLine(line.Substring(5))
        End If
    End Sub
End Module
