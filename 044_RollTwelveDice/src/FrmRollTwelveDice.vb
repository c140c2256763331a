' Rolls twelve dice on each click, shows a face image for every die, and lists how often each face
' has come up with its percentage. The click handler calls DisplayDie once per picture box, and
' DisplayDie picks the value, loads its image and bumps the matching counter. The six counters are
' form fields that are never reset, so the table covers every click so far.
Imports System.Random
Imports System.IO

Public Class FrmRollTwelveDice
    Dim randomObject As New Random
    ''' <summary>
    ''' Tallies shared by both methods; they persist across clicks.
    ''' </summary>
    Dim ones, twos, threes, fours, fives, sixes As Integer

    Private Sub btnRoll_Click(sender As Object, e As EventArgs) Handles btnRoll.Click

        Dim frequency As Integer
        Dim output As String

        DisplayDie(picDie1)
        DisplayDie(picDie2)
        DisplayDie(picDie3)
        DisplayDie(picDie4)
        DisplayDie(picDie5)
        DisplayDie(picDie6)

        DisplayDie(picDie7)
        DisplayDie(picDie8)
        DisplayDie(picDie9)
        DisplayDie(picDie10)
        DisplayDie(picDie11)
        DisplayDie(picDie12)

        'displays frequency and percentage of each roll
        frequency = ones + twos + threes + fours + fives + sixes

        ' The total equals twelve times the click count, so it is never zero here; with ones = 3
        ' of 12, {0:P} shows 25.00 %.
        output = "Face" & vbTab & vbTab & "Frequency" & vbTab & "Percent"
        output &= vbNewLine & "1" & vbTab & vbTab & ones & vbTab & vbTab & _
                   String.Format("{0:P}", ones / frequency)

        output &= vbNewLine & "2" & vbTab & vbTab & twos & vbTab & vbTab & _
                   String.Format("{0:P}", twos / frequency)

        output &= vbNewLine & "3" & vbTab & vbTab & threes & vbTab & vbTab & _
                   String.Format("{0:P}", threes / frequency)

        output &= vbNewLine & "4" & vbTab & vbTab & fours & vbTab & vbTab & _
                   String.Format("{0:P}", fours / frequency)

        output &= vbNewLine & "5" & vbTab & vbTab & fives & vbTab & vbTab & _
                   String.Format("{0:P}", fives / frequency)

        output &= vbNewLine & "6" & vbTab & vbTab & sixes & vbTab & vbTab & _
                   String.Format("{0:P}", sixes / frequency) & vbNewLine

        txtDisplay.Text = output
    End Sub

    Public Sub DisplayDie(ByVal picDie As PictureBox)
        ' Sets one die to a random image and records the value of the simulated die

        Dim faceValue As Integer

        ' The upper bound is exclusive, giving 1 through 6.
        faceValue = randomObject.Next(1, 7)
        ' The path is built from the current directory, so a value of 3 loads Images/die3.png
        ' there.
        picDie.Image = Image.FromFile(Directory.GetCurrentDirectory & "/Images/die" & faceValue & ".png")

        ' Keep track of the frequency of each die value
        Select Case faceValue
            Case 1
                ones += 1
            Case 2
                twos += 1
            Case 3
                threes += 1
            Case 4
                fours += 1
            Case 5
                fives += 1
            Case 6
                sixes += 1
        End Select

    End Sub
End Class
