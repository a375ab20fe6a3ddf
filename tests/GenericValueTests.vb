''' <summary>
''' apc_big, apc_small and apsmall share their public members and their digit names.
''' </summary>
Public Class GenericValueTests
    ''' <summary>
    ''' The field is typed as Object so that one theory body can drive apc_big, apc_small and
    ''' apsmall by late binding.
    ''' </summary>
    Private c As Object
    Private changes As Counter

    Private Sub Place(ByVal kind As Type, ByVal digitsInt As Integer, ByVal digitsFrac As Integer)
        c = Host(kind)
        changes = New Counter(c, "ValueChanged")
        ' The shape and MaxVal are set before any value. Each test therefore starts from the digit
        ' counts passed in and a cap of 999.99.
        c.DigitsInt = digitsInt
        c.DigitsFrac = digitsFrac
        c.MaxVal = 999.99
    End Sub

    <Theory>
    <InlineData(GetType(apc_big))>
    <InlineData(GetType(apc_small))>
    <InlineData(GetType(apsmall))>
    Public Sub SetValRaisesOnceOrSilentlyAndKeepsLimits(ByVal kind As Type)
        Place(kind, 3, 2)
        c.SetVal(123.45)
        Assert.Equal(123.45, CDbl(c.GetVal()))
        Assert.Equal(1, changes.Count)
        ' A silent set of 2000 is capped at 999.99 and raises no event.
        c.SetVal(2000, True)
        Assert.Equal(999.99, CDbl(c.GetVal()))
        Assert.Equal(1, changes.Count)
        c.SetVal(50)
        ' Raising MinVal above the current 50 pulls the value up to 100. A SetVal of 750, above a
        ' MaxVal of 500, is capped.
        c.MinVal = 100
        Assert.Equal(100.0, CDbl(c.GetVal()))
        c.MaxVal = 500
        c.SetVal(750)
        Assert.Equal(500.0, CDbl(c.GetVal()))
    End Sub

    <Theory>
    <InlineData(GetType(apc_big))>
    <InlineData(GetType(apc_small))>
    <InlineData(GetType(apsmall))>
    Public Sub EachDigitStepsUpAndDown(ByVal kind As Type)
        Place(kind, 3, 2)
        c.SetVal(123.45)
        ' The names 2, 1 and 0 are the hundreds, tens and units, and K1 and K2 are the tenths and
        ' hundredths. 1 setter event plus 10 clicks makes 11 events.
        Dim digits = {"2", "1", "0", "K1", "K2"}
        Dim after = {223.45, 133.45, 124.45, 123.55, 123.46}
        For k = 0 To 4
            Click(c, "btnU" & digits(k))
            Assert.Equal(after(k), CDbl(c.GetVal()), 6)
            Click(c, "btnD" & digits(k))
            Assert.Equal(123.45, CDbl(c.GetVal()), 6)
        Next
        Assert.Equal(11, changes.Count)
        c.MaxVal = 200
        ' 223.45 would pass the new MaxVal, so it is capped at 200.
        Click(c, "btnU2")
        Assert.Equal(200.0, CDbl(c.GetVal()))
    End Sub

    <Theory>
    <InlineData(GetType(apc_big))>
    <InlineData(GetType(apc_small))>
    <InlineData(GetType(apsmall))>
    Public Sub MinStepSnapsAndMovesAStepAClick(ByVal kind As Type)
        Place(kind, 3, 0)
        c.MinStep = 5
        c.SetVal(12)
        ' 12 is off the grid of 5, so it snaps down to 10. btnU0 then adds the step of 5 rather
        ' than 1, while btnU1 still adds 10.
        Assert.Equal(10.0, CDbl(c.GetVal()))
        Click(c, "btnU0")
        Assert.Equal(15.0, CDbl(c.GetVal()))
        Click(c, "btnU1")
        Assert.Equal(25.0, CDbl(c.GetVal()))
        c.MinStep = 1.5
        c.SetVal(4.5)
        ' 4.5 is three steps of 1.5, so it stays.
        Assert.Equal(4.5, CDbl(c.GetVal()))
    End Sub

    <Fact>
    Public Sub ApsmallFractionalMinStepKeepsGridValuesAndStepsOnce()
        Place(GetType(apsmall), 3, 2)
        c.MinStep = 0.1
        For Each v In {3.0, 0.3, 10.0}
            c.SetVal(v)
            ' Grid values such as 0.3 and 10.0 must survive the 0.1 snap exactly.
            Assert.Equal(v, CDbl(c.GetVal()))
        Next
        c.SetVal(0.0)
        For k = 1 To 6
            Click(c, "btnUK1")
        Next
        ' Six 0.1 steps from zero must give exactly 0.6.
        Assert.Equal(0.6, CDbl(c.GetVal()))
        c.MinStep = 0.01
        c.SetVal(3.0)
        Assert.Equal(3.0, CDbl(c.GetVal()))
    End Sub

    <Theory>
    <InlineData(GetType(apc_big))>
    <InlineData(GetType(apc_small))>
    Public Sub AllowOverrunWrapsAroundTheLimits(ByVal kind As Type)
        Place(kind, 3, 0)
        c.MaxVal = 100
        c.AllowOverrun = True
        c.SetVal(95)
        Click(c, "btnU1")
        ' With AllowOverrun, 95 + 10 = 105 passes 100 by 5 and wraps to 5. Then 5 - 10 wraps back
        ' to 95.
        Assert.Equal(5.0, CDbl(c.GetVal()))
        Click(c, "btnD1")
        Assert.Equal(95.0, CDbl(c.GetVal()))
    End Sub

    <Theory>
    <InlineData(GetType(apc_big))>
    <InlineData(GetType(apc_small))>
    <InlineData(GetType(apsmall))>
    Public Sub SignButtonNegatesWithinLimits(ByVal kind As Type)
        Place(kind, 3, 0)
        c.UseSign = True
        c.MinVal = -100
        c.SetVal(25)
        Click(c, "btnSign")
        Assert.Equal(-25.0, CDbl(c.GetVal()))
        Assert.Equal(2, changes.Count)
        c.MinVal = 0
        ' Raising MinVal to 0 lifts -25 to 0. Negating 30 would then give -30, which is below the
        ' limit, so the value is clamped to 0 and the sign shows +.
        Assert.Equal(0.0, CDbl(c.GetVal()))
        c.SetVal(30)
        Click(c, "btnSign")
        Assert.Equal(0.0, CDbl(c.GetVal()))
        Assert.Equal("+", Part(c, "btnSign").Text)
    End Sub

    <Theory>
    <InlineData(GetType(apc_big))>
    <InlineData(GetType(apc_small))>
    <InlineData(GetType(apsmall))>
    Public Sub HoldRepeatsOneStepAnEventATick(ByVal kind As Type)
        Place(kind, 3, 0)
        c.Speed = 20
        c.SetVal(100)
        ' Each held step adds one unit and raises one event.
        Dim steps = HeldSteps(c, changes, "btnU0")
        Assert.Equal(100.0 + steps, CDbl(c.GetVal()))
    End Sub

    <Theory>
    <InlineData(GetType(apc_big))>
    <InlineData(GetType(apc_small))>
    <InlineData(GetType(apsmall))>
    Public Sub TypedDigitIsTakenAndNonDigitWarnsAndRestores(ByVal kind As Type)
        Place(kind, 3, 0)
        c.SetVal(123)
        Type(c, "tb1", "5")
        Assert.Equal(153.0, CDbl(c.GetVal()))
        Assert.Equal(2, changes.Count)
        Assert.True(Warned(Sub() Type(c, "tb0", "z")))
        ' A rejected character restores the units digit 3 and still raises an event, which makes
        ' three.
        Assert.Equal("3", Part(c, "tb0").Text)
        Assert.Equal(153.0, CDbl(c.GetVal()))
        Assert.Equal(3, changes.Count)
        Type(c, "tb1", "")
        ' An emptied tens box counts as 0, so 153 becomes 103.
        Assert.Equal(103.0, CDbl(c.GetVal()))
        Click(c, "btnU0")
        Assert.Equal(104.0, CDbl(c.GetVal()))
    End Sub

    <Theory>
    <InlineData(GetType(apc_big))>
    <InlineData(GetType(apc_small))>
    <InlineData(GetType(apsmall))>
    Public Sub ReshapeLaysOutDigitsPointUnitAndWidth(ByVal kind As Type)
        Place(kind, 4, 2)
        c.DigitGroup = True
        Dim boxes = DirectCast(c, Control).Controls.OfType(Of TextBox)().Where(Function(b) b.Visible)
        ' Four integer digits and two fraction digits make six visible boxes.
        Assert.Equal(6, boxes.Count())
        Dim tb3 = Part(c, "tb3"), tb0 = Part(c, "tb0"), point = Part(c, "lblpoint")
        Assert.True(point.Visible)
        ' The point must sit between the units box and the tenths box.
        Assert.InRange(point.Left, tb0.Right, Part(c, "tbK1").Left)
        ' A wider gap after tb3 marks the thousands group that DigitGroup turns on.
        Assert.True(Part(c, "tb2").Left - tb3.Right > Part(c, "tb1").Left - Part(c, "tb2").Right)
        Dim last As Control = Part(c, "tbK2")
        ' apsmall is given no unit label, so its width is checked against its last digit box.
        If kind IsNot GetType(apsmall) Then
            c.ShowUnit = True
            c.UnitLabel = "V"
            last = Part(c, "lblUnit")
            Assert.True(last.Visible)
            Assert.Equal("V", last.Text)
            Assert.True(last.Left >= Part(c, "tbK2").Right)
        End If
        ' The control's width must end within 3 pixels of its last visible part.
        Assert.InRange(DirectCast(c, Control).Width, last.Right - 3, last.Right + 3)
        c.DigitsFrac = 0
        Assert.False(point.Visible)
    End Sub
End Class
