Imports System.IO

Public Class FrmPictureBoxTest
    Dim imageNum As Integer = -1

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Cycles 0, 1, 2; starting at -1 makes the first click load image0.
        imageNum = (imageNum + 1) Mod 3
        ' Frees the previous bitmap, which keeps its file open, before replacing it.
        If picImage.Image IsNot Nothing Then picImage.Image.Dispose()
        ' Resolves against the working directory; image0.bmp to image2.bmp must exist there, or
        ' loading throws.
        picImage.Image = Bitmap.FromFile(Directory.GetCurrentDirectory & "/images/image" & imageNum & ".bmp")
    End Sub

End Class
