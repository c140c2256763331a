Namespace RadioButtonsTest

    Public Class FrmRadioButtonsTest

        ' The label names the radio button that was checked last.
        Private Sub rad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles radOne.CheckedChanged, radTwo.CheckedChanged, radThree.CheckedChanged
            ' The cast always holds, because only the three radio buttons are wired to this
            ' handler.
            Dim button As RadioButton = CType(sender, RadioButton)
            ' CheckedChanged is also raised for the button that loses its check; this test keeps
            ' that one from overwriting the label.
            If button.Checked Then
                lblChecked.Text = button.Text & " is checked"
            End If
        End Sub

    End Class

End Namespace
