Partial Public Class FrmBoard

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mCurrentPlayerValue = 1
        ' One board serves the whole form; the player value starts at 1, the square value
        ' GameStatus reports as an X win.
        game = New CTicTac

        ' All nine move buttons share one handler, which gets the clicked button as sender to tell
        ' squares apart.
        AddHandler cmd02.Click, AddressOf cmdAll_Click
        AddHandler cmd00.Click, AddressOf cmdAll_Click
        AddHandler cmd11.Click, AddressOf cmdAll_Click
        AddHandler cmd10.Click, AddressOf cmdAll_Click
        AddHandler cmd01.Click, AddressOf cmdAll_Click
        AddHandler cmd12.Click, AddressOf cmdAll_Click
        AddHandler cmd22.Click, AddressOf cmdAll_Click
        AddHandler cmd21.Click, AddressOf cmdAll_Click
        AddHandler cmd20.Click, AddressOf cmdAll_Click
    End Sub

    'Application start point, Main method
    <System.STAThread()> Public Shared Sub Main()
        Application.Run(New FrmBoard())
    End Sub

    'a move button's name (cmdRC) gives its row and column
    Private Sub cmdAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim square As String = CType(sender, Button).Name.Substring(3)
        Dim r As Integer = CInt(square.Substring(0, 1))
        Dim c As Integer = CInt(square.Substring(1, 1))

        ' A taken square changes nothing.
        If game.ValidMove(r, c) Then
            game(r, c) = mCurrentPlayerValue
            If mCurrentPlayerValue = 1 Then
                Controls("lbl" & square).Text = "X"
            Else
                Controls("lbl" & square).Text = "O"
            End If

            Select Case game.GameStatus()
                Case CTicTac.Status.X_WIN
                    MessageBox.Show("X wins!", "Tic Tac Toe")
                    NewGame()
                Case CTicTac.Status.O_WIN
                    MessageBox.Show("O wins!", "Tic Tac Toe")
                    NewGame()
                Case CTicTac.Status.DRAW
                    MessageBox.Show("It's a draw!", "Tic Tac Toe")
                    NewGame()
                Case Else
                    mCurrentPlayerValue = 3 - mCurrentPlayerValue
            End Select
        End If
    End Sub

    'clears the board and its labels; X moves first
    Private Sub NewGame()
        Dim r, c As Integer
        game.NewGame()
        For r = 0 To 2
            For c = 0 To 2
                Controls("lbl" & r & c).Text = ""
            Next
        Next
        mCurrentPlayerValue = 1
    End Sub

    'holds the current player value
    Dim mCurrentPlayerValue As Integer

    'the game
    Dim game As CTicTac
End Class
