Public Class EDARomDebug
    Public Shared BfBNwUJwrd As Boolean
End Class
