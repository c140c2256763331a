Option Explicit On 
Option Strict On
Public Class FrmDisplayLogo

    Private Sub FrmDisplayLogo_Load(ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles MyBase.Load

        ' Copy the image from the file to the variable.
        imageValue = Image.FromFile("images/Logo.gif")

        ' Copy the form's graphics object to the variable.
        graphicsObject = CreateGraphics()

    End Sub

    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        ' Empty or non-numeric text is refused.
        Dim width As Integer
        Dim height As Integer
        If Not Integer.TryParse(widthTextBox.Text, width) OrElse Not Integer.TryParse(heightTextBox.Text, height) Then
            MessageBox.Show(" Height and Width must be whole numbers")
            Return
        End If

        ' Test for using too much of the display.
        If (width > 375) Or (height > 225) Then
            MessageBox.Show(" Height or Width too large")
        Else
            ' Clearing first removes a previous, larger drawing.
            graphicsObject.Clear(BackColor)
            ' At offset 5 the largest allowed logo ends at x 380 and y 230, left of the controls
            ' at x 422.
            graphicsObject.DrawImage(imageValue, 5, 5, width, height)
        End If
    End Sub


    ' Private variables used in the Form_Load event.
    Private imageValue As Image
    Private graphicsObject As Graphics
End Class
