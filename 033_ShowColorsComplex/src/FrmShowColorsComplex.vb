Imports System.Windows.Forms

''' <summary>
''' Both handlers share one static ColorDialog, so the picker opens at the last colour chosen with
''' either button.
''' </summary>
Public Class FrmShowColorsComplex
    '   ************************************************************************
    '   This program makes the background and text of a button take the same 
    '   color as a user selects in a dialog box.
    '   This version uses just one dialog box and passes "results" on its call stack
    '   ************************************************************************

    Private Shared colorChooser As New ColorDialog()

    Private Sub btnBackgroundColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnBackgroundColor.Click
        ' Because the dialog is shared, this setting persists, so the text-colour button opens the
        ' full picker only after this button has been used once.
        colorChooser.FullOpen = True
        Dim okPressed As DialogResult = colorChooser.ShowDialog()  ' get value returned by ShowDialog

        If okPressed = DialogResult.OK Then  ' DialogResult.OK means OK button was clicked

            '-----------------------------------------------------------------
            ' get color selected from the dialog box, 
            ' notice we don't need any instance variables now
            '-----------------------------------------------------------------

            BackColor = colorChooser.Color
        End If

    End Sub

    Private Sub btnTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
             Handles btnTextColor.Click
        Dim okPressed As DialogResult = colorChooser.ShowDialog()  ' get value back

        ' Cancel or closing the dialog leaves both buttons unchanged.
        If okPressed = DialogResult.OK Then  ' DialogResult.OK means OK button was clicked

            '-----------------------------------------------------------------
            ' change the text color
            '-----------------------------------------------------------------

            btnBackgroundColor.ForeColor = colorChooser.Color
            btnTextColor.ForeColor = colorChooser.Color
        End If

    End Sub

End Class
