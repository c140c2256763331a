''' <summary>
''' Draws one dark red figure on a white form, picked by the combo box's selected index, redrawing
''' whenever the selection changes or the form paints.
''' </summary>
Public Class FrmComboBoxTest

    ' Draw an image whose shape is selected in a combo box.
    Private Sub cboImage_SelectedIndexChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboImage.SelectedIndexChanged, Me.Paint
        ' Both events share this handler, so it builds its own Graphics rather than using paint
        ' arguments.
        Dim g As Graphics = Me.CreateGraphics
        Dim pen_red As New Pen(Color.DarkRed)
        Dim brush_red As New SolidBrush(Color.DarkRed)

        ' Clear the form.
        g.Clear(Color.White)

        ' Draw the appropriate figure.
        Select Case cboImage.SelectedIndex
            ' Indices 0 to 3 outline the shapes that 4 to 7 fill; with no selection (-1) the form
            ' stays blank.
            Case 0
                g.DrawEllipse(pen_red, 50, 50, 150, 150)
            Case 1
                g.DrawRectangle(pen_red, 50, 50, 150, 150)
            Case 2
                g.DrawEllipse(pen_red, 50, 85, 150, 115)
            Case 3
                g.DrawPie(pen_red, 50, 50, 150, 150, 0, 45)
            Case 4
                g.FillEllipse(brush_red, 50, 50, 150, 150)
            Case 5
                g.FillRectangle(brush_red, 50, 50, 150, 150)
            Case 6
                g.FillEllipse(brush_red, 50, 85, 150, 115)
            Case 7
                g.FillPie(brush_red, 50, 50, 150, 150, 0, 45)
        End Select

        ' Each call creates these objects anew, so all three are released here.
        g.Dispose()
        pen_red.Dispose()
        brush_red.Dispose()
    End Sub
End Class
