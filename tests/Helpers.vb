Imports System.IO
Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests share: running a console Main and finding a form's controls.</summary>
Public Module Helpers

    ''' <summary>Runs the named assembly's Sub Main on the given console input and returns what it printed.</summary>
    Public Function RunMain(ByVal assemblyName As String, Optional ByVal input As String = "", Optional ByVal args() As String = Nothing) As String
        Dim entry As MethodInfo = Assembly.Load(assemblyName).EntryPoint
        Dim oldOut As TextWriter = Console.Out, oldIn As TextReader = Console.In
        Dim output As New StringWriter()
        Console.SetOut(output)
        Console.SetIn(New StringReader(input))
        Try
            entry.Invoke(Nothing, If(entry.GetParameters().Length = 0, Nothing, New Object() {If(args, New String() {})}))
        Finally
            Console.SetOut(oldOut)
            Console.SetIn(oldIn)
        End Try
        Return output.ToString().Replace(vbCrLf, vbLf)
    End Function

    Private ReadOnly settingsApplied As New HashSet(Of Type)

    ''' <summary>Hands the values of the tests' App.config section for a part's settings class to that class.
    ''' In the runner's AppDomain Mono's settings provider reads System.dll's config instead of the tests'.</summary>
    Public Sub UseTestSettings(ByVal settingsType As Type)
        SyncLock settingsApplied
            If Not settingsApplied.Add(settingsType) Then Return
            Dim settings = DirectCast(settingsType.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
            Dim config As XDocument = XDocument.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
            For Each setting As XElement In config.Root.Element("applicationSettings").Element(settingsType.FullName).Elements("setting")
                settings(setting.@name) = setting.<value>.Value
            Next
        End SyncLock
    End Sub

    ''' <summary>The control of that name anywhere on the form.</summary>
    Public Function Find(Of T As Control)(ByVal form As Control, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Answers every modal window that opens while <paramref name="action"/> runs, by its button
    ''' <paramref name="answer"/> where it has one (after <paramref name="fill"/> fills it in), else by closing it, and returns their texts.</summary>
    Public Function CloseMessageBoxes(ByVal action As Action, Optional ByVal answer As String = Nothing, Optional ByVal fill As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If open.Modal Then
                        texts.Add(String.Join(vbLf, open.Controls.Cast(Of Control)().Select(Function(c) c.Text).Concat({open.Text, MessageText(open)})))
                        If fill IsNot Nothing Then fill(open)
                        Dim button As Button = AllControls(open).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = answer)
                        If button IsNot Nothing Then button.PerformClick() Else open.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return texts
    End Function

    ''' <summary>The form's client area as it stands on the screen.</summary>
    Public Function Snapshot(ByVal form As Form) As Bitmap
        form.Refresh()
        Application.DoEvents()
        Return ScreenAfterDrawing(form)
    End Function

    ''' <summary>What a CreateGraphics drawing left on screen, without repainting the form first.</summary>
    Public Function ScreenAfterDrawing(ByVal form As Form) As Bitmap
        Dim shot As New Bitmap(form.ClientSize.Width, form.ClientSize.Height)
        Using g As Graphics = Graphics.FromImage(shot)
            g.CopyFromScreen(form.PointToScreen(Point.Empty), Point.Empty, form.ClientSize)
        End Using
        Return shot
    End Function

    ''' <summary>A private field of the form, such as a part's counter that no control shows.</summary>
    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Public Function SameColor(ByVal expected As Color, ByVal actual As Color) As Boolean
        Return expected.ToArgb() = actual.ToArgb()
    End Function

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Calls a component's protected On... method, as the event's source would.</summary>
    Public Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Private Function MessageText(ByVal box As Form) As String
        Dim field As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(box)))
    End Function

End Module
