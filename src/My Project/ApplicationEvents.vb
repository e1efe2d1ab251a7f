Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Once the main window is shown, shows each window whose class name is given as an
        ''' argument; Form45 is handed Form44, as its opener does.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler Forms.安卓投屏.Shown,
                Sub()
                    For Each name As String In e.CommandLine
                        Dim window As Form = CType(CallByName(Forms, name, CallType.Get), Form)
                        If TypeOf window Is Form45 Then CType(window, Form45)._mainForm = Forms.Form44
                        window.Show()
                    Next
                End Sub
        End Sub
    End Class
End Namespace
