''' <summary>
''' Exercises apfreq_v4, a three-digit value shown with leading zeros, through setf with and without
''' the silent flag, its step buttons, holding, typed digits and start.
''' </summary>
Public Class ApfreqV4Tests
    Private ReadOnly c As apfreq_v4 = Host(GetType(apfreq_v4))
    Private ReadOnly changes As New Counter(c, "freqchange")

    <Fact>
    Public Sub SetfAndGetfreqRaiseOnceOrSilently()
        c.setf("42")
        Assert.Equal("042", c.getfreq())
        Assert.Equal(1, changes.Count)
        c.setf("7", True)
        Assert.Equal("007", c.getfreq())
        Assert.Equal(1, changes.Count)
    End Sub

    <Fact>
    Public Sub StepsCarryBorrowAndKeepLimits()
        c.setf("059")
        ' Button16 and Button15 step the units with carry and borrow, turning 059 into 060 and
        ' back. Button14 and Button13 step the tens, and Button12 and Button11 step the hundreds.
        Click(c, "Button16")
        Assert.Equal("060", c.getfreq())
        Click(c, "Button15")
        Assert.Equal("059", c.getfreq())
        Click(c, "Button14")
        Click(c, "Button13")
        Click(c, "Button13")
        Assert.Equal("049", c.getfreq())
        ' Subtracting the setf event leaves one event for each of the five clicks.
        Assert.Equal(5, changes.Count - 1)
        ' A hundreds step up from 049 would give 149, so it is held at 100. With minfreq at 5, a
        ' hundreds step down from 100 stops at 005 instead of 000.
        Click(c, "Button12")
        Assert.Equal("100", c.getfreq())
        c.minfreq = 5
        Click(c, "Button11")
        Assert.Equal("005", c.getfreq())
        c.maxfreq = 80
        c.setf("075")
        Click(c, "Button14")
        Assert.Equal("080", c.getfreq())
    End Sub

    <Fact>
    Public Sub HoldRepeatsOneStepAnEventATickUntilReleased()
        c.speed = 20
        c.setf("010")
        Dim steps = HeldSteps(c, changes, "Button16")
        Assert.Equal(10 + steps, CInt(c.getfreq()))
        ' The second hold ends with the pointer leaving rather than a release, and it must undo
        ' exactly its own steps.
        Dim back = HeldSteps(c, changes, "Button15", "OnMouseLeave")
        Assert.Equal(10 + steps - back, CInt(c.getfreq()))
    End Sub

    <Fact>
    Public Sub TypedDigitIsTakenAndNonDigitWarnsAndClears()
        c.setf("050")
        Type(c, "TextBox7", "3")
        Assert.Equal("030", c.getfreq())
        Assert.Equal(2, changes.Count)
        Assert.True(Warned(Sub() Type(c, "TextBox8", "x")))
        Assert.Equal("030", c.getfreq())
        Click(c, "Button14")
        Assert.Equal("040", c.getfreq())
    End Sub

    <Fact>
    Public Sub SetfOfElevenCharactersChangesNothingAndTypingStaysChecked()
        c.setf("050")
        ' An eleven-character input is refused without an event, and the digit boxes keep checking
        ' input afterwards.
        c.setf("12345678901")
        Assert.Equal("050", c.getfreq())
        Assert.Equal(1, changes.Count)
        Assert.True(Warned(Sub() Type(c, "TextBox7", "x")))
        Assert.Equal("", Part(c, "TextBox7").Text)
        Type(c, "TextBox7", "2")
        Click(c, "Button14")
        Assert.Equal("030", c.getfreq())
    End Sub

    <Fact>
    Public Sub StartReannouncesOnlyOnceAValueIsSet()
        ' Before any value is set, start raises nothing.
        c.start()
        Assert.Equal(0, changes.Count)
        c.setf("12")
        c.start()
        Assert.Equal(2, changes.Count)
    End Sub
End Class
