Imports System.Windows.Forms

Module Interest
  ' Main entry point for this application
  <STAThread()> _
  Public Sub Main()
    Dim amount As Decimal
    Dim principal As Decimal = 1000
    Dim rate As Double = 0.05
    Dim output As String

    output = "Year" & vbTab & "Amount on deposit" & vbCrLf

    ' Calculate amount on deposit for each of ten years
    For year As Integer = 1 To 10
      ' ^ computes in Double, so the result is converted back to Decimal; year 2: 1000 * 1.05^2
      ' = 1102.5.
      amount = CType(principal * (1 + rate) ^ year, Decimal)
      ' {0:C} uses the current culture's currency format.
      output = output & year & vbTab & String.Format("{0:C}", amount) & vbCrLf
    Next

    MessageBox.Show(output, "Compound Interest", MessageBoxButtons.OK, _
       MessageBoxIcon.Information)
  End Sub

End Module
