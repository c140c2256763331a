Imports XMLWriter

' Fills a BaseballDataSet with players and writes it as XML, to the console or to the file named first.
Module XMLWriterExample

    Sub Main(ByVal args() As String)
        Dim baseball As New BaseballDataSet()
        baseball.Players.AddPlayersRow("John", "Doe", 0.375D)
        baseball.Players.AddPlayersRow("Jack", "Smith", 0.223D)
        baseball.Players.AddPlayersRow("George", "Jones", 0.444D)

        If args.Length > 0 Then
            baseball.WriteXml(args(0))
            Console.WriteLine("Wrote " & baseball.Players.Count & " players to " & args(0))
        Else
            baseball.WriteXml(Console.Out)
            Console.WriteLine()
        End If
    End Sub

End Module
