Imports System.Windows.Forms
''' <summary>
''' Records the layout of each control placed directly on a Form37 when it is constructed, then
''' follows the form's control add and remove events.
''' </summary>
Public Class ControlResizer37

    Private _form As Form37
    ''' <summary>
    ''' One control's snapshot, measured in pixels and font points; the constructor fills Left, Top,
    ''' Width, Height and FontSize.
    ''' </summary>
    Private Class ControlLayoutInfo
        Public Property FontSize As Single
        Public Property Top As Integer
        Public Property Left As Integer
        Public Property Width As Single
        Public Property Height As Single
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class
    ' Store the original size (width, height), location (x, y), and font size of children controls
    Private _controls As Dictionary(Of Integer, ControlLayoutInfo)
    Public Sub New(ByVal form As Form37)
        ' Get the original size of window/tab
        _form = form

        _controls = New Dictionary(Of Integer, ControlLayoutInfo)
        ' Only the form's direct children are walked, so controls inside a container such as a
        ' GroupBox get no entry of their own.
        For Each item As Control In form.Controls

            Dim resizerControl As New ControlLayoutInfo
            resizerControl.Left = item.Left
            resizerControl.Top = item.Top
            resizerControl.Width = item.Width
            resizerControl.Height = item.Height
            resizerControl.FontSize = item.Font.Size
            ' Keyed by TabIndex, so two children sharing a TabIndex make Add throw an
            ' ArgumentException and abort construction.
            _controls.Add(item.TabIndex, resizerControl)
        Next
        ' Subscribed after the snapshot, so controls added later reach ResizeControl through the
        ' handler, while existing ones reach it through the Form_Resize call below.
        AddHandler form.ControlAdded, AddressOf Me.Form_ControlAdded
        AddHandler form.ControlRemoved, AddressOf Me.Form_ControlRemoved
        AddHandler form.Resize, AddressOf Me.Form_Resize
        ' Form is already resized before adding handler, so we need to resize it now.
        Form_Resize(form, New EventArgs())
    End Sub

    Private Sub Form_ControlAdded(c As Object, e As ControlEventArgs)
        Me.ResizeControl(e.Control)
    End Sub

    Private Sub Form_ControlRemoved(c As Object, e As ControlEventArgs)
        Me.RemoveControl(e.Control)
    End Sub

    Private Sub Form_Resize(c As Object, e As EventArgs)
        ' DirectCast requires the sender to be a Form37; any other sender throws
        ' InvalidCastException.
        For Each cc As Control In DirectCast(c, Form37).Controls
            Me.ResizeControl(cc)
        Next
    End Sub

    Private Sub ResizeControl(c As Control)

    End Sub

    Private Sub RemoveControl(c As Control)

    End Sub
End Class
