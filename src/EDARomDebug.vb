Public Class EDARomDebug
    ''' <summary>
    ''' The CPU saving mode: while True, Form44 waits twice as long between its preview steps.
    ''' </summary>
    Public Shared BfBNwUJwrd As Boolean
End Class
