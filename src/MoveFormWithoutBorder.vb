''' <summary>
''' Lets a borderless form be dragged by one of its controls: while the left button is held down on
''' the handle, the form follows the mouse.
''' </summary>
Public Class MoveFormWithoutBorder

    Private WithEvents DragHandle As Control
    Private ReadOnly TargetForm As Form
    Private Offset As Point

    Public Sub New(ByVal handle As Control, ByVal form As Form)
        DragHandle = handle
        TargetForm = form
    End Sub

    Private Sub DragHandle_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DragHandle.MouseDown
        Offset = e.Location
    End Sub

    ''' <summary>
    ''' The drag ends when the left button is let go, as moves without it are ignored.
    ''' </summary>
    Private Sub DragHandle_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DragHandle.MouseMove
        If e.Button = MouseButtons.Left Then
            TargetForm.Location = New Point(TargetForm.Left + e.X - Offset.X, TargetForm.Top + e.Y - Offset.Y)
        End If
    End Sub

End Class
