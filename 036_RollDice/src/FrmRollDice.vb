''' <summary>
''' Each click rolls four dice, giving every picture box a random face from one to six and loading
''' that face's image from the Images folder under the current directory.
''' </summary>
Public Class FrmRollDice

    Private randomNumber As New Random

    Private Sub btnRoll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoll.Click

        DisplayDie(picDie1)
        DisplayDie(picDie2)
        DisplayDie(picDie3)
        DisplayDie(picDie4)

    End Sub   'End of btnRoll_Click

    Sub DisplayDie(ByVal picDie As PictureBox)

        Dim intNumber As Integer
        ' The upper bound is exclusive, so this yields 1 through 6.
        intNumber = randomNumber.Next(1, 7)
        ' Frees the previous image's file and memory before replacing it.
        If picDie.Image IsNot Nothing Then picDie.Image.Dispose()
        picDie.Image = Image.FromFile(IO.Directory.GetCurrentDirectory & _
                                      "/Images/die" & intNumber & ".png")

    End Sub  'End of DisplayDie

End Class 
