''' <summary>
''' Reports keyboard activity on the form's two labels: a key press shows the typed character, a key
''' down rebuilds a multi-line summary of modifier states and key codes, and releasing any key
''' clears both labels, so each display lasts only while a key is held.
''' </summary>
Public Class FrmKeyDemo

    Private Sub FrmKeyDemo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        lblChar.Text = "Key pressed: " & e.KeyChar
    End Sub

    Private Sub FrmKeyDemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt Then
            ' Plain assignment here resets the text left by the previous key down, and the later
            ' lines append to it.
            lblKeyInfo.Text = "Alt: Yes" & vbNewLine
        Else
            lblKeyInfo.Text = "Alt: No" & vbNewLine
        End If

        If e.Shift Then
            lblKeyInfo.Text &= "Shift: Yes" & vbNewLine
        Else
            lblKeyInfo.Text &= "Shift: No" & vbNewLine
        End If

        If e.Control Then
            lblKeyInfo.Text &= "Control: Yes" & vbNewLine
        Else
            lblKeyInfo.Text &= "Control: No" & vbNewLine
        End If

        ' KeyData holds KeyCode plus modifier flags, so Shift+A shows "A, Shift" while KeyCode
        ' shows "A".
        lblKeyInfo.Text &= "KeyCode: " & e.KeyCode.ToString & vbNewLine _
        & "KeyData: " & e.KeyData.ToString & vbNewLine _
        & "KeyValue: " & e.KeyValue.ToString
    End Sub

    Private Sub FrmKeyDemo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Runs on every key release, including modifiers alone.
        lblChar.Text = ""
        lblKeyInfo.Text = ""
    End Sub

End Class
