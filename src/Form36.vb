''' <summary>
''' The window that owns the permission check Form43.
''' </summary>
Public Class Form36
    Inherits System.Windows.Forms.Form
End Class
