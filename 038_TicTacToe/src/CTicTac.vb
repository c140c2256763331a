''' <summary>
''' Keeps the board: 0 marks an empty square, 1 an X, and any other value an O.
''' </summary>
Public Class CTicTac
    'private variables
    Private mBoard(3, 3) As Integer

    'constructor- sets all places on the board to 0
    Public Sub New()
        Dim i, j As Integer
        For i = 0 To 2
            For j = 0 To 2
                mBoard(i, j) = 0
            Next
        Next
    End Sub

    'public methods
    Public Function ValidMove(ByVal r As Integer, ByVal c As Integer) As Boolean
        ' A move needs row and column in 0..2 and an empty square; AndAlso stops at the first
        ' false test, so mBoard is read only after the bounds pass.
        Return ((r >= 0) AndAlso (r < 3) AndAlso (c >= 0) AndAlso (c < 3) AndAlso (mBoard(r, c) = 0))
    End Function

    ''' <summary>
    ''' Wins are checked before fullness, so a last move that fills the board and completes a line
    ''' returns a win, not DRAW.
    ''' </summary>
    Public Function GameStatus() As Integer

        ' Check whether you have X won, (defined as x's value in the game)
        ' or O has won (defined as y's value in the game)

        ' Check diagonals
        If Not (mBoard(0, 0) = 0) AndAlso (mBoard(0, 0) = mBoard(1, 1)) AndAlso (mBoard(0, 0) = mBoard(2, 2)) Then
            If mBoard(0, 0) = 1 Then
                Return Status.X_WIN
            Else
                Return Status.O_WIN
            End If
        End If

        ' Anti-diagonal runs from bottom-left through the centre to top-right.
        If Not (mBoard(2, 0) = 0) AndAlso (mBoard(2, 0) = mBoard(1, 1)) AndAlso (mBoard(2, 0) = mBoard(0, 2)) Then
            If mBoard(2, 0) = 1 Then
                Return Status.X_WIN
            Else
                Return Status.O_WIN
            End If
        End If

        Dim r, c As Integer
        ' Check rows
        For r = 0 To 2
            If Not (mBoard(r, 0) = 0) AndAlso (mBoard(r, 0) = mBoard(r, 1)) AndAlso (mBoard(r, 0) = mBoard(r, 2)) Then
                If mBoard(r, 0) = 1 Then
                    Return Status.X_WIN
                Else
                    Return Status.O_WIN
                End If
            End If
        Next

        ' Check Columns
        For c = 0 To 2
            If Not (mBoard(0, c) = 0) AndAlso (mBoard(0, c) = mBoard(1, c)) AndAlso (mBoard(0, c) = mBoard(2, c)) Then
                If mBoard(0, c) = 1 Then
                    Return Status.X_WIN
                Else
                    Return Status.O_WIN
                End If
            End If
        Next

        ' Now we know the board is not won.
        ' Check if it is full - it is a draw.
        ' Otherwise, it is a continue.

        For r = 0 To 2
            For c = 0 To 2
                If (mBoard(r, c) = 0) Then
                    Return Status.CONTINUE
                End If
            Next
        Next
        ' Reached only with no line won and no empty square.
        Return Status.DRAW

    End Function

    Public Sub NewGame()
        Dim i, j As Integer
        For i = 0 To 2
            For j = 0 To 2
                mBoard(i, j) = 0
            Next
        Next
    End Sub

    Public Enum Status
        X_WIN = 0
        O_WIN = 1
        DRAW = 2
        [CONTINUE] = 3
    End Enum

    'property
    Default Public Property Place(ByVal x As Integer, ByVal y As Integer) As Integer
        Get
            'check for out of bounds
            If ((x < 0) Or (x >= 3) Or (y < 0) Or (y >= 3)) Then
                ' Out-of-range reads return 0, like an empty square; out-of-range writes are
                ' dropped without error.
                Return 0
            Else
                'else return info
                Return mBoard(x, y)
            End If
        End Get

        Set(ByVal Value As Integer)
            'check for out of bounds
            If ((x < 0) Or (x >= 3) Or (y < 0) Or (y >= 3)) Then
            Else
                'else set place
                mBoard(x, y) = Value
            End If
        End Set
    End Property
End Class
