''' <summary>
''' Exercises apfreq_v3 through setf, its paired step buttons, holding and its digit boxes, counting
''' freqchange events. In every case here, getfreq shows five integer digits and one decimal.
''' </summary>
Public Class ApfreqV3Tests
    Private ReadOnly c As apfreq_v3 = Host(GetType(apfreq_v3))
    Private ReadOnly changes As New Counter(c, "freqchange")

    <Fact>
    Public Sub SetfTakesPointOrCommaAndRaisesOnce()
        c.setf("1234.5")
        Assert.Equal("01234.5", c.getfreq())
        c.setf("12,5")
        Assert.Equal("00012.5", c.getfreq())
        Assert.Equal(2, changes.Count)
        ' Input out of range or unreadable still sets a value: 123456 is capped at 99999.9, x
        ' gives 00000.1, and a trailing point reads as .0.
        c.setf("123456")
        Assert.Equal("99999.9", c.getfreq())
        c.setf("x")
        Assert.Equal("00000.1", c.getfreq())
        c.setf("123.")
        Assert.Equal("00123.0", c.getfreq())
    End Sub

    <Fact>
    Public Sub EachDigitStepsUpAndDownWithinLimits()
        c.setf("1234.5")
        ' The even buttons step each digit up, from the ten-thousands down to the tenths. The odd
        ' button one number below each steps the same digit down.
        Dim buttons = {"Button8", "Button10", "Button12", "Button14", "Button16", "Button18"}
        Dim after = {"11234.5", "02234.5", "01334.5", "01244.5", "01235.5", "01234.6"}
        For k = 0 To 5
            Click(c, buttons(k))
            Assert.Equal(after(k), c.getfreq())
            Click(c, "Button" & (CInt(buttons(k).Substring(6)) - 1))
            Assert.Equal("01234.5", c.getfreq())
        Next
        Assert.Equal(13, changes.Count)
        ' maxfreq is in whole units, so 1334.5 is capped at 1300.0. From there, a hundreds step
        ' down lands on the floor of 1200.
        c.maxfreq = 1300
        Click(c, "Button12")
        Assert.Equal("01300.0", c.getfreq())
        c.minfreq = 1200
        Click(c, "Button12")
        Click(c, "Button11")
        Assert.Equal("01200.0", c.getfreq())
    End Sub

    <Fact>
    Public Sub HoldRepeatsUntilReleased()
        c.speed = 20
        c.setf("100")
        Dim steps = HeldSteps(c, changes, "Button16")
        Assert.Equal("00" & (100 + steps) & ".0", c.getfreq())
    End Sub

    <Fact>
    Public Sub TypedDigitIsTakenAndNonDigitWarns()
        c.setf("1234.5")
        Type(c, "TextBox9", "7")
        Assert.Equal("01234.7", c.getfreq())
        Assert.Equal(2, changes.Count)
        Assert.True(Warned(Sub() Type(c, "TextBox7", "?")))
        ' TextBox7 is the tens digit. The rejected character leaves it at zero, so 1234.7 becomes
        ' 1204.7.
        Assert.Equal("01204.7", c.getfreq())
        Click(c, "Button16")
        Assert.Equal("01205.7", c.getfreq())
    End Sub

    <Fact>
    Public Sub StartReannounces()
        c.setf("5")
        c.start()
        Assert.Equal(2, changes.Count)
    End Sub
End Class
