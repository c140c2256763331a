Public Class FrmCheckBoxTest

    ''' <summary>
    ''' Xor flips bold rather than reading Checked, so the label matches the box only while its
    ''' style starts Regular and changes nowhere else.
    ''' </summary>
    Private Sub chkBold_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBold.CheckedChanged
        ' Create bitwise combination of current
        ' font style and FontStyle.Bold to
        ' determine the new font style setting,
        ' and apply it.
        lblOutput.Font = _
            New Font( _
            lblOutput.Font.Name, _
            lblOutput.Font.Size, _
            lblOutput.Font.Style Xor FontStyle.Bold)
    End Sub ' chkBold_CheckedChanged

    ''' <summary>
    ''' Same toggle for italic; bold is kept.
    ''' </summary>
    Private Sub chkItalic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkItalic.CheckedChanged
        ' Create bitwise combination of current
        ' font style and FontStyle.Italic to
        ' determine the new font style setting,
        ' and apply it.
        lblOutput.Font = _
            New Font( _
            lblOutput.Font.Name, _
            lblOutput.Font.Size, _
            lblOutput.Font.Style Xor FontStyle.Italic)
    End Sub ' chkItalic_CheckedChanged

End Class
