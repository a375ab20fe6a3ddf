''' <summary>
''' The host's part: all eleven controls on one window, each set once at start, and every change
''' event written to the console with the control's current value.
''' </summary>
Module Program
    ''' <summary>
    ''' Each control is held WithEvents so that the Handles clauses below bind to it. The same
    ''' instance is placed in the panel and read back by its handler.
    ''' </summary>
    Private WithEvents freqV4 As New apfreq_v4
    Private WithEvents freqV3 As New apfreq_v3
    Private WithEvents dutyCycle As New apdc
    Private WithEvents phase As New apphase
    Private WithEvents power As New appwr
    Private WithEvents powerV2 As New appwr_v2
    Private WithEvents big As New apc_big
    Private WithEvents small As New apc_small
    Private WithEvents smallValue As New apsmall
    Private WithEvents frequency As New apc_freq
    Private WithEvents freqV2 As New apfreq_v2

    Sub Main()
        Dim window As New Form With {.Text = "daltatia example", .ClientSize = New Size(1280, 720)}
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        ' The panel lays the controls out in this order and scrolls when they overflow the 1280 by
        ' 720 client area.
        panel.Controls.AddRange(New Control() {freqV4, freqV3, dutyCycle, phase, power, powerV2, _
            big, small, smallValue, frequency, freqV2})
        window.Controls.Add(panel)

        ' Limits are set before the SetVal calls below because SetVal clamps to MaxVal and MinVal.
        ' The MinVal of -999.9 set on the next line is what lets small hold -12.5.
        big.DigitsInt = 4 : big.DigitsFrac = 2 : big.MaxVal = 9999.99 : big.ShowUnit = True : big.UnitLabel = "V"
        small.DigitsInt = 3 : small.DigitsFrac = 1 : small.MaxVal = 999.9 : small.UseSign = True : small.MinVal = -999.9
        smallValue.DigitsInt = 3 : smallValue.DigitsFrac = 2 : smallValue.MaxVal = 999.99

        ' As the tests expect, each setter here raises its control's change event once. The
        ' console therefore gets one line per control before Application.Run opens the window.
        freqV4.setf("50")
        freqV3.setf("1234.5")
        dutyCycle.setdc(50)
        ' Phase is given in tenths of a degree, so 900 is 90.0 degrees. Power on the next lines is
        ' in tenths of a dB, so -100 is -10.0 dB.
        phase.setphase(900)
        power.setpwr(-100)
        powerV2.setpwr(-100)
        big.SetVal(1234.56)
        small.SetVal(-12.5)
        smallValue.SetVal(3.14)
        frequency.SetVal(100000000)
        freqV2.setf("2400000000")
        Application.Run(window)
    End Sub

    ''' <summary>
    ''' The tests compare getfreq and getdc with text and the other getters with numbers. Taking
    ''' Object lets one writer print both kinds.
    ''' </summary>
    Private Sub Report(ByVal name As String, ByVal value As Object)
        Console.WriteLine(name & " " & value.ToString())
    End Sub

    ''' <summary>
    ''' Change events carry no arguments, so each handler reads the current value back from its own
    ''' control.
    ''' </summary>
    Private Sub freqV4_freqchange() Handles freqV4.freqchange
        Report("apfreq_v4", freqV4.getfreq())
    End Sub
    Private Sub freqV3_freqchange() Handles freqV3.freqchange
        Report("apfreq_v3", freqV3.getfreq())
    End Sub
    Private Sub dutyCycle_dcchange() Handles dutyCycle.dcchange
        Report("apdc", dutyCycle.getdc())
    End Sub
    Private Sub phase_phasechange() Handles phase.phasechange
        Report("apphase", phase.getphase())
    End Sub
    Private Sub power_pwrchange() Handles power.pwrchange
        Report("appwr", power.getpwr())
    End Sub
    Private Sub powerV2_pwrchange() Handles powerV2.pwrchange
        Report("appwr_v2", powerV2.getpwr())
    End Sub
    Private Sub big_ValueChanged() Handles big.ValueChanged
        Report("apc_big", big.GetVal())
    End Sub
    Private Sub small_ValueChanged() Handles small.ValueChanged
        Report("apc_small", small.GetVal())
    End Sub
    Private Sub smallValue_ValueChanged() Handles smallValue.ValueChanged
        Report("apsmall", smallValue.GetVal())
    End Sub
    ''' <summary>
    ''' apc_freq raises freqchange, like the other frequency controls, rather than ValueChanged.
    ''' </summary>
    Private Sub frequency_freqchange() Handles frequency.freqchange
        Report("apc_freq", frequency.GetVal())
    End Sub
    Private Sub freqV2_freqchange() Handles freqV2.freqchange
        Report("apfreq_v2", freqV2.getfreq())
    End Sub
End Module
