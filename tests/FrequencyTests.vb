''' <summary>
''' apc_freq and apfreq_v2 share their public members and their digit names.
''' </summary>
Public Class FrequencyTests
    ''' <summary>
    ''' The field is typed as Object so that each theory body reaches the members of apc_freq and
    ''' apfreq_v2 by late binding. Place sets the field and its freqchange counter before any use.
    ''' </summary>
    Private c As Object
    Private changes As Counter

    Private Sub Place(ByVal kind As Type)
        c = Host(kind)
        changes = New Counter(c, "freqchange")
    End Sub

    <Theory>
    <InlineData(GetType(apc_freq))>
    <InlineData(GetType(apfreq_v2))>
    Public Sub SetValRaisesOnceOrSilentlyAndKeepsLimits(ByVal kind As Type)
        Place(kind)
        c.SetVal(123456.789)
        Assert.Equal(123456.789, CDbl(c.GetVal()))
        Assert.Equal(1, changes.Count)
        c.SetVal(5.0, True)
        ' The silent set of 5.0 comes back as 1000.0, the lower limit of a fresh control, and
        ' raises no event.
        Assert.Equal(1000.0, CDbl(c.GetVal()))
        Assert.Equal(1, changes.Count)
        ' 3e10 is capped at 2e10. A lower maxfreq then pulls the current value down, and a minfreq
        ' above it pushes the value up to 2e6.
        c.SetVal(30000000000.0)
        Assert.Equal(20000000000.0, CDbl(c.GetVal()))
        c.maxfreq = 1000000.0
        Assert.Equal(1000000.0, CDbl(c.GetVal()))
        c.minfreq = 2000000.0
        Assert.Equal(2000000.0, CDbl(c.GetVal()))
    End Sub

    <Theory>
    <InlineData(GetType(apc_freq))>
    <InlineData(GetType(apfreq_v2))>
    Public Sub EachDigitStepsUpAndDown(ByVal kind As Type)
        Place(kind)
        c.SetVal(123456.789)
        For Each digit In {"8", "5", "0", "K1", "K3"}
            ' Plain names weigh positive powers of ten and K names negative ones, so 8 weighs 1e8
            ' and K3 weighs 0.001. Results are compared to six decimals.
            Dim weight = If(digit.StartsWith("K"), 10 ^ -CInt(digit.Substring(1)), 10 ^ CInt(digit))
            Click(c, "btnU" & digit)
            Assert.Equal(123456.789 + weight, CDbl(c.GetVal()), 6)
            Click(c, "btnD" & digit)
            Assert.Equal(123456.789, CDbl(c.GetVal()), 6)
        Next
        ' One SetVal event plus ten clicks gives 11.
        Assert.Equal(11, changes.Count)
    End Sub

    <Theory>
    <InlineData(GetType(apc_freq))>
    <InlineData(GetType(apfreq_v2))>
    Public Sub MinStepSnapsAndMovesAStepAClick(ByVal kind As Type)
        Place(kind)
        c.MinStep = 10
        c.SetVal(100000.0)
        Assert.Equal(100000.0, CDbl(c.GetVal()))
        ' With MinStep at 10, btnU0 adds 10 rather than 1, and btnU2 adds 100.
        Click(c, "btnU0")
        Assert.Equal(100010.0, CDbl(c.GetVal()))
        Click(c, "btnU2")
        Assert.Equal(100110.0, CDbl(c.GetVal()))
        c.MinStep = 25
        c.SetVal(1035.0)
        ' 1035 is not a multiple of 25, so it snaps down to 1025 (41 × 25). 1003.5 is 669 × 1.5,
        ' so it stays.
        Assert.Equal(1025.0, CDbl(c.GetVal()))
        c.MinStep = 1.5
        c.SetVal(1003.5)
        Assert.Equal(1003.5, CDbl(c.GetVal()))
    End Sub

    <Fact>
    Public Sub ApfreqV2FractionalMinStepKeepsGridValuesAndStepsOnce()
        Place(GetType(apfreq_v2))
        c.MinStep = 0.1
        c.SetVal(1000.3)
        Assert.Equal(1000.3, CDbl(c.GetVal()))
        c.SetVal(1000.0)
        For k = 1 To 3
            ' Three 0.1 steps from 1000.0 must land exactly on 1000.3, with no floating-point
            ' drift.
            Click(c, "btnUK1")
        Next
        Assert.Equal(1000.3, CDbl(c.GetVal()))
        c.MinStep = 0.4
        c.SetVal(2000.0)
        ' 2000.0 is 5000 steps of 0.4, so it must not snap.
        Assert.Equal(2000.0, CDbl(c.GetVal()))
    End Sub

    <Theory>
    <InlineData(GetType(apc_freq))>
    <InlineData(GetType(apfreq_v2))>
    Public Sub FreshControlShowsItsValueAndReshapeKeepsItInSync(ByVal kind As Type)
        Place(kind)
        Assert.Equal(1000.0, CDbl(c.GetVal()))
        ' The up step from the starting value of 1000.0 gives 1001.0, which shows that a new
        ' control's digits already match its value.
        Click(c, "btnU0")
        Assert.Equal(1001.0, CDbl(c.GetVal()))
        c.SetVal(123456.789, True)
        c.DigitsFrac = 1
        c.DigitsInt = 4
        ' Reshaped to four integer digits and one fraction digit, 123456.789 shows 3 in the
        ' thousands box and 7 in the tenths box.
        Assert.Equal("3", Part(c, "tb3").Text)
        Assert.Equal("7", Part(c, "tbK1").Text)
    End Sub

    <Theory>
    <InlineData(GetType(apc_freq))>
    <InlineData(GetType(apfreq_v2))>
    Public Sub HoldRepeatsOneStepAnEventATick(ByVal kind As Type)
        Place(kind)
        c.speed = 20
        c.SetVal(1999.0)
        Dim steps = HeldSteps(c, changes, "btnU0")
        Assert.Equal(1999.0 + steps, CDbl(c.GetVal()))
    End Sub

    <Theory>
    <InlineData(GetType(apc_freq))>
    <InlineData(GetType(apfreq_v2))>
    Public Sub TypedDigitIsTakenAndNonDigitWarnsAndRestores(ByVal kind As Type)
        Place(kind)
        c.SetVal(123456.789)
        Type(c, "tb3", "9")
        Assert.Equal(129456.789, CDbl(c.GetVal()))
        Assert.Equal(2, changes.Count)
        Assert.True(Warned(Sub() Type(c, "tbK2", "#")))
        ' A rejected character restores the digit's previous 8 and still raises an event, which
        ' makes three.
        Assert.Equal("8", Part(c, "tbK2").Text)
        Assert.Equal(3, changes.Count)
        Type(c, "tb4", "")
        ' An emptied ten-thousands box counts as 0, so 129456.789 becomes 109456.789.
        Assert.Equal(109456.789, CDbl(c.GetVal()))
        Click(c, "btnU0")
        Assert.Equal(109457.789, CDbl(c.GetVal()), 6)
    End Sub

    <Theory>
    <InlineData(GetType(apc_freq))>
    <InlineData(GetType(apfreq_v2))>
    Public Sub ReshapeShowsDigitsGroupsUnitsAndWidth(ByVal kind As Type)
        Place(kind)
        c.DigitsInt = 5
        c.DigitsFrac = 0
        Dim boxes = DirectCast(c, Control).Controls.OfType(Of TextBox)().Where(Function(b) b.Visible)
        Assert.Equal(5, boxes.Count())
        Assert.True(Part(c, "lblkhz").Visible)
        Assert.True(Part(c, "lblhz").Visible)
        Assert.False(Part(c, "lblmhz").Visible)
        Assert.False(Part(c, "lblpoint").Visible)
        ' A wider gap between tb3 and tb2 than between tb2 and tb1 marks the thousands group. With
        ' DigitGroup off, the gaps must be equal.
        Assert.True(Part(c, "tb2").Left - Part(c, "tb3").Right > Part(c, "tb1").Left - Part(c, "tb2").Right)
        ' The control's width must end at the last digit box, within 10 pixels.
        Assert.InRange(DirectCast(c, Control).Width, Part(c, "tb0").Right, Part(c, "tb0").Right + 10)
        c.DigitsFrac = 2
        c.DigitGroup = False
        Assert.True(Part(c, "lblpoint").Visible)
        Assert.True(Part(c, "tbK2").Visible)
        Assert.False(Part(c, "tbK3").Visible)
        Assert.Equal(Part(c, "tb1").Left - Part(c, "tb2").Right, Part(c, "tb2").Left - Part(c, "tb3").Right)
    End Sub

    <Fact>
    Public Sub ApfreqV2SetfAndGetfreq()
        Place(GetType(apfreq_v2))
        c.setf("2400000000.5")
        ' getfreq pads to three decimals. 1500 is padded to nine integer digits, while 2400000000
        ' keeps all ten of its digits.
        Assert.Equal("2400000000.500", c.getfreq())
        Assert.Equal(1, changes.Count)
        c.setf("1500", True)
        Assert.Equal("000001500.000", c.getfreq())
        Assert.Equal(1, changes.Count)
    End Sub
End Class
