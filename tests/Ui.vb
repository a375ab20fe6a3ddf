<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives a control as a host and its user do: on a shown Form, through its own buttons and boxes.
''' </summary>
Public Module Ui
    Public Function Host(ByVal type As Type) As Control
        For Each old As Form In Application.OpenForms.Cast(Of Form).ToList()
            old.Close()
        Next
        Dim ctl As Control = Activator.CreateInstance(type)
        Dim window As New Form With {.ClientSize = New Size(ctl.Width + 20, ctl.Height + 20)}
        window.Controls.Add(ctl)
        window.Show()
        Application.DoEvents()
        Return ctl
    End Function

    Public Function Part(ByVal ctl As Control, ByVal name As String) As Control
        Return ctl.Controls.Find(name, True)(0)
    End Function

    Public Sub Click(ByVal ctl As Control, ByVal name As String)
        CType(Part(ctl, name), Button).PerformClick()
    End Sub

    Public Sub Type(ByVal ctl As Control, ByVal name As String, ByVal text As String)
        Part(ctl, name).Text = text
    End Sub

    ''' <summary>
    ''' Runs act and closes the "Attention!!!" message it opens, if any; True when it came.
    ''' </summary>
    Public Function Warned(ByVal act As Action) As Boolean
        Dim seen As Boolean = False
        Dim watch As New Timer With {.Interval = 20}
        AddHandler watch.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Text = "Attention!!!" Then seen = True : f.Close()
                                   Next
                               End Sub
        watch.Start()
        act()
        watch.Stop()
        Return seen
    End Function

    ''' <summary>
    ''' Presses the button, pumps messages for ms while its timer ticks, then lets go: "OnMouseUp",
    ''' "OnMouseLeave" (slides off), or "" (still held).
    ''' </summary>
    Public Sub Hold(ByVal ctl As Control, ByVal name As String, ByVal ms As Integer, Optional ByVal release As String = "OnMouseUp")
        Dim b As Control = Part(ctl, name)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)
        Raise(b, "OnMouseDown", e)
        Pump(ms)
        If release <> "" Then Raise(b, release, e)
    End Sub

    ''' <summary>
    ''' Holds the button for 500 ms, checks that it repeated and that it stopped once let go, and
    ''' returns the number of change events raised meanwhile.
    ''' </summary>
    Public Function HeldSteps(ByVal ctl As Control, ByVal changes As Counter, ByVal name As String, Optional ByVal release As String = "OnMouseUp") As Integer
        Dim before = changes.Count
        Hold(ctl, name, 500, release)
        Dim steps = changes.Count - before
        Assert.InRange(steps, 3, 25)
        Pump(150)
        Assert.Equal(before + steps, changes.Count)
        Return steps
    End Function

    Private Sub Raise(ByVal b As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(b, New Object() {e})
    End Sub

    Public Sub Pump(ByVal ms As Integer)
        Dim clock = Diagnostics.Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(2)
        End While
    End Sub
End Module

''' <summary>
''' Counts one of a control's change events.
''' </summary>
Public Class Counter
    Public Count As Integer

    Public Sub New(ByVal ctl As Object, ByVal eventName As String)
        Dim info = ctl.GetType().GetEvent(eventName)
        info.AddEventHandler(ctl, [Delegate].CreateDelegate(info.EventHandlerType, Me, "Add"))
    End Sub

    Public Sub Add()
        Count += 1
    End Sub
End Class
