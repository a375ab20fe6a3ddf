''' <summary>
''' Exercises appwr, whose power is an integer in tenths of a dB, clamped here between -1500 and
''' 250. It has a sign button and a block flag, and its thousands box is hidden once minpwr rises
''' above -1000. Event counts include the setter that starts each test.
''' </summary>
Public Class AppwrTests
    Private ReadOnly c As appwr = Host(GetType(appwr))
    Private ReadOnly changes As New Counter(c, "pwrchange")

    <Fact>
    Public Sub SetpwrAndGetpwrRaiseOnceOrSilently()
        c.setpwr(-125)
        Assert.Equal(-125, c.getpwr())
        Assert.Equal("-", Part(c, "btnplusminus").Text)
        Assert.Equal(1, changes.Count)
        c.setpwr(50, True)
        Assert.Equal(50, c.getpwr())
        Assert.Equal(1, changes.Count)
    End Sub

    <Fact>
    Public Sub EachDigitStepsHalfDbRoundsAndLimitsHold()
        c.setpwr(-1000)
        ' Buttons _3 to _1 step 1000, 100 and 10 tenths, and _0 steps 5, which is half a dB.
        Dim ups = {"btndbmp_3", "btndbmp_2", "btndbmp_1", "btndbmp_0"}
        Dim after = {0, -900, -990, -995}
        For k = 0 To 3
            Click(c, ups(k))
            Assert.Equal(after(k), c.getpwr())
            Click(c, ups(k).Replace("p_", "m_"))
            Assert.Equal(-1000, c.getpwr())
        Next
        Assert.Equal(9, changes.Count)
        c.setpwr(-123)
        ' -123 is off the half-dB grid, and one step up lands on -120.
        Click(c, "btndbmp_0")
        Assert.Equal(-120, c.getpwr())
        c.setpwr(200)
        ' 200 plus 100 is capped at 250, and -1400 minus 1000 is floored at -1500.
        Click(c, "btndbmp_2")
        Assert.Equal(250, c.getpwr())
        c.setpwr(-1400)
        Click(c, "btndbmm_3")
        Assert.Equal(-1500, c.getpwr())
    End Sub

    <Fact>
    Public Sub SignButtonTogglesAndBlockFreezesStepsAndSign()
        c.setpwr(-100)
        Click(c, "btnplusminus")
        Assert.Equal(100, c.getpwr())
        ' With block set, neither the step buttons nor the sign button change the value.
        c.block = True
        Click(c, "btndbmp_2")
        Click(c, "btnplusminus")
        Assert.Equal(100, c.getpwr())
    End Sub

    <Fact>
    Public Sub MinpwrAboveMinus1000HidesTheThousandsBoxAndClamps()
        c.setpwr(-1200)
        c.minpwr = -500
        Assert.False(Part(c, "txtdbm_3").Visible)
        Assert.Equal(-500, c.getpwr())
        c.minpwr = -1500
        Assert.True(Part(c, "txtdbm_3").Visible)
    End Sub

    <Fact>
    Public Sub HoldRepeatsAndStopsOnReleaseLeaveOrStopHoldCounter()
        c.speed = 20
        c.setpwr(0)
        Dim steps = HeldSteps(c, changes, "btndbmm_1")
        Assert.Equal(-10 * steps, c.getpwr())
        c.setpwr(-1500)
        Hold(c, "btndbmp_3", 300, "")
        Dim held = changes.Count
        ' Subtracting the first hold's steps and the two setter events leaves the repeats made
        ' during the 300 ms hold, which are expected to number between 3 and 15.
        Assert.InRange(held - steps - 2, 3, 15)
        ' stopHoldCounter ends a hold that was never released, so no further event may arrive
        ' while messages are pumped for 200 ms.
        c.stopHoldCounter()
        Pump(200)
        Assert.Equal(held, changes.Count)
        Hold(c, "btndbmm_3", 300, "OnMouseLeave")
        held = changes.Count
        Pump(200)
        Assert.Equal(held, changes.Count)
    End Sub

    <Fact>
    Public Sub TypedDigitsAndSignTogglesKeepTheLimits()
        For Each start In {-1000, -1500}
            c.setpwr(start)
            Dim before = changes.Count
            Click(c, "btnplusminus")
            ' Flipping -1000 or -1500 to positive would exceed 250, so the value is capped there
            ' with one event and the sign shown as +.
            Assert.Equal(250, c.getpwr())
            Assert.Equal("+", Part(c, "btnplusminus").Text)
            Assert.Equal(before + 1, changes.Count)
        Next
        c.setpwr(0)
        Type(c, "txtdbm_3", "9")
        Assert.Equal(250, c.getpwr())
        c.setpwr(-1000)
        Type(c, "txtdbm_2", "9")
        ' Typing 9 into the hundreds box of -1000 gives -1900, which is floored at -1500. The
        ' thousands box then shows that value's digit, 1.
        Assert.Equal(-1500, c.getpwr())
        Assert.Equal("1", Part(c, "txtdbm_3").Text)
    End Sub

    <Fact>
    Public Sub TypedDigitIsTakenAndNonDigitWarns()
        c.setpwr(-100)
        Type(c, "txtdbm_1", "5")
        Assert.Equal(-150, c.getpwr())
        Assert.Equal(2, changes.Count)
        Assert.True(Warned(Sub() Type(c, "txtdbm_0", "e")))
        Assert.Equal("", Part(c, "txtdbm_0").Text)
        Assert.Equal(-150, c.getpwr())
    End Sub

    <Fact>
    Public Sub StartReannounces()
        c.setpwr(10)
        c.start()
        Assert.Equal(2, changes.Count)
    End Sub
End Class
