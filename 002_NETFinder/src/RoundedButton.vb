' Gives a button a rounded-rectangle shape: each paint builds a path of corner arcs joined by
' straight edges, sets it as the control's Region so anything outside is clipped, and strokes it
' as a thin border.
Imports System.Drawing.Drawing2D

Class RoundedButton
    Inherits Button

    Private Function GetRoundPath(ByVal rect As RectangleF, ByVal radius As Integer) As GraphicsPath
        ' Arcs are drawn in radius-by-radius boxes, so each edge starts half of that in from its
        ' corner; with 40, that is 20 pixels.
        Dim diameter As Single = radius / 2
        Dim path As New GraphicsPath()
        path.AddArc(rect.X, rect.Y, radius, radius, 180, 90)

        ' Far ends use Width and Height directly, which lines up with the arcs only when the
        ' rectangle starts at 0,0, as OnPaint passes it.
        path.AddLine(rect.X + diameter, rect.Y, rect.Width - diameter, rect.Y)

        path.AddArc(rect.X + rect.Width - radius, rect.Y, radius, radius, 270, 90)

        path.AddLine(rect.Width, rect.Y + diameter, rect.Width, rect.Height - diameter)

        path.AddArc(rect.X + rect.Width - radius, rect.Y + rect.Height - radius, radius, radius, 0, 90)

        path.AddLine(rect.Width - diameter, rect.Height, rect.X + diameter, rect.Height)

        path.AddArc(rect.X, rect.Y + rect.Height - radius, radius, radius, 90, 90)

        path.AddLine(rect.X, rect.Height - diameter, rect.X, rect.Y + diameter)

        path.CloseFigure()

        Return path
    End Function

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        Dim rectf As New RectangleF(0, 0, Me.Width, Me.Height)

        Using path As GraphicsPath = GetRoundPath(rectf, 40)
            Me.Region = New Region(path)

            Using pen As Pen = New Pen(Color.FromArgb(31, 62, 78), 0)
                pen.Alignment = PenAlignment.Inset
                e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

                e.Graphics.DrawPath(pen, path)
            End Using
        End Using
    End Sub


End Class
