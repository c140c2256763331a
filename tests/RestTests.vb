Imports System.IO
Imports Xunit

''' <summary>042's links, and the libraries 008, 009 and 028 through their examples.</summary>
Public Class RestTests

    <Fact>
    Public Sub LinkLabelTest_EachClickStartsItsProgramAndMarksTheLinkVisited()
        ' GetTempFileName creates an empty file; the test expects every program started by a link
        ' to add one line to the file named in LAUNCHED_LOG.
        Dim log As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("LAUNCHED_LOG", log)
        Try
            Using form As New LinkLabelTest.FrmLinkLabelTest()
                form.Show()
                Dim expected As New List(Of String)
                ' Each link is paired with the line that its started program should log.
                For Each link In {New With {.Name = "lnklblCDrive", .Started = "\ "},
                                  New With {.Name = "lnklblBrirador", .Started = "IExplore http://www.publisher.example"},
                                  New With {.Name = "lnklblNotepad", .Started = "notepad "}}
                    Dim label = Find(Of LinkLabel)(form, link.Name)
                    Assert.False(label.LinkVisited)
                    ' The protected click handler is called the way a real click would call it,
                    ' using the label's first link.
                    Raise(label, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(label.Links(0)))
                    Assert.True(label.LinkVisited)
                    expected.Add(link.Started)
                    ' A program starts asynchronously, so the test polls every 50 ms for up to 10
                    ' seconds until the log has one line per link clicked.
                    Dim deadline As Date = Date.Now.AddSeconds(10)
                    Do While File.ReadAllLines(log).Length < expected.Count AndAlso Date.Now < deadline
                        Threading.Thread.Sleep(50)
                    Loop
                    ' The whole log is compared, which checks both the order of the lines and that
                    ' there are no extra lines.
                    Assert.Equal(expected, File.ReadAllLines(log))
                Next
            End Using
        Finally
            ' The variable is cleared so that later tests do not write to this log.
            Environment.SetEnvironmentVariable("LAUNCHED_LOG", Nothing)
            File.Delete(log)
        End Try
    End Sub

    <Fact>
    Public Sub BinaryTree_ExamplePrintsTheValuesInOrderWithoutTheDuplicate()
        Dim output As String = RunMain("BinaryTreeExample")
        ' Only the output's last line is checked: nine values in ascending order, with the
        ' inserted duplicate left out.
        Assert.EndsWith("In order: 11 18 28 40 44 49 71 83 97" & vbLf, output)
    End Sub

    <Fact>
    Public Sub BinaryTree_SmallerGoesLeftLargerRightAndEqualIsDropped()
        ' 5 goes left of 10 and 15 goes right; 7 is smaller than 10 and larger than 5, so it lands
        ' right of 5; the second 10 and the second 7 are dropped, leaving 7 and 15 without
        ' children.
        Dim root As New BinaryTreeLibrary.TreeNode(10)
        root.Insert(5)
        root.Insert(15)
        root.Insert(7)
        root.Insert(10)
        root.Insert(7)
        Assert.Equal(5, root.LeftNode.Data)
        Assert.Equal(7, root.LeftNode.RightNode.Data)
        Assert.Null(root.LeftNode.RightNode.LeftNode)
        Assert.Null(root.LeftNode.RightNode.RightNode)
        Assert.Equal(15, root.RightNode.Data)
        Assert.Null(root.RightNode.LeftNode)
    End Sub

    <Fact>
    Public Sub XMLWriter_WritesThePlayersAsXmlThatReadsBack()
        Dim file As String = Path.GetTempFileName()
        Try
            ' With a path argument the example writes its XML to that file; with none, RunMain
            ' passes an empty array.
            Assert.Contains("Wrote 3 players", RunMain("XMLWriterExample", args:={file}))
            Dim readBack As New XMLWriter.BaseballDataSet()
            readBack.ReadXml(file)
            Assert.Equal(3, readBack.Players.Count)
            ' Players are looked up by key; ID 3 is missing even though three players were
            ' written, so the IDs are not simply 1 to 3.
            Dim jack = readBack.Players.FindByPlayerID(1)
            Assert.Equal("Jack Smith 0.223", $"{jack.FirstName} {jack.LastName} {jack.BattingAverage}")
            Assert.Null(readBack.Players.FindByPlayerID(3))
            Assert.Contains("<FirstName>George</FirstName>", RunMain("XMLWriterExample"))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub Weather_ReportsAreSortedByCityOnePerLine()
        ' The rows are sorted by city under a header, and every line ends in a line feed because
        ' RunMain turns CRLF into LF.
        Assert.Equal("City | Temperature | Description" & vbLf & "Boston | -2 | Snow" & vbLf & "Cairo | 31 | Sunny" & vbLf &
                     "Lima | 19 | Cloudy" & vbLf & "Oslo | 5 | Rain" & vbLf, RunMain("WeatherExample"))
    End Sub

End Class
