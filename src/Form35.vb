''' <summary>
''' Holds the position at which the link result windows Form31, Form32 and Form33 open: each opens
''' at (P_X + P_X_Sun, P_Y + P_Y_Sun).
''' </summary>
Public Class Form35
    Inherits System.Windows.Forms.Form
    Public Shared P_X, P_X_Sun, P_Y, P_Y_Sun As Integer
End Class
