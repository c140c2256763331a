Public Class FrmDrawArcs

    Private Sub FrmDrawArcs_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Get a reference to the Graphics object.
        Dim g As Graphics = e.Graphics

        ' Create a Rectangle.
        Dim rect As New Rectangle(15, 35, 80, 80)

        ' Create two Pens.
        Dim redPen As New Pen(New SolidBrush(Color.Firebrick), 1)
        Dim blueBrush As New SolidBrush(Color.DarkBlue)
        Dim bluePen As New Pen(blueBrush, 1)

        ' Draw a red rectangle and a blue Ellipse.
        g.DrawRectangle(redPen, rect)
        g.DrawArc(bluePen, rect, 0, 360)

        ' Draw the rectangle and the arc.
        rect.Location = New Point(100, 35)
        g.DrawRectangle(redPen, rect)
        g.DrawArc(bluePen, rect, 0, 110)

        ' Draw the rectangle and the arc.
        rect.Location = New Point(185, 35)
        g.DrawRectangle(redPen, rect)
        ' Angles run clockwise from the x-axis since y grows downward; -270 sweeps
        ' counterclockwise, leaving the lower-right quarter open.
        g.DrawArc(bluePen, rect, 0, -270)

        ' Draw the rectangle and filled pie.
        rect.Location = New Point(15, 120)
        ' Bounds become 80 by 40, so these pies are flattened.
        rect.Size = New Size(80, 40)
        g.DrawRectangle(redPen, rect)
        g.FillPie(blueBrush, rect, 0, 360)

        rect.Location = New Point(100, 120)
        g.DrawRectangle(redPen, rect)
        ' Starting at the top, -90 sweeps counterclockwise to 180, filling the upper-left quarter.
        g.FillPie(blueBrush, rect, 270, -90)

        ' Draw the rectangle and filled pie.
        rect.Location = New Point(185, 120)
        g.DrawRectangle(redPen, rect)
        g.FillPie(blueBrush, rect, 0, -270)

        redPen.Dispose()
        bluePen.Dispose()
        blueBrush.Dispose()

    End Sub

End Class
