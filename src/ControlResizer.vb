Public Class ControlResizer
    ''' <summary>
    ''' The form whose controls are scaled; its current size, divided by its originalClientSize,
    ''' gives the scale factors.
    ''' </summary>
    Private form As Form16
    ''' <summary>
    ''' Holds one snapshot per control at every nesting level, keyed by the control's GetHashCode.
    ''' </summary>
    Private controls As New System.Collections.Generic.Dictionary(Of Integer, ControlInfo)()

    ''' <summary>
    ''' Holds a control's bounds as they were when it was registered; Left, Top, Width and Height
    ''' are never overwritten, so each resize scales from these values instead of compounding
    ''' earlier resizes.
    ''' </summary>
    Private Class ControlInfo
        Public Property ScaleX() As Single
            Get
                Return m_ScaleX
            End Get
            Set(value As Single)
                m_ScaleX = value
            End Set
        End Property
        Private m_ScaleX As Single
        Public Property ScaleY() As Single
            Get
                Return m_ScaleY
            End Get
            Set(value As Single)
                m_ScaleY = value
            End Set
        End Property
        Private m_ScaleY As Single
        Public Property Left() As Integer
            Get
                Return m_Left
            End Get
            Set(value As Integer)
                m_Left = value
            End Set
        End Property
        Private m_Left As Integer
        Public Property Top() As Integer
            Get
                Return m_Top
            End Get
            Set(value As Integer)
                m_Top = value
            End Set
        End Property
        Private m_Top As Integer
        Public Property Width() As Integer
            Get
                Return m_Width
            End Get
            Set(value As Integer)
                m_Width = value
            End Set
        End Property
        Private m_Width As Integer
        Public Property Height() As Integer
            Get
                Return m_Height
            End Get
            Set(value As Integer)
                m_Height = value
            End Set
        End Property
        Private m_Height As Integer
        Public Property FontScale() As Single
            Get
                Return m_FontScale
            End Get
            Set(value As Single)
                m_FontScale = value
            End Set
        End Property
        Private m_FontScale As Single
    End Class
    ''' <summary>
    ''' Controls are registered once here, so they must already be on the form; SizeChanged and
    ''' ResizeEnd share one handler, so layout updates during a drag and once more at its end.
    ''' </summary>
    Public Sub New(form As Form16)
        Me.form = form
        AddHandler form.SizeChanged, New EventHandler(AddressOf Form_ResizeEnd)
        AddHandler form.ResizeEnd, New EventHandler(AddressOf Form_ResizeEnd)
        For Each c As Control In form.Controls
            ' Only top-level children get these handlers; a control added to one of them later is
            ' recorded at its size at that moment.
            AddHandler c.ControlAdded, New ControlEventHandler(AddressOf Control_ControlAdded)
            AddHandler c.ControlRemoved, New ControlEventHandler(AddressOf Control_ControlRemoved)
            AddControlInfo(c)
        Next
    End Sub
    Private Sub Control_ControlAdded(c As Object, e As ControlEventArgs)
        AddControlInfo(e.Control)
    End Sub
    Private Sub Control_ControlRemoved(c As Object, e As ControlEventArgs)
        ' The removed control's entry is dropped with those of its nested children, so adding it
        ' back registers them all again.
        controls.Remove(e.Control.GetHashCode())
        For Each child As Control In e.Control.Controls
            Control_ControlRemoved(c, New ControlEventArgs(child))
        Next
    End Sub
    Private Sub Form_ResizeEnd(c As Object, e As EventArgs)
        For Each child As Control In form.Controls
            ResizeControl(child)
        Next
    End Sub
    ''' <summary>
    ''' Registers the control and then every descendant, depth first; Dictionary.Add throws
    ''' ArgumentException if the same hash code is already a key, such as when a control is
    ''' registered twice.
    ''' </summary>
    Private Sub AddControlInfo(c As Control)
        Dim oInfo As New ControlInfo()
        oInfo.ScaleX = 1.0F
        oInfo.ScaleY = 1.0F
        oInfo.Width = c.Width
        oInfo.Height = c.Height
        oInfo.Left = c.Left
        oInfo.Top = c.Top
        oInfo.FontScale = c.Font.Size
        controls.Add(c.GetHashCode(), oInfo)
        If c.Controls.Count > 0 Then
            For Each child As Control In c.Controls
                AddControlInfo(child)
            Next
        End If
    End Sub
    Private Sub ResizeControl(c As Control)
        ' A control with no entry is skipped along with all its children. Example: form.Width 1200
        ' against originalClientSize.Width 600 gives ScaleX 2, so a stored Left of 10 becomes 20
        ' and a Width of 80 becomes 160; Top and Height are scaled by ScaleY, while the font size
        ' is left unchanged.
        If controls.ContainsKey(c.GetHashCode()) Then
            Dim oInfo As ControlInfo = controls(c.GetHashCode())
            oInfo.ScaleX = CSng(form.Width) / form.originalClientSize.Width
            oInfo.ScaleY = CSng(form.Height) / form.originalClientSize.Height
            c.Left = CInt(oInfo.Left * oInfo.ScaleX)
            c.Top = CInt(oInfo.Top * oInfo.ScaleY)
            c.Width = CInt(oInfo.Width * oInfo.ScaleX)
            c.Height = CInt(oInfo.Height * oInfo.ScaleY)
            ' Recursion stops at Metro buttons, text boxes, check boxes and labels, so their inner
            ' controls keep their own layout.
            If (Not (TypeOf c Is MetroFramework.Controls.MetroButton _
             OrElse TypeOf c Is MetroFramework.Controls.MetroTextBox _
            OrElse TypeOf c Is MetroFramework.Controls.MetroCheckBox _
            OrElse TypeOf c Is MetroFramework.Controls.MetroLabel)) AndAlso c.Controls.Count > 0 Then
                For Each child As Control In c.Controls
                    ResizeControl(child)
                Next
            End If
        End If
    End Sub

    End Class
