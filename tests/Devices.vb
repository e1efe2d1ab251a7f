''' <summary>
''' Device folders for the adb stand-in beside the tests, made from the sample device.
''' </summary>
Public Module Devices
    Public ReadOnly Folder As String = Path.Combine(Application.StartupPath, "adb", "devices")

    ''' <summary>Copies the sample device under serial and writes the given shell answers into it.</summary>
    Public Sub Make(serial As String, ParamArray answers As String())
        Dim device As String = Path.Combine(Folder, serial)
        For Each file As String In Directory.GetFiles(Path.Combine(Folder, "R58N91ABCDE"), "*", SearchOption.AllDirectories)
            Dim target As String = device & file.Substring(Path.Combine(Folder, "R58N91ABCDE").Length)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.Copy(file, target)
        Next
        For i = 0 To answers.Length - 1 Step 2
            IO.File.WriteAllText(Path.Combine(device, "shell", answers(i) & ".txt"), answers(i + 1))
        Next
    End Sub

    Public Sub Remove(serial As String)
        Directory.Delete(Path.Combine(Folder, serial), True)
    End Sub
End Module
