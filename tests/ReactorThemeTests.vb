'The title bar of the theme that skins Form1, driven through its mouse handlers.
Public Class ReactorThemeTests
    Implements IDisposable
    Private ReadOnly Form As New Form1
    Private ReadOnly Theme As Control = Form.Controls("ReactorTheme1")

    Private Sub Mouse(ByVal handler As String, ByVal x As Integer, ByVal y As Integer)
        Raise(Theme, handler, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    <Fact>
    Public Sub DragOnTheTitleBarMovesTheFormByTheDragsDistance()
        Form.Show()
        Dim start As Point = Form.Location
        ' Y 100 is below the 28-pixel bar, so this press starts no drag and the move leaves the
        ' form where it was.
        Mouse("OnMouseDown", 100, 100)
        Mouse("OnMouseMove", 200, 200)
        Assert.Equal(start, Form.Location)
        ' Y 10 is on the bar, so the drag starts; the move shifts the form by (50, 20), and after
        ' the mouse up the last move has no effect.
        Mouse("OnMouseDown", 100, 10)
        Mouse("OnMouseMove", 150, 30)
        Mouse("OnMouseUp", 150, 30)
        Mouse("OnMouseMove", 300, 300)
        Assert.Equal(New Point(start.X + 50, start.Y + 20), Form.Location)
    End Sub

    <Fact>
    Public Sub ClickOnTheCloseMarkClosesTheForm()
        Dim closed As Boolean
        AddHandler Form.FormClosed, Sub() closed = True
        Form.Show()
        ' This point lies in the 28-pixel close square at the bar's right end, so the press closes
        ' the form.
        Mouse("OnMouseDown", Theme.Width - 10, 10)
        Assert.True(closed)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class
