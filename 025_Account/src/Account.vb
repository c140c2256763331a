Option Strict On
Option Explicit On
Option Infer On
Public Class Account

   ' create variable to store balance
   Private balanceValue As Integer

   ' initialize Account object
   Public Sub New(ByVal initialBalance As Integer)

      ' validate initialBalance is greater than zero;
      ' ensures that Account object always begins with
      ' a valid balance 
      If initialBalance > 0 Then

         ' assign initialBalance to balanceValue
         Balance = initialBalance

      End If

      ' otherwise, the balanceValue instance variable keeps the
      ' default value assigned by the compiler, Account balance is zero by default
   End Sub

   ''' <summary>
   ''' No sign check, so a negative amount lowers the balance.
   ''' </summary>
   Public Sub Credit(ByVal amount As Integer)

      ' add amount to balance 
      Balance += amount

   End Sub

   ''' <summary>
   ''' Equal to the balance is allowed and leaves zero. A negative amount passes the check and
   ''' raises the balance.
   ''' </summary>
   Public Sub Debit(ByVal amount As Integer)

      ' debit cannot exceed balance
      If amount > Balance Then
         ' A refused debit only prints this message; the balance stays unchanged and the caller is
         ' not told.
         Console.WriteLine("Debit amount exceeded account balance.")
      End If

      ' debit only when amount does not exceed balance
      If amount <= Balance Then
         Balance -= amount  ' subtract amount from balance 
      End If

   End Sub

   ' property creates a public interface 
   Public Property Balance() As Integer

      Get

         ' return the current balance
         Return balanceValue

      End Get

      Set(ByVal value As Integer)

         ' sets the value of balanceValue equal to value;
         ' the keyword value contains the argument passed to
         ' the Set accessor of property Balance
         balanceValue = value
      End Set

   End Property

End Class



Module AccountTest

   ' method Main begins program execution 
   Public Sub Main()
      ' create object of class Account
      Dim account1 As New Account(50)

      ' display initial value of account's balance
      Console.WriteLine("account1 balance: " & account1.Balance)

      Dim withdrawalAmount As Integer

      ' prompt the user to enter withdrawal amount and read in numeric value
      Console.Write("Enter withdrawal amount for account1: ")
      ' CInt throws InvalidCastException on empty or non-numeric input and OverflowException past
      ' the Integer range; a fraction is rounded to even, so "2.5" becomes 2.
      withdrawalAmount = CInt(Console.ReadLine())

      ' display withdrawal amount and subtract from
      ' account1 balance
      Console.WriteLine(vbCrLf & "Subtracting " & withdrawalAmount & " from account1 balance")
      ' Starting at 50, a withdrawal of 60 is refused and 50 remains; 20 leaves 30.
      account1.Debit(withdrawalAmount)

      ' display new account balance
      Console.WriteLine("account1 balance: " & account1.Balance)

      Console.WriteLine()
      Dim depositAmount As Integer

      ' prompt the user to enter the deposit amount and 
      ' read in numeric value
      Console.Write("Enter credit amount for account1: ")
      depositAmount = CInt(Console.ReadLine())

      ' display deposit amount and add to
      ' account1 balance
      Console.WriteLine(vbCrLf & "Adding " & depositAmount & " to account1 balance")
      account1.Credit(depositAmount)

      ' display new account balance
      Console.WriteLine("account1 balance: " & account1.Balance)

      Console.WriteLine()

   End Sub
End Module
