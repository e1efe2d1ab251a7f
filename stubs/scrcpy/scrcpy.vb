' Stand-in for scrcpy, the renderer that casts a device's screen: it opens a window titled with
' the serial given after -s and renders nothing.
Module Program
    Sub Main(args As String())
        Dim at As Integer = Array.IndexOf(args, "-s")
        Application.Run(New Form With {.Text = If(at >= 0 AndAlso at + 1 < args.Length, args(at + 1), "scrcpy")})
    End Sub
End Module
