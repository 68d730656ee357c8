Imports System.Drawing
Imports System.Reflection

Public Class MoveFormTests

    <Fact>
    Public Sub DraggingTheTitleMovesTheForm()
        Dim form = MainForm()
        form.Location = New Point(100, 100)
        ' OnMouseDown and OnMouseMove are protected members of Control, so reflection calls them
        ' on Label1 with a left-button event.
        Dim raise = Sub(name As String, x As Integer, y As Integer) GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.Label1, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})

        raise("OnMouseDown", 10, 10)
        raise("OnMouseMove", 40, 25)

        ' The form moves by the pointer's shift from the press: 100 + 40 - 10 = 130 and 100 + 25 -
        ' 10 = 115.
        Assert.Equal(New Point(130, 115), form.Location)
    End Sub

End Class
