'Skins the borderless form it fills: a dark back, a title bar that moves the form and a close mark.
Public Class ReactorTheme
    Inherits ContainerControl

    ''' <summary>
    ''' BarHeight sets both the title bar's height and the side of the close mark, so the mark is a
    ''' square in the bar's right end.
    ''' </summary>
    Private Const BarHeight As Integer = 28
    ''' <summary>
    ''' Dragging is set only by a left press on the bar outside the close mark and is cleared on any
    ''' mouse up; DragStart keeps that press point in control coordinates.
    ''' </summary>
    Private Dragging As Boolean
    Private DragStart As Point

    Private ReadOnly Property CloseMark() As Rectangle
        Get
            Return New Rectangle(Width - BarHeight, 0, BarHeight, BarHeight)
        End Get
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(Color.FromArgb(38, 38, 38))
        Using bar As New SolidBrush(Color.FromArgb(25, 25, 25))
            e.Graphics.FillRectangle(bar, 0, 0, Width, BarHeight)
        End Using
        e.Graphics.DrawRectangle(Pens.DimGray, 0, 0, Width - 1, Height - 1)
        TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(8, 0, Width - 40, BarHeight), Color.Gainsboro, TextFormatFlags.VerticalCenter)
        Dim m As Rectangle = CloseMark
        ' Shrinking by 9 on every side turns the 28-pixel square into a 10-pixel one, so the cross
        ' sits inset in the corner.
        m.Inflate(-9, -9)
        e.Graphics.DrawLine(Pens.Gainsboro, m.Left, m.Top, m.Right, m.Bottom)
        e.Graphics.DrawLine(Pens.Gainsboro, m.Left, m.Bottom, m.Right, m.Top)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Only left presses with Y from 0 to 27 go on; lower presses are ignored.
        If e.Button <> MouseButtons.Left OrElse e.Y >= BarHeight Then Exit Sub
        If CloseMark.Contains(e.Location) Then
            FindForm().Close()
        Else
            Dragging = True
            DragStart = e.Location
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If Not Dragging Then Exit Sub
        Dim f As Form = FindForm()
        ' The cursor's offset from the press point is added to the form's position, so the grabbed
        ' point follows the cursor: a press at (100, 10) and a move to (150, 30) shift the form by
        ' (50, 20).
        f.Location = New Point(f.Left + e.X - DragStart.X, f.Top + e.Y - DragStart.Y)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dragging = False
    End Sub
End Class
