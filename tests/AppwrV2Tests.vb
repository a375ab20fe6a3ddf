''' <summary>
''' Exercises appwr_v2, a power in tenths of a dB held here between -500 and 150, through its
''' hundreds, tens and half-dB step buttons, sign button, holding and typed digits.
''' </summary>
Public Class AppwrV2Tests
    Private ReadOnly c As appwr_v2 = Host(GetType(appwr_v2))
    Private ReadOnly changes As New Counter(c, "pwrchange")

    <Fact>
    Public Sub SetpwrAndGetpwrRaiseOnce()
        c.setpwr(-125)
        Assert.Equal(-125, c.getpwr())
        Assert.Equal(1, changes.Count)
        c.setpwr(900)
        Assert.Equal(150, c.getpwr())
    End Sub

    <Fact>
    Public Sub EachDigitStepsHalfDbRoundsAndLimitsHold()
        c.setpwr(-100)
        ' _2, _1 and _0 step 100, 10 and 5 tenths, so 1 setter event plus 6 clicks gives 7.
        Dim ups = {"btndbmp_2", "btndbmp_1", "btndbmp_0"}
        Dim after = {0, -90, -95}
        For k = 0 To 2
            Click(c, ups(k))
            Assert.Equal(after(k), c.getpwr())
            Click(c, ups(k).Replace("p_", "m_"))
            Assert.Equal(-100, c.getpwr())
        Next
        Assert.Equal(7, changes.Count)
        c.setpwr(-12)
        ' From -12, which is off the grid of 5, one half-dB step down lands on -15.
        Click(c, "btndbmm_0")
        Assert.Equal(-15, c.getpwr())
        c.setpwr(100)
        ' Steps past either limit stop there: 200 is capped at 150, and -550 is floored at -500.
        Click(c, "btndbmp_2")
        Assert.Equal(150, c.getpwr())
        c.setpwr(-450)
        Click(c, "btndbmm_2")
        Assert.Equal(-500, c.getpwr())
    End Sub

    <Fact>
    Public Sub SignButtonToggles()
        c.setpwr(25)
        Click(c, "btnplusminus")
        Assert.Equal(-25, c.getpwr())
        Assert.Equal(2, changes.Count)
    End Sub

    <Fact>
    Public Sub HoldRepeatsUntilThePointerLeaves()
        c.speed = 20
        c.setpwr(-400)
        Dim steps = HeldSteps(c, changes, "btndbmp_1", "OnMouseLeave")
        Assert.Equal(-400 + 10 * steps, c.getpwr())
    End Sub

    <Fact>
    Public Sub TypedDigitsKeepTheLimits()
        c.setpwr(-400)
        Type(c, "txtdbm_2", "9")
        Assert.Equal(-500, c.getpwr())
        Assert.Equal(2, changes.Count)
        c.minpwr = -50
        c.setpwr(-40)
        ' A typed digit that goes past minpwr is clamped without a warning, so -90 becomes -50.
        Assert.False(Warned(Sub() Type(c, "txtdbm_1", "9")))
        Assert.Equal(-50, c.getpwr())
        c.setpwr(140)
        Type(c, "txtdbm_1", "9")
        Assert.Equal(150, c.getpwr())
    End Sub

    <Fact>
    Public Sub TypedDigitIsTakenAndNonDigitWarns()
        c.setpwr(-100)
        Type(c, "txtdbm_0", "5")
        Assert.Equal(-105, c.getpwr())
        Assert.Equal(2, changes.Count)
        ' The tens digit of -105 is already 0, so clearing it leaves the value unchanged.
        Assert.True(Warned(Sub() Type(c, "txtdbm_1", ".")))
        Assert.Equal("", Part(c, "txtdbm_1").Text)
        Assert.Equal(-105, c.getpwr())
        Click(c, "btndbmp_2")
        Assert.Equal(-5, c.getpwr())
    End Sub

    <Fact>
    Public Sub StartReannounces()
        c.setpwr(10)
        c.start()
        Assert.Equal(2, changes.Count)
    End Sub
End Class
