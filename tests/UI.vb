<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's main window, its default instance, on one thread with a message loop, as the
''' start does, and hands each test's steps to that thread.
''' </summary>
Public Module UI
    Private ReadOnly shown As New ManualResetEvent(False)
    Private window As Form

    ''' <summary>Runs steps on the window's thread and returns what they return.</summary>
    Public Function Run(Of T)(steps As Func(Of T)) As T
        SyncLock shown
            If window Is Nothing Then
                Dim thread As New Thread(
                    Sub()
                        window = Main
                        AddHandler window.Shown, Sub() shown.Set()
                        Application.Run(window)
                    End Sub)
                thread.SetApartmentState(ApartmentState.STA)
                thread.IsBackground = True
                thread.Start()
                shown.WaitOne()
            End If
        End SyncLock
        Return CType(window.Invoke(steps), T)
    End Function

    Public Sub Run(steps As Action)
        Run(Function()
                steps()
                Return True
            End Function)
    End Sub

    ''' <summary>Waits up to ten seconds, with the window's loop running, until check holds.</summary>
    Public Function WaitFor(check As Func(Of Boolean)) As Boolean
        For i = 1 To 100
            If Run(check) Then Return True
            Thread.Sleep(100)
        Next
        Return False
    End Function

    Public ReadOnly Property Main As 安卓投屏.安卓投屏
        Get
            Return Global.安卓投屏.My.Forms.安卓投屏
        End Get
    End Property
End Module
