Imports System.IO
Imports Xunit

''' <summary>The parts that read data files and art from their folder (here the tests' output folder).</summary>
Public Class DataTests

    Public Sub New()
        ' xUnit runs this before every test. It makes relative paths such as "images/Logo.gif",
        ' and the data files the forms open, resolve against the test output folder.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
    End Sub

    <Fact>
    Public Sub XmlReaderTest_ShowsArticleNodesIndented()
        Using form As New XmlReaderTest.FrmXmlReaderTest()
            form.Show()
            ' The output is split on vbNewLine. Each nesting level adds one tab, so a text node
            ' sits one tab deeper than its element.
            Dim lines() As String = Find(Of TextBox)(form, "txtOutput").Text.Split({vbNewLine}, StringSplitOptions.None)
            Assert.Equal("<?xml version=""1.0""?>", lines(0))
            Assert.Equal("<!-- An article for the reader to walk through -->", lines(1))
            Assert.Equal("<article>", lines(2))
            Assert.Equal(vbTab & "<title>", lines(3))
            Assert.Equal(vbTab & vbTab & "Simple XML", lines(4))
            Assert.Equal(vbTab & vbTab & "<firstName>", lines(10))
            Assert.Equal(vbTab & vbTab & vbTab & "Ann", lines(11))
            ' The content block is found by its text instead of by a fixed line, and the five
            ' lines after it are compared.
            Dim content As Integer = Array.IndexOf(lines, vbTab & "<content>")
            ' The empty element shows as a lone "<br>" with no closing tag, while the text around
            ' it stays at the same depth.
            Assert.Equal({vbTab & vbTab & "An element may be empty:", vbTab & vbTab & "<br>", vbTab & vbTab & "and still count.",
                          vbTab & "</content>", "</article>"}, lines.Skip(content + 1).Take(5))
        End Using
    End Sub

    <Fact>
    Public Sub ValidationTest_BookIsValidFailIsNotAndBookIsValidAgain()
        Using form As New ValidationTest.FrmValidationTest()
            form.Show()
            Dim files = Find(Of ComboBox)(form, "cboFiles"), console = Find(Of Label)(form, "lblConsole")
            ' SelectedItem names one of the listed files. The message in lblConsole says whether
            ' that file passed validation.
            files.SelectedItem = "book.xml"
            Find(Of Button)(form, "btnValidate").PerformClick()
            Assert.Equal("Document is valid", console.Text)
            files.SelectedItem = "fail.xml"
            Find(Of Button)(form, "btnValidate").PerformClick()
            Assert.NotEqual("Document is valid", console.Text)
            ' The failure message for fail.xml is expected to name the title element.
            Assert.Contains("title", console.Text)
            Dim broken As String = Path.GetTempFileName()
            ' This temp file holds a document that stops part-way, to check input that is not
            ' well-formed.
            File.WriteAllText(broken, "<booklist><book>")         ' typed in, and cut off
            ' Setting Text, rather than SelectedItem, gives the form a path that is not in its
            ' list.
            files.Text = broken
            Find(Of Button)(form, "btnValidate").PerformClick()
            ' The file is deleted right after the click, once validation has read it.
            File.Delete(broken)
            Assert.NotEqual("Document is valid", console.Text)
            ' book.xml passes again afterwards, so an earlier failure does not carry over to the
            ' next validation.
            files.SelectedItem = "book.xml"
            Find(Of Button)(form, "btnValidate").PerformClick()
            Assert.Equal("Document is valid", console.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ListViewTest_BrowsesIntoAFolderAndUpAgain()
        Dim start As String = Directory.GetCurrentDirectory()
        Using form As New ListViewTest.FrmListViewTest()
            form.Show()
            Dim browser = Find(Of ListView)(form, "lvwBrowser"), display = Find(Of Label)(form, "lblDisplay")
            Dim items = Function() browser.Items.Cast(Of ListViewItem)().ToList()
            ' The form starts in the current directory, which the constructor set.
            Assert.Equal(start, display.Text)
            Assert.Equal("Go Up One Level", items()(0).Text)
            ' ImageIndex 0 marks folders and 1 marks files.
            Assert.Equal(0, items().First(Function(i) i.Text = "images").ImageIndex)
            Assert.Equal(1, items().First(Function(i) i.Text = "ListViewTest.exe").ImageIndex)

            items().First(Function(i) i.Text = "images").Selected = True
            ' An item is selected and then Raise is given the name OnClick; the test expects this
            ' to browse into that item.
            Raise(browser, "OnClick", EventArgs.Empty)
            Assert.Equal("Go Up One Level", items()(0).Text)
            ' folder.bmp and file.bmp are ordinary files inside images, so both use image 1.
            Assert.Equal(1, items().First(Function(i) i.Text = "folder.bmp").ImageIndex)
            Assert.Equal(1, items().First(Function(i) i.Text = "file.bmp").ImageIndex)
            Assert.True(Directory.Exists(display.Text))
            Assert.Equal(Path.Combine(start, "images"), display.Text)

            ' Item 0 is always "Go Up One Level", so clicking it moves to the parent folder.
            items()(0).Selected = True
            Raise(browser, "OnClick", EventArgs.Empty)
            Assert.Equal(start, display.Text)
            Assert.Contains("images", items().Select(Function(i) i.Text))

            ' The start path is split on "/". For example, "/home/u/bin" gives three levels, and
            ' three clicks up reach "/". The start must be at least two levels deep for levels(1)
            ' to exist.
            Dim levels() As String = start.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            For Each level As String In levels                  ' up to the root, then into the start's first folder
                items()(0).Selected = True
                Raise(browser, "OnClick", EventArgs.Empty)
            Next
            Assert.Equal("/", display.Text)
            ' From the root the test goes into the first folder of the start path and expects the
            ' second one to be listed there.
            items().First(Function(i) i.Text = levels(0)).Selected = True
            Raise(browser, "OnClick", EventArgs.Empty)
            Assert.Equal("/" & levels(0), display.Text)
            Assert.Contains(levels(1), items().Select(Function(i) i.Text))
        End Using
    End Sub

    <Fact>
    Public Sub XmlDom_ShowsLetterAsATree()
        Using form As New XmlDom.FrmXmlDom()
            form.Show()
            ' The tree has a single root node named after the file. Its children are the XML
            ' declaration and the letter element.
            Dim root As TreeNode = Assert.Single(Find(Of TreeView)(form, "treeXml").Nodes.Cast(Of TreeNode)())
            Dim texts = Function(node As TreeNode) node.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
            Assert.Equal("letter.xml", root.Text)
            Assert.Equal({"XmlDeclaration", "letter"}, texts(root))
            Dim letter As TreeNode = root.Nodes(1)
            Assert.Equal({"contact", "salutation", "paragraph", "closing", "signature"}, texts(letter))
            ' Under contact come name, address and flag. Text nodes appear as children of their
            ' element, so "Jane Doe" is under name.
            Assert.Equal({"name", "address", "flag"}, texts(letter.Nodes(0)))
            Assert.Equal({"Jane Doe"}, texts(letter.Nodes(0).Nodes(0)))
            Assert.Equal({"Dear Sir:"}, texts(letter.Nodes(1)))
        End Using
    End Sub

    <Fact>
    Public Sub LogoAnimator_EachTickShowsTheNextFrameAndWrapsAfter29()
        Using form As New LogoAnimator.FrmLogoAnimator()
            form.Show()
            ' The timer is switched off so that only the ticks raised below advance the frames.
            Dim timer = DirectCast(Field(form, "_timer"), Timer)
            timer.Enabled = False
            Dim images = DirectCast(Field(form, "images"), Image())
            Dim logo = Find(Of PictureBox)(form, "picLogo")
            Assert.Same(images(0), logo.Image)
            Assert.Equal(New Size(160, 80), logo.Size)
            ' Tick n (counting from 1) shows images((n - 1) Mod 30). The first tick therefore
            ' shows frame 0 again, and tick 30 shows frame 29.
            For frame As Integer = 0 To 29
                Raise(timer, "OnTick", EventArgs.Empty)
                Assert.Same(images(frame), logo.Image)
            Next
            ' Tick 31 wraps around to frame 0.
            Raise(timer, "OnTick", EventArgs.Empty)
            Assert.Same(images(0), logo.Image)
            ' All 30 frames must be distinct Image objects.
            Assert.Equal(30, images.Distinct().Count())
        End Using
    End Sub

    <Fact>
    Public Sub PictureBoxTest_ClicksCycleTheThreeImages()
        Using form As New PictureBoxTest.FrmPictureBoxTest()
            form.Show()
            Dim picture = Find(Of PictureBox)(form, "picImage")
            Dim shown As New List(Of Image)
            ' Clicks 0 to 3 set imageNum to 0, 1, 2 and 0.
            For click As Integer = 0 To 3
                Find(Of Button)(form, "btnNext").PerformClick()
                Assert.Equal(click Mod 3, CInt(Field(form, "imageNum")))
                Assert.Equal(New Size(304, 247), picture.Image.Size)
                ' The fourth click shows image 0 again, yet as a different Image object than the
                ' first click's. Each click therefore puts a fresh image in the picture box.
                Assert.DoesNotContain(picture.Image, shown)
                shown.Add(picture.Image)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RollDice_ARollGivesEachDieAnImage()
        Using form As New RollDice.FrmRollDice()
            form.Show()
            Find(Of Button)(form, "btnRoll").PerformClick()
            ' The four picture boxes, picDie1 to picDie4, each receive a 53 by 53 die face.
            For die As Integer = 1 To 4
                Assert.Equal(New Size(53, 53), Find(Of PictureBox)(form, "picDie" & die).Image.Size)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DisplayLogo_TooLargeIsRefusedAndASmallerSizeDraws()
        Using form As New DisplayLogo.FrmDisplayLogo()
            form.Show()
            ' DoEvents lets the form finish loading before its text boxes are changed.
            Application.DoEvents()
            Find(Of TextBox)(form, "widthTextBox").Text = ""
            ' An empty width is not a whole number, so one message box refuses it.
            Assert.Contains(" Height and Width must be whole numbers", Assert.Single(CloseMessageBoxes(Sub() Find(Of Button)(form, "btnSet").PerformClick())))
            ' A width of 376 is refused as too large, with height 100 taken as within range.
            Find(Of TextBox)(form, "widthTextBox").Text = "376"
            Find(Of TextBox)(form, "heightTextBox").Text = "100"
            Dim texts = CloseMessageBoxes(Sub() Find(Of Button)(form, "btnSet").PerformClick())
            Assert.Contains(" Height or Width too large", Assert.Single(texts))
            Find(Of TextBox)(form, "widthTextBox").Text = "100"
            Find(Of TextBox)(form, "heightTextBox").Text = "50"
            Find(Of Button)(form, "btnSet").PerformClick()
            Using shot As Bitmap = ScreenAfterDrawing(form), logo As New Bitmap("images/Logo.gif")
                ' Pixel (50, 30) falls inside the 100 by 50 area, so it must match the logo's own
                ' first pixel.
                Assert.True(SameColor(logo.GetPixel(0, 0), shot.GetPixel(50, 30)))    ' the blank logo
                ' Pixel (200, 100) lies outside the drawn logo and shows the form's background.
                Assert.True(SameColor(form.BackColor, shot.GetPixel(200, 100)))       ' beyond its size
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RollTwelveDice_EachRollAddsTwelveAndPercentagesAgree()
        Using form As New RollTwelveDice.FrmRollTwelveDice()
            form.Show()
            ' The counts add up across rolls: after roll 1 there are 12 dice in total, and after
            ' roll 2 there are 24.
            For roll As Integer = 1 To 2
                Find(Of Button)(form, "btnRoll").PerformClick()
                ' Skip(1) drops the header line. Each remaining row splits on tabs into face,
                ' frequency and percentage.
                Dim rows = Find(Of TextBox)(form, "txtDisplay").Text.Split({vbNewLine}, StringSplitOptions.RemoveEmptyEntries).Skip(1).
                    Select(Function(row) row.Split({vbTab}, StringSplitOptions.RemoveEmptyEntries)).ToList()
                Assert.Equal({"1", "2", "3", "4", "5", "6"}, rows.Select(Function(r) r(0)))
                Dim total As Integer = 12 * roll
                Assert.Equal(total, rows.Sum(Function(r) CInt(r(1))))
                ' Each percentage is the frequency over the running total. For example, 5 of 24 is
                ' formatted as 5/24 with {0:P}.
                Assert.All(rows, Sub(r) Assert.Equal(String.Format("{0:P}", CInt(r(1)) / total), r(2)))
                Assert.Equal(New Size(53, 53), Find(Of PictureBox)(form, "picDie12").Image.Size)
            Next
        End Using
    End Sub

End Class
