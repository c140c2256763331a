Public Class FrmLogoAnimator
    ' array of Images
    Private images(29) As Image

    ' index of current Image in Timer event handler
    Private count As Integer = -1

    ' when a Form loads, create array of Images
    Private Sub FrmLogoAnimator_Load(ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        ' create large array of images
        For i = 0 To images.Length - 1
            ' Relative path resolves against the current directory; a missing frame throws, ending
            ' the load.
            images(i) = Image.FromFile("images/brirador" & i & ".gif")
        Next

        ' display logo image
        picLogo.Image = images(0)
        picLogo.Size = picLogo.Image.Size

    End Sub

    ' increments count and displays next image
    Private Sub timer_Tick(ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles timer.Tick

        ' increment count
        count = (count + 1) Mod images.Length
        ' Count starts at -1, so the first tick shows frame 0; Mod wraps 29 to 0.
        picLogo.Image = images(count)

    End Sub
End Class
