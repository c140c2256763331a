Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports Xunit

''' <summary>002's form, 038's move handler and 040's bank library, each through its program.</summary>
Public Class MissingFormTests

    <Fact>
    Public Sub RadioButtons_TheLabelShowsWhichIsChecked()
        ' Showing the form creates its control handles, and the test expects each Checked change
        ' to rewrite the label with that button's text followed by " is checked".
        Using form As New RadioButtonsTest.FrmRadioButtonsTest()
            form.Show()
            Dim checkedLabel = Find(Of Label)(form, "lblChecked")
            ' Checking radTwo first and radOne last lets the closing assertion show that later
            ' checks in the same container cleared radTwo.
            For Each name As String In {"radTwo", "radThree", "radOne"}
                Dim button = Find(Of RadioButton)(form, name)
                button.Checked = True
                Assert.Equal(button.Text & " is checked", checkedLabel.Text)
            Next
            ' Radio buttons in one container uncheck one another, so radTwo, checked first, has to
            ' be off once radThree and radOne have been checked.
            Assert.False(Find(Of RadioButton)(form, "radTwo").Checked)
        End Using
    End Sub

    ''' <summary>Clicks the squares in turn (X first) and returns the messages shown.</summary>
    Private Shared Function Play(ByVal board As Form, ParamArray squares() As String) As List(Of String)
        ' No answer is passed, so every message box a move opens is closed by CloseMessageBoxes's
        ' timer and its text is collected; an empty list means that no move showed a box.
        Return CloseMessageBoxes(Sub()
                                     For Each square As String In squares
                                         ' Each square is named by two digits: the button is "cmd"
                                         ' plus those digits and its label is "lbl" plus the same
                                         ' digits.
                                         Find(Of Button)(board, "cmd" & square).PerformClick()
                                     Next
                                 End Sub)
    End Function

    ''' <summary>Whether the label's text is drawn: pixels of its text colour inside its border.</summary>
    Private Shared Function ShowsItsText(ByVal board As Form, ByVal square As Label) As Boolean
        Using shot As Bitmap = Snapshot(board)
            ' Shrinking the bounds by 3 pixels on each side leaves the border out, so only drawn
            ' text can match the fore colour; a 40×40 label is scanned as 34×34.
            Dim inside As Rectangle = Rectangle.Inflate(square.Bounds, -3, -3)
            ' Any stops at the first pixel whose ARGB equals ForeColor, so a label is scanned in
            ' full only when none of its text is drawn.
            Return Enumerable.Range(inside.Left, inside.Width).Any(
                Function(x) Enumerable.Range(inside.Top, inside.Height).Any(Function(y) SameColor(square.ForeColor, shot.GetPixel(x, y))))
        End Using
    End Function

    <Fact>
    Public Sub TicTacToe_XWinsAndANewGameStarts()
        Using board As New TicTacToe.FrmBoard()
            board.Show()
            ' X takes 00, O takes 10 and X takes 01; nobody has a line yet, so no message is
            ' shown.
            Assert.Empty(Play(board, "00", "10", "01"))
            Assert.Equal("X", Find(Of Label)(board, "lbl00").Text)
            Assert.Equal("O", Find(Of Label)(board, "lbl10").Text)
            ' Text could be set without being painted, so the screen pixels of both labels are
            ' checked as well.
            Assert.True(ShowsItsText(board, Find(Of Label)(board, "lbl00")) AndAlso ShowsItsText(board, Find(Of Label)(board, "lbl10")))
            ' O then takes 11 and X takes 02, which completes 00-01-02, so exactly one box appears
            ' and it announces X.
            Assert.Contains("X wins!", Assert.Single(Play(board, "11", "02")))
            ' Closing the win box clears every square played in that game.
            Assert.All({"00", "01", "02", "10", "11"}, Sub(square) Assert.Equal("", Find(Of Label)(board, "lbl" & square).Text))
            ' After the reset X moves first again, so 22 gets an X.
            Play(board, "22")
            Assert.Equal("X", Find(Of Label)(board, "lbl22").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TicTacToe_OWinsADrawIsCalledAndATakenSquareIsRefused()
        Using board As New TicTacToe.FrmBoard()
            board.Show()
            ' The second click on 00 is refused without a message, and the turn stays with X.
            Assert.Empty(Play(board, "00", "11", "00"))
            Assert.Equal("X", Find(Of Label)(board, "lbl00").Text)
            Assert.Equal("O", Find(Of Label)(board, "lbl11").Text)
            ' Because the refused click kept X's turn, X takes 01, O takes 20, X takes 22, and O's
            ' 02 completes 20-11-02.
            Assert.Contains("O wins!", Assert.Single(Play(board, "01", "20", "22", "02")))
            ' In this nine-move game no line is completed, so the full board yields one draw box.
            Assert.Contains("It's a draw!", Assert.Single(Play(board, "00", "11", "22", "01", "21", "20", "02", "12", "10")))
            ' The draw also clears the board, including 10, the square filled last.
            Assert.Equal("", Find(Of Label)(board, "lbl10").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CreateFile_SavesTheEnteredRecordsAndRefusesBadOnes()
        ' A random name in the temp folder, so no file exists yet.
        Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Try
            Using form As New CreateFile.frmCreateFile()
                form.Show()
                Dim enter = Find(Of Button)(form, "btnEnter")
                ' The 10000 zero bytes make Save ask before overwriting, and the later length
                ' check shows whether the old contents were cut off.
                IO.File.WriteAllBytes(file, New Byte(9999) {})         ' an older, longer file, overwritten when asked
                ' The save dialog is answered with its "Save" button after the fill step has typed
                ' the path in.
                CloseMessageBoxes(Sub() Find(Of Button)(form, "btnSave").PerformClick(), "Save",
                                  Sub(dialog)
                                      ' The first editable combo box is taken as the dialog's
                                      ' file-name box.
                                      AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                      ' The overwrite question opens inside Save's click while the
                                      ' outer timer's Tick is still running, so that timer cannot
                                      ' fire again and a second timer has to answer it.
                                      Dim overwrite As New Timer() With {.Interval = 50}   ' answers "overwrite it?", asked inside Save's click
                                      AddHandler overwrite.Tick, Sub()
                                                                     Dim ok = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).SelectMany(AddressOf AllControls).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK")
                                                                     ' The timer stops before it clicks, so it answers
                                                                     ' only one box.
                                                                     If ok IsNot Nothing Then overwrite.Stop() : ok.PerformClick()
                                                                 End Sub
                                      overwrite.Start()
                                  End Sub)
                ' A completed save should enable Enter and disable Save.
                Assert.True(enter.Enabled)
                Assert.False(Find(Of Button)(form, "btnSave").Enabled)
                ' The first name includes the account, so the two records that are read back can
                ' be told apart; the function returns the messages that Enter raised.
                Dim typeIn = Function(account As String, balance As String)
                                 Find(Of TextBox)(form, "txtAccount").Text = account
                                 Find(Of TextBox)(form, "txtFirstName").Text = "Ann" & account
                                 Find(Of TextBox)(form, "txtLastName").Text = "Lee"
                                 Find(Of TextBox)(form, "txtBalance").Text = balance
                                 Return CloseMessageBoxes(Sub() enter.PerformClick())
                             End Function
                ' A valid record gives no message and clears the boxes.
                Assert.Empty(typeIn("100", "24.98"))
                Assert.Equal("", Find(Of TextBox)(form, "txtAccount").Text)
                ' An empty account gives no message, and the read-back below shows it wrote no
                ' record.
                Assert.Empty(typeIn("", "5"))
                ' Account 0 is refused with a message box.
                Assert.Contains("Invalid Account Number", Assert.Single(typeIn("0", "5")))
                ' A balance that is not a number is refused with a message box.
                Assert.Contains("Invalid Format", Assert.Single(typeIn("300", "lots")))
                ' A negative balance is accepted.
                Assert.Empty(typeIn("200", "-3"))
                ' Exit closes the file, then ends the application, which would end the other tests' dialogs too.
                DirectCast(Field(form, "output"), FileStream).Close()
            End Using
            ' The records are read back in the order in which they were entered.
            Using input As New FileStream(file, FileMode.Open)
                Dim formatter As New BinaryFormatter()
                Dim first = DirectCast(formatter.Deserialize(input), BankLibrary.RecordSerializable)
                Dim second = DirectCast(formatter.Deserialize(input), BankLibrary.RecordSerializable)
                Assert.Equal({"100 Ann100 Lee 24.98", "200 Ann200 Lee -3"},
                             {first, second}.Select(Function(r) $"{r.Account} {r.FirstName} {r.LastName} {r.Balance}"))
                ' The position matching the length means the file holds exactly the two records
                ' and none of the older 10000 bytes remain.
                Assert.Equal(input.Length, input.Position)
            End Using
        Finally
            ' The file is deleted even when an assertion fails.
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub CreateFile_CancelledSaveAsLeavesEnterDisabled()
        Using form As New CreateFile.frmCreateFile()
            form.Show()
            ' Cancelling the save dialog chooses no file, so Enter stays disabled and Save stays
            ' enabled.
            CloseMessageBoxes(Sub() Find(Of Button)(form, "btnSave").PerformClick(), "Cancel")
            Assert.False(Find(Of Button)(form, "btnEnter").Enabled)
            Assert.True(Find(Of Button)(form, "btnSave").Enabled)
        End Using
    End Sub

End Class
