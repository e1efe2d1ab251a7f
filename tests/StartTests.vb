''' <summary>
''' Tests run through Run on the main window's thread: the main window must be visible with its
''' title, and each listed form must show when fetched by name.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensAndShows()
        Run(Sub()
                Assert.True(Main.Visible)
                Assert.Equal("安卓投屏", Main.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EveryOtherWindowOpensByItsName()
        For Each name As String In {"Form2", "Form16", "Form17", "Form24", "Form25", "Form26", "Form31", "Form32", "Form33",
                                    "Form37", "Form38", "Form39", "Form42", "Form43", "Form44", "Form45", "Form46", "Form67"}
            Run(Sub()
                    ' The name must match a My.Forms property exactly, or CallByName fails.
                    Dim window As Form = CType(CallByName(Global.安卓投屏.My.Forms, name, CallType.Get), Form)
                    window.Show()
                    Assert.True(window.Visible, name)
                    window.Close()
                End Sub)
        Next
    End Sub
End Class
