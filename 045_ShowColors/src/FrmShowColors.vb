''' <summary>
''' Shows a named background color with an ARGB foreground color drawn over it. Each button handler
''' replaces one of the two fields and invalidates the form, and OnPaint reads both fields to redraw
''' the sample.
''' </summary>
Public Class FrmShowColors

    Dim backgroundColor As System.Drawing.Color = System.Drawing.Color.Wheat
    ''' <summary>
    ''' Alpha 100 of 255 is about 39 percent opaque, so the background shows through where the
    ''' rectangles overlap.
    ''' </summary>
    Dim foregroundColor As System.Drawing.Color = System.Drawing.Color.FromArgb(100, 0, 0, 255)

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim g As System.Drawing.Graphics
        Dim blackBrush As System.Drawing.SolidBrush
        Dim colorBrush As System.Drawing.SolidBrush

        g = e.Graphics
        blackBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Black)
        colorBrush = New System.Drawing.SolidBrush(System.Drawing.Color.White)
        ' Painting white first erases the previous sample on each repaint.
        g.FillRectangle(colorBrush, 4, 4, 275, 180)
        g.DrawString(backgroundColor.Name, Me.Font, blackBrush, 40, 5)
        colorBrush.Color = backgroundColor
        g.FillRectangle(colorBrush, 45, 20, 150, 120)
        g.DrawString("Alpha: " & foregroundColor.A & " Red: " & foregroundColor.R & " Green: " & foregroundColor.G & " Blue: " & foregroundColor.B, Me.Font, blackBrush, 55, 165)
        colorBrush.Color = foregroundColor
        ' Drawn last so the translucent color blends over the background rectangle, which it
        ' overlaps from 65,35 to 195,140.
        g.FillRectangle(colorBrush, 65, 35, 170, 130)
        blackBrush.Dispose()
        colorBrush.Dispose()
    End Sub

    Private Sub btnColorName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorName.Click

        backgroundColor = System.Drawing.Color.FromName(txtColorName.Text)
        Me.Invalidate()

    End Sub
    Private Sub btnColorValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorValue.Click

        ' Non-numeric or empty text, and values outside 0–255, are refused and the color stays.
        Try
            foregroundColor = System.Drawing.Color.FromArgb(Convert.ToInt32(txtAlpha.Text), Convert.ToInt32(txtRed.Text), Convert.ToInt32(txtGreen.Text), Convert.ToInt32(txtBlue.Text))
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
            MessageBox.Show("Alpha, Red, Green and Blue must be whole numbers from 0 to 255")
        End Try

        ' Runs even after a refused entry, repainting with the unchanged color.
        Me.Invalidate()

    End Sub

End Class
