' Creates a circle with a random radius, then prints that radius and its circumference.
Option Explicit On
Option Strict On

Module ConstAndReadOnly
    Sub Main()
        Dim randomNumber As Random = New Random
        ' Next(1, 20) excludes the upper bound, so the radius ranges from 1 to 19.
        Dim circle As CircleConstants = New CircleConstants(randomNumber.Next(1, 20))
        ' F3 rounds to three decimals, so radius 5 gives 2 * 3.14159 * 5 = 31.4159, printed as
        ' 31.416.
        Console.WriteLine("Radius = " & circle.RADIUS & vbCrLf & "Circumference = " & String.Format("{0:F3}", 2 * CircleConstants.PI * circle.RADIUS))
    End Sub
End Module
