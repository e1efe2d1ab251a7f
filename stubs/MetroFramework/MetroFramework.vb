' Stand-in for MetroFramework, a Windows Forms UI library that no registry serves: the types and
' members that 安卓投屏 uses, on plain Windows Forms controls.

Public Enum MetroColorStyle
    ''' <summary>
    ''' Style, ShadowType and Resizable only store values here; in MetroFramework they set the
    ''' window's color, shadow and resizing.
    ''' </summary>
    Blue
    Green
End Enum

Public Enum MetroThemeStyle
    Light
End Enum

Namespace Forms
    Public Enum MetroFormShadowType
        AeroShadow
    End Enum

    Public Class MetroForm
        Inherits Form
        Public Property Style As MetroColorStyle
        Public Property ShadowType As MetroFormShadowType
        Public Property Resizable As Boolean
        Public Property TextBoxMaxLength As Integer
    End Class
End Namespace

Namespace Controls
    Public Class MetroCheckBox
        Inherits CheckBox
        Public Property Style As MetroColorStyle
        Public Property Theme As MetroThemeStyle
        Public Property UseCustomForeColor As Boolean
    End Class

    Public Class MetroTabPage
        Inherits TabPage
    End Class

    Public Class MetroButton
        Inherits Button
    End Class

    Public Class MetroTextBox
        Inherits TextBox
    End Class

    Public Class MetroLabel
        Inherits Label
    End Class

    Public Class MetroComboBox
        Inherits ComboBox
    End Class

    ''' <summary>
    ''' Draws nothing here, unlike MetroFramework's spinner.
    ''' </summary>
    Public Class MetroProgressSpinner
        Inherits Control
        Public Property Value As Integer
    End Class

    ''' <summary>
    ''' A tile that holds other controls and shows its Text and, when UseTileImage is set, its
    ''' TileImage in its middle.
    ''' </summary>
    Public Class MetroTile
        Inherits Panel
        Public Property Style As MetroColorStyle
        Public Property Theme As MetroThemeStyle
        Public Property TileImage As Image
        Public Property TileImageAlign As ContentAlignment
        Public Property UseTileImage As Boolean

        Public Sub New()
            Size = New Size(240, 380)
            BackColor = Color.SteelBlue
            ForeColor = Color.White
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If UseTileImage AndAlso TileImage IsNot Nothing Then
                Dim x As Integer = (Width - TileImage.Width) \ 2
                Dim y As Integer = (Height - TileImage.Height) \ 2
                e.Graphics.DrawImage(TileImage, x, y)
            End If
            TextRenderer.DrawText(e.Graphics, Text, Font, New Point(4, Height - Font.Height - 4), ForeColor)
        End Sub
    End Class
End Namespace

Namespace Components
    Public Class MetroToolTip
        Inherits ToolTip
    End Class
End Namespace
