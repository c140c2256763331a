Imports System.IO
Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests share: running a console Main and finding a form's controls.</summary>
Public Module Helpers

    ''' <summary>Runs the named assembly's Sub Main on the given console input and returns what it printed.</summary>
    Public Function RunMain(ByVal assemblyName As String, Optional ByVal input As String = "") As String
        Dim entry As MethodInfo = Assembly.Load(assemblyName).EntryPoint
        Dim oldOut As TextWriter = Console.Out, oldIn As TextReader = Console.In
        Dim output As New StringWriter()
        Console.SetOut(output)
        Console.SetIn(New StringReader(input))
        Try
            entry.Invoke(Nothing, If(entry.GetParameters().Length = 0, Nothing, New Object() {New String() {}}))
        Finally
            Console.SetOut(oldOut)
            Console.SetIn(oldIn)
        End Try
        Return output.ToString().Replace(vbCrLf, vbLf)
    End Function

    ''' <summary>The control of that name anywhere on the form.</summary>
    Public Function Find(Of T As Control)(ByVal form As Control, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Closes every message box that opens while <paramref name="action"/> runs and returns their texts.</summary>
    Public Function CloseMessageBoxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If open.Modal Then
                        texts.Add(String.Join(vbLf, open.Controls.Cast(Of Control)().Select(Function(c) c.Text).Concat({open.Text, MessageText(open)})))
                        open.Close()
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

    Private Function MessageText(ByVal box As Form) As String
        Dim field As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(box)))
    End Function

End Module
