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

    'holds the current player value
    Dim mCurrentPlayerValue As Integer

    'the game
    Dim game As CTicTac
End Class
