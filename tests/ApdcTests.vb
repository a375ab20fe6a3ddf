''' <summary>
''' Drives a fresh apdc in each test through setdc, the step buttons, holding and the digit boxes,
''' counting dcchange events. The value reads as a percent with two decimals, while maxdc and mindc
''' are in hundredths, so 1500 caps the value at 15.00.
''' </summary>
Public Class ApdcTests
    Private ReadOnly c As apdc = Host(GetType(apdc))
    Private ReadOnly changes As New Counter(c, "dcchange")

    <Fact>
    Public Sub SetdcAndGetdcRaiseOnce()
        c.setdc(12.34)
        Assert.Equal("12.34", c.getdc())
        Assert.Equal(1, changes.Count)
        c.setdc(0.02)
        Assert.Equal("0.02", c.getdc())
    End Sub

    <Fact>
    Public Sub StepsOfTenOneTenthAndHundredthClamped()
        c.setdc(12.34)
        ' The _4 to _1 buttons step the tens, units, tenths and hundredths. Each down click must
        ' undo its up click, so 1 setter event plus 8 clicks gives 9.
        Dim ups = {"btnp_4", "btnp_3", "btnp_2", "btnp_1"}
        Dim after = {"22.34", "13.34", "12.44", "12.35"}
        For k = 0 To 3
            Click(c, ups(k))
            Assert.Equal(after(k), c.getdc())
            Click(c, ups(k).Replace("p", "m"))
            Assert.Equal("12.34", c.getdc())
        Next
        Assert.Equal(9, changes.Count)
        c.maxdc = 1500
        c.mindc = 1000
        Click(c, "btnp_4")
        Assert.Equal("15.00", c.getdc())
        ' From 15.00, a tens step down would reach 5.00, so the value is held at the 10.00 floor.
        Click(c, "btnm_4")
        Assert.Equal("10.00", c.getdc())
    End Sub

    <Fact>
    Public Sub HoldRepeatsUntilThePointerLeaves()
        c.speed = 20
        c.setdc(50)
        Dim steps = HeldSteps(c, changes, "btnm_1", "OnMouseLeave")
        ' Dropping the point turns 50.00 into 5000, so each held step of btnm_1 must remove
        ' exactly one hundredth.
        Assert.Equal(5000 - steps, CInt(c.getdc().Replace(".", "")))
    End Sub

    <Fact>
    Public Sub TypedDigitsInAllFourBoxesAreTakenClampedAndChecked()
        Dim boxes = {"txtpulse_4", "txtpulse_3", "txtpulse_2", "txtpulse_1"}
        ' Typing 7 replaces one digit of 12.34, from the tens on the left to the hundredths on the
        ' right, with one event for each.
        Dim after = {"72.34", "17.34", "12.74", "12.37"}
        For k = 0 To 3
            c.setdc(12.34)
            Dim before = changes.Count
            Type(c, boxes(k), "7")
            Assert.Equal(after(k), c.getdc())
            Assert.Equal(before + 1, changes.Count)
        Next
        c.maxdc = 1500
        Type(c, "txtpulse_3", "9")
        Assert.Equal("15.00", c.getdc())
        c.setdc(0.02)
        ' Typing 0 would give 0.00, yet the value is expected to stay at 0.02.
        Type(c, "txtpulse_1", "0")
        Assert.Equal("0.02", c.getdc())
        Assert.True(Warned(Sub() Type(c, "txtpulse_1", "x")))
        Assert.Equal("", Part(c, "txtpulse_1").Text)
        Assert.True(Warned(Sub() Type(c, "txtpulse_4", "a")))
        Assert.Equal("", Part(c, "txtpulse_4").Text)
        c.setdc(12.34)
        Type(c, "txtpulse_3", "")
        ' An emptied box counts as 0, so clearing the units digit of 12.34 gives 10.34. Stepping
        ' then continues from that value.
        Assert.Equal("10.34", c.getdc())
        Click(c, "btnp_1")
        Assert.Equal("10.35", c.getdc())
    End Sub

    <Fact>
    Public Sub StartReannounces()
        c.setdc(10)
        c.start()
        Assert.Equal(2, changes.Count)
    End Sub
End Class
