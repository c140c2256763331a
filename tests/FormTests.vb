Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>The forms that needed only the build: each is shown, its controls found by name and used.</summary>
Public Class FormTests

    <Fact>
    Public Sub DrawArcs_PaintsTheArcsAndPies()
        Using form As New DrawArcs.FrmDrawArcs()
            form.Show()
            Using shot As Bitmap = Snapshot(form)
                ' The pixel coordinates are in form client space. Each one lands on a part of a
                ' shape that has only one expected colour.
                Assert.True(SameColor(Color.Firebrick, shot.GetPixel(20, 35)))       ' first rectangle's top, off the circle
                Assert.True(SameColor(Color.DarkBlue, shot.GetPixel(55, 140)))       ' the whole flattened pie
                ' This and the next three pixels check that the pies are filled only in the
                ' quarter they span.
                Assert.True(SameColor(Color.DarkBlue, shot.GetPixel(125, 130)))      ' upper-left quarter filled
                Assert.False(SameColor(Color.DarkBlue, shot.GetPixel(160, 150)))     ' the rest of it empty
                Assert.True(SameColor(Color.DarkBlue, shot.GetPixel(205, 130)))
                Assert.False(SameColor(Color.DarkBlue, shot.GetPixel(240, 148)))     ' lower-right quarter open
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub UnicodeDemonstration_ShowsTheGreetingsInTheirScripts()
        Using form As New UnicodeDemonstration.FrmUnicodeDemo()
            form.Show()
            ' The label texts must match these strings character for character.
            Assert.Equal("Unicode へょぅこそ!", Find(Of Label)(form, "lblJapanese").Text)
            Assert.Equal("Добро пожаловатъ в Unicode!", Find(Of Label)(form, "lblRussian").Text)
            Assert.Equal("欢迎使用 Unicode!", Find(Of Label)(form, "lblChinese").Text)
        End Using
    End Sub

    <Fact>
    Public Sub StaticCharMethods_AnalyzesTheCharacterAndIgnoresEmptyInput()
        Using form As New StaticCharMethods.SharedCharMethods()
            form.Show()
            Dim input = Find(Of TextBox)(form, "txtInput"), output = Find(Of TextBox)(form, "txtOutput")
            input.Text = "a"
            Find(Of Button)(form, "btnAnalyze").PerformClick()
            ' For "a" the analysis begins with digit False and letter True, includes the uppercase
            ' "A" and ends with symbol False.
            Assert.StartsWith("is digit: False" & vbCrLf & "is letter: True" & vbCrLf, output.Text)
            Assert.Contains("to uppercase: A", output.Text)
            Assert.EndsWith("is symbol: False", output.Text)
            ' Empty input leaves the previous analysis in place, so "to uppercase: A" is still
            ' shown.
            input.Text = ""
            Find(Of Button)(form, "btnAnalyze").PerformClick()
            Assert.Contains("to uppercase: A", output.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ComboBoxTest_DrawsTheChosenShape()
        Using form As New ComboBoxTest.FrmComboBoxTest()
            form.Show()
            Dim shapes = Find(Of ComboBox)(form, "cboImage")
            shapes.SelectedIndex = 5                                         ' Filled Square, still there once the form repaints
            ' Snapshot is taken here, and the existing comment expects the square to survive a
            ' repaint.
            Using shot As Bitmap = Snapshot(form)
                Assert.True(SameColor(Color.DarkRed, shot.GetPixel(125, 125)))
                Assert.True(SameColor(Color.DarkRed, shot.GetPixel(190, 190)))
            End Using
            shapes.SelectedIndex = 0                                         ' Circle: its outline, not its centre
            ' For the circle the test uses ScreenAfterDrawing. A point on the outline is dark red,
            ' while the centre keeps the white background.
            Using shot As Bitmap = ScreenAfterDrawing(form)
                Assert.True(SameColor(Color.DarkRed, shot.GetPixel(50, 125)))
                Assert.True(SameColor(Color.White, shot.GetPixel(125, 125)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CheckBoxTest_BoldThenItalicThenBoldAgain()
        Using form As New CheckBoxTest.FrmCheckBoxTest()
            form.Show()
            Dim output = Find(Of Label)(form, "lblOutput")
            Find(Of CheckBox)(form, "chkBold").Checked = True
            ' Each check box toggles its own style flag, so Bold and Italic combine and clearing
            ' Bold leaves Italic alone.
            Assert.Equal(FontStyle.Bold, output.Font.Style)
            Find(Of CheckBox)(form, "chkItalic").Checked = True
            Assert.Equal(FontStyle.Bold Or FontStyle.Italic, output.Font.Style)
            Find(Of CheckBox)(form, "chkBold").Checked = False
            Assert.Equal(FontStyle.Italic, output.Font.Style)
        End Using
    End Sub

    <Fact>
    Public Sub ShowColorsComplex_PicksBackgroundAndTextColours()
        Using form As New ShowColorsComplex.FrmShowColorsComplex()
            form.Show()
            ' colorChooser is a Shared non-public field, so reflection reads it with a Nothing
            ' instance. Setting its Color beforehand decides what the dialog returns.
            Dim dialog = DirectCast(GetType(ShowColorsComplex.FrmShowColorsComplex).GetField("colorChooser", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ColorDialog)
            Dim background = Find(Of Button)(form, "btnBackgroundColor"), text = Find(Of Button)(form, "btnTextColor")
            dialog.Color = Color.Red
            ' CloseMessageBoxes answers the colour dialog with the button named in its second
            ' argument.
            CloseMessageBoxes(Sub() background.PerformClick(), "OK")
            Assert.Equal(Color.Red.ToArgb(), form.BackColor.ToArgb())
            dialog.Color = Color.Blue
            CloseMessageBoxes(Sub() text.PerformClick(), "OK")
            Assert.Equal(Color.Blue.ToArgb(), text.ForeColor.ToArgb())
            ' The text colour is applied to the foreground of both buttons.
            Assert.Equal(Color.Blue.ToArgb(), background.ForeColor.ToArgb())
            dialog.Color = Color.Green
            ' Cancel keeps the earlier red background even though the dialog's colour was changed
            ' to green.
            CloseMessageBoxes(Sub() background.PerformClick(), "Cancel")
            Assert.Equal(Color.Red.ToArgb(), form.BackColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub KeyDemo_ReportsTheKeyAndBlanksOnKeyUp()
        Using form As New KeyDemo.FrmKeyDemo()
            form.Show()
            Dim info = Find(Of Label)(form, "lblKeyInfo"), character = Find(Of Label)(form, "lblChar")
            ' The modifier keys are combined into the key data and the character arrives by a
            ' separate KeyPress. Together they fill both labels.
            Raise(form, "OnKeyDown", New KeyEventArgs(Keys.A Or Keys.Shift Or Keys.Control))
            Raise(form, "OnKeyPress", New KeyPressEventArgs("A"c))
            Assert.Equal("Key pressed: A", character.Text)
            Assert.Equal("Alt: No" & vbNewLine & "Shift: Yes" & vbNewLine & "Control: Yes" & vbNewLine &
                         "KeyCode: A" & vbNewLine & "KeyData: A, Shift, Control" & vbNewLine &
                         "KeyValue: " & New KeyEventArgs(Keys.A Or Keys.Shift Or Keys.Control).KeyValue, info.Text)
            ' Keys.Menu is the Alt key itself, sent with the Alt modifier.
            Raise(form, "OnKeyDown", New KeyEventArgs(Keys.Menu Or Keys.Alt))
            Assert.StartsWith("Alt: Yes" & vbNewLine & "Shift: No" & vbNewLine & "Control: No", info.Text)
            ' A key-up clears both labels.
            Raise(form, "OnKeyUp", New KeyEventArgs(Keys.Menu))
            Assert.Equal("", info.Text)
            Assert.Equal("", character.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ShowColors_ColourNameAndArgbValueChangeThePainting()
        Using form As New ShowColors.FrmShowColors()
            form.Show()
            ' Samples the strip where the colour's name is painted. Range(40, 160) gives x from 40
            ' to 199 and Range(5, 14) gives y from 5 to 18. The joined ARGB values let two
            ' paintings be compared as strings.
            Dim caption = Function()                                ' the strip above the rectangles, where the colour's name is
                              Using shot As Bitmap = Snapshot(form)
                                  Return String.Join(",", From x In Enumerable.Range(40, 160) From y In Enumerable.Range(5, 14) Select shot.GetPixel(x, y).ToArgb())
                              End Using
                          End Function
            Dim wheat As String = caption()
            Find(Of TextBox)(form, "txtColorName").Text = "Red"
            Find(Of Button)(form, "btnColorName").PerformClick()
            ' The caption has to change once the colour name is set to Red.
            Assert.NotEqual(wheat, caption())
            ' Alpha 255 with red 0, green 255 and blue 0 makes opaque Lime.
            For Each component In {"txtAlpha", "txtRed", "txtBlue"}
                Find(Of TextBox)(form, component).Text = If(component = "txtAlpha", "255", "0")
            Next
            Find(Of TextBox)(form, "txtGreen").Text = "255"
            Find(Of Button)(form, "btnColorValue").PerformClick()
            Using shot As Bitmap = Snapshot(form)
                Assert.True(SameColor(Color.Red, shot.GetPixel(50, 25)))        ' background rectangle alone
                Assert.True(SameColor(Color.Lime, shot.GetPixel(200, 150)))     ' front rectangle, opaque now
                Assert.True(SameColor(Color.Lime, shot.GetPixel(100, 100)))     ' and over the background
            End Using
            Find(Of TextBox)(form, "txtAlpha").Text = ""
            ' An empty alpha is refused with one message box, and the painting keeps the last
            ' valid colour, as checked below.
            Assert.Contains("whole numbers from 0 to 255", Assert.Single(CloseMessageBoxes(Sub() Find(Of Button)(form, "btnColorValue").PerformClick())))
            Using shot As Bitmap = Snapshot(form)
                Assert.True(SameColor(Color.Lime, shot.GetPixel(200, 150)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SortArray_SortIsEnabledOnlyAfterCreateAndSortsTheCreatedList()
        Using form As New SortArray.FrmSortTest()
            form.Show()
            Dim sort = Find(Of Button)(form, "btnSort")
            ' Sort is disabled until Create has made a list.
            Assert.False(sort.Enabled)
            Find(Of Button)(form, "btnCreate").PerformClick()
            Assert.True(sort.Enabled)
            ' The original list holds one value per line, ten values in all.
            Dim created = Find(Of TextBox)(form, "txtOriginal").Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(v) CInt(v)).ToList()
            Assert.Equal(10, created.Count)
            sort.PerformClick()
            Dim sorted = Find(Of TextBox)(form, "txtSorted").Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(v) CInt(v))
            Assert.Equal(created.OrderBy(Function(v) v), sorted)
            ' Sort turns itself off again once the list is sorted.
            Assert.False(sort.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TreeViewDirectoryStructure_ShowsTheFolderTreeAndReportsABadPath()
        ' A random folder under the temp path keeps each run separate. It holds a with a1 inside,
        ' and b.
        Dim root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(root, "a", "a1"))
        Directory.CreateDirectory(Path.Combine(root, "b"))
        ' There are 21 segments of 200 characters joined by 20 slashes, 4220 characters in all,
        ' nested under b.
        Dim deep As String = String.Join("/", Enumerable.Repeat(New String("d"c, 200), 21))   ' deeper than a path may be named
        ' mkdir -p is run as a separate process to build the whole chain in one call, and the test
        ' waits for it to finish.
        Process.Start("mkdir", "-p " & Path.Combine(root, "b", deep)).WaitForExit()
        Try
            Using form As New TreeViewDirectoryStructureTest.FrmTreeViewDirectoryStructure()
                form.Show()
                Dim tree = Find(Of TreeView)(form, "treDirectory")
                Find(Of TextBox)(form, "txtInput").Text = root
                Find(Of Button)(form, "btnEnter").PerformClick()
                Dim top As TreeNode = Assert.Single(tree.Nodes.Cast(Of TreeNode)())
                Assert.Equal(root, top.Text)
                Assert.Equal({"a", "b"}, top.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).OrderBy(Function(t) t))
                Assert.Equal("a1", Assert.Single(top.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "a").Nodes.Cast(Of TreeNode)()).Text)
                Dim node As TreeNode = top.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "b")
                ' The first child is followed down to the deepest node the form added. That node
                ' is expected to read "Cannot be read" instead of a folder name.
                Do While node.Nodes.Count > 0
                    node = node.Nodes(0)
                Loop
                Assert.Equal("Cannot be read", node.Text)

                Find(Of TextBox)(form, "txtInput").Text = Path.Combine(root, "none")
                ' A missing folder gives one message naming the path, and the tree is left empty.
                Dim texts = CloseMessageBoxes(Sub() Find(Of Button)(form, "btnEnter").PerformClick())
                Assert.Contains(Path.Combine(root, "none") & " could not be found.", Assert.Single(texts))
                Assert.Empty(tree.Nodes)
            End Using
        Finally
            ' The Finally block removes the temp tree even when an assertion fails, deep chain
            ' included.
            Process.Start("rm", "-rf " & root).WaitForExit()
        End Try
    End Sub

End Class
