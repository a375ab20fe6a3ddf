''' <summary>
''' Exercises apphase, whose setphase and getphase share one integer scale in tenths of a degree. A
''' value read back can therefore be set again unchanged.
''' </summary>
Public Class ApphaseTests
    Private ReadOnly c As apphase = Host(GetType(apphase))
    Private ReadOnly changes As New Counter(c, "phasechange")

    <Fact>
    Public Sub SetphaseAndGetphaseShareTenths()
        c.setphase(1234)
        Assert.Equal(1234, c.getphase())
        c.setphase(c.getphase())
        Assert.Equal(1234, c.getphase())
        Assert.Equal(2, changes.Count)
        c.setphase(3700)
        Assert.Equal(0, c.getphase())
    End Sub

    <Fact>
    Public Sub EachDigitStepsAndWrapsPast360AndBelowZero()
        c.setphase(1230)
        ' The _2, _1, _0 and _3 buttons step 1000, 100, 10 and 1 tenths, which is 100, 10, 1 and
        ' 0.1 degrees.
        Dim ups = {"btndbmp_2", "btndbmp_1", "btndbmp_0", "btndbmp_3"}
        Dim after = {2230, 1330, 1240, 1231}
        For k = 0 To 3
            Click(c, ups(k))
            Assert.Equal(after(k), c.getphase())
            Click(c, ups(k).Replace("p_", "m_"))
            Assert.Equal(1230, c.getphase())
        Next
        Assert.Equal(9, changes.Count)
        c.setphase(3550)
        Click(c, "btndbmp_0")
        ' 3550 plus 10 and then 100 gives 3660, which is past 3600 and wraps to 0. A step of 100
        ' down from 0 wraps to 3600, not to 3500.
        Click(c, "btndbmp_1")
        Assert.Equal(0, c.getphase())
        Click(c, "btndbmm_1")
        Assert.Equal(3600, c.getphase())
    End Sub

    <Fact>
    Public Sub HoldRepeatsUntilReleased()
        c.speed = 20
        c.setphase(100)
        Dim steps = HeldSteps(c, changes, "btndbmp_0")
        Assert.Equal(100 + 10 * steps, c.getphase())
    End Sub

    <Fact>
    Public Sub TypedDigitIsTakenAndNonDigitWarns()
        c.setphase(1230)
        Type(c, "txtdbm_1", "4")
        Assert.Equal(1430, c.getphase())
        Assert.Equal(2, changes.Count)
        Assert.True(Warned(Sub() Type(c, "txtdbm_0", "-")))
        Assert.Equal("", Part(c, "txtdbm_0").Text)
        ' txtdbm_0 holds the whole-degree digit, so clearing it turns 1430 into 1400.
        Assert.Equal(1400, c.getphase())
    End Sub

    <Fact>
    Public Sub StartReannounces()
        c.setphase(10)
        c.start()
        Assert.Equal(2, changes.Count)
    End Sub
End Class
