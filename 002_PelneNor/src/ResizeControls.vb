''' <summary>
''' Keeps a form's controls scaled to the form: Container records every control's bounds against
''' the container's client size, and ad() scales them by the ratio of the current client size.
''' </summary>
Public Class ResizeControls

    Private ReadOnly original As New Dictionary(Of Control, Rectangle)
    Private box As Control
    Private size0 As Size

    Public Property Container As Control
        Get
            Return box
        End Get
        Set(value As Control)
            box = value
            size0 = value.ClientSize
            original.Clear()
            Record(value)
        End Set
    End Property

    ' Goes into plain containers only; the inner parts of grids, up-down boxes and user
    ' controls are laid out by those controls. Tab pages and split panels are placed by their owner.
    Private Sub Record(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If Not (TypeOf c Is TabPage OrElse TypeOf c Is SplitterPanel) Then original(c) = c.Bounds
            If TypeOf c Is Panel OrElse TypeOf c Is GroupBox OrElse TypeOf c Is TabControl OrElse TypeOf c Is SplitContainer Then Record(c)
        Next
    End Sub

    ''' <summary>
    ''' Scales the recorded controls; does nothing before Container is set or while minimized.
    ''' </summary>
    Public Sub ad()
        If box Is Nothing OrElse size0.Width = 0 OrElse size0.Height = 0 OrElse box.ClientSize.Width = 0 Then Exit Sub
        Dim fx As Double = box.ClientSize.Width / size0.Width
        Dim fy As Double = box.ClientSize.Height / size0.Height
        For Each p As KeyValuePair(Of Control, Rectangle) In original
            p.Key.SetBounds(CInt(p.Value.X * fx), CInt(p.Value.Y * fy), CInt(p.Value.Width * fx), CInt(p.Value.Height * fy))
        Next
    End Sub

End Class
