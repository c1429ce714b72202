Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches the forms' own members and raises their events as a user's input would.
''' </summary>
Module Ui

    Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    ' A field or property of the program's classes, private ones included.
    Function Member(ByVal obj As Object, ByVal name As String) As Object
        Dim t As Type = If(TypeOf obj Is Type, obj, obj.GetType())
        Dim target As Object = If(TypeOf obj Is Type, Nothing, obj)
        Do
            Dim p As PropertyInfo = t.GetProperty(name, Hidden Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(target)
            Dim f As FieldInfo = t.GetField(name, Hidden Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(target)
            t = t.BaseType
        Loop
    End Function

    ' Calls a private method of the program's classes.
    Function Calls(ByVal obj As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return obj.GetType().GetMethod(name, Hidden).Invoke(obj, args)
    End Function

    ' Raises a control's event through its protected On... method, as Windows Forms does.
    Sub Raise(ByVal ctl As Control, ByVal onEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onEvent, Hidden).Invoke(ctl, {e})
    End Sub

    ' Each test that shows a form starts here: the palette's background workers then report to
    ' this thread's message loop, which the test runs, and not to the test framework.
    Sub UiThread()
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
    End Sub

    Function Mouse(ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer) As MouseEventArgs
        Return New MouseEventArgs(button, 1, x, y, 0)
    End Function

    ' Lets the message loop run until the condition holds or five seconds pass.
    Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim Until As Date = Now.AddSeconds(5)
        Do Until condition() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ' Runs the action and, once a window whose title starts with caption opens, clicks its button.
    ' Returns whether the window came; one that never does closes the last window after five
    ' seconds, so that no test waits for ever.
    Function Answering(ByVal caption As String, ByVal button As String, ByVal action As Action) As Boolean
        Dim Seen As Boolean = False
        Dim Clock As New Timer With {.Interval = 50}
        Dim Until As Date = Now.AddSeconds(5)
        AddHandler Clock.Tick, Sub()
                                   If Now > Until Then
                                       Clock.Stop()
                                       Application.OpenForms(Application.OpenForms.Count - 1).Close()
                                   End If
                                   For Each f As Form In Application.OpenForms
                                       If f.Text.StartsWith(caption) Then
                                           For Each b As Control In f.Controls
                                               If TypeOf b Is Button AndAlso b.Text.Replace("&", "") = button Then
                                                   Seen = True
                                                   Clock.Stop()
                                                   CType(b, Button).PerformClick()
                                                   Return
                                               End If
                                           Next
                                       End If
                                   Next
                               End Sub
        Clock.Start()
        action()
        Clock.Stop()
        Return Seen
    End Function

    ' What the control paints, as the screen would show it.
    Function Drawn(ByVal ctl As Control) As Bitmap
        Dim bmp As New Bitmap(ctl.ClientSize.Width, ctl.ClientSize.Height)
        ctl.DrawToBitmap(bmp, New Rectangle(Point.Empty, ctl.ClientSize))
        Return bmp
    End Function

    Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

End Module
