'The theme's own button: a dark control with a thin border and its text centred.
Public Class ReactorButton
    Inherits Control

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        e.Graphics.DrawRectangle(Pens.DimGray, 0, 0, Width - 1, Height - 1)
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, Color.Gainsboro, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub
End Class
