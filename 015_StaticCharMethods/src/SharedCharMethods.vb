''' <summary>
''' Runs each shared Char classification and case-conversion method on one typed character, one line
''' per test, and shows the text in the output box on each analyze click.
''' </summary>
Public Class SharedCharMethods

    ''' <summary>
    ''' Does nothing on empty input; otherwise Convert.ToChar requires the text to be exactly one
    ''' character.
    ''' </summary>
    Private Sub btnAnalyze_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles btnAnalyze.Click

        ' This code uses Shared Char methods to show
        ' details of character input.
        If txtInput.Text.Length > 0 Then

            ' get input value
            Dim inputChar As Char = _
               Convert.ToChar(txtInput.Text)

            ' show details of inputChar
            Dim details As String =
               "is digit: " & Char.IsDigit(inputChar) & vbCrLf
            ' Concatenating a Boolean with & gives its text, as in "is letter: True".
            details &= _
               "is letter: " & Char.IsLetter(inputChar) & vbCrLf
            details &= "is letter or digit: " & _
               Char.IsLetterOrDigit(inputChar) & vbCrLf
            details &= "is lowercase: " & _
               Char.IsLower(inputChar) & vbCrLf
            details &= "is uppercase: " & _
               Char.IsUpper(inputChar) & vbCrLf
            ' For "a" this shows "A"; letters without case come back unchanged.
            details &= "to uppercase: " & _
               Char.ToUpper(inputChar) & vbCrLf
            details &= "to lowercase: " & _
               Char.ToLower(inputChar) & vbCrLf
            details &= "is punctuation: " & _
               Char.IsPunctuation(inputChar) & vbCrLf
            ' No vbCrLf here, so the output has no trailing empty line.
            details &= "is symbol: " & _
               Char.IsSymbol(inputChar)
            txtOutput.Text = details
        End If
    End Sub 'btnAnalyze_Click

End Class
