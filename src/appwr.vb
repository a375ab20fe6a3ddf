''' <summary>
''' Edits a signed integer shown as a sign button plus four single-digit text boxes (thousands,
''' hundreds, tens, units), keeps it between minpwr and maxpwr, and raises pwrchange when a new
''' value settles. Each digit's plus and minus buttons step the value through increasedb and
''' decreasedb, and holding a button starts a timer that repeats the step after wait ticks. Writes
''' to the boxes go through valueToText and reads through textToValue. The oks flag gates send, so
''' writing several boxes raises pwrchange once rather than once per box. Nothing is raised until
''' oks is first set True by a step, a sign toggle or setpwr.
''' </summary>
Public Class appwr


    Const DEF_POW_MAX As Integer = 250
    Const DEF_POW_MIN As Integer = -1500

    ''' <summary>
    ''' Limits are stored as Double, but the property setters and setpwr compare against CInt of
    ''' them, so a fractional limit acts there as its rounded integer.
    ''' </summary>
    Private maxpwr_int As Double = DEF_POW_MAX
    Private minpwr_int As Double = DEF_POW_MIN
    Private stepping_int As Double = 0.5

    ''' <summary>
    ''' While False, send returns at once, so TextChanged from the code's own writes to the boxes
    ''' raises no pwrchange; increasedb, decreasedb and setpwr clear it before writing and set it
    ''' after.
    ''' </summary>
    Private oks As Boolean = False
    Private speed_int As Integer = 100
    ''' <summary>
    ''' Tick counter for hold-to-repeat. It is reset on each MouseDown and compared with wait_int.
    ''' </summary>
    Private hold_count As Integer
    ''' <summary>
    ''' Ticks to skip before repeating. With wait 3, ticks 1 to 4 only count, so the first repeat
    ''' comes on tick 5, about 500 ms at speed 100.
    ''' </summary>
    Private wait_int As Integer = 3

    ''' <summary>
    ''' Raised by send with no arguments; the new value is read back with getpwr.
    ''' </summary>
    Public Event pwrchange()
    ''' <summary>
    ''' When True, the sign button ignores clicks and increasedb and decreasedb leave the value
    ''' unchanged, but typing in a digit box still reaches send.
    ''' </summary>
    Public block As Boolean

    <System.ComponentModel.DefaultValue(DEF_POW_MAX)> _
    Public Property maxpwr() As Double
        Get
            Return maxpwr_int
        End Get
        Set(ByVal max As Double)
            maxpwr_int = max
            ' Only pulls the current value down to the new maximum; a value already below is left
            ' alone. For example, setting 250 while showing +0300 rewrites the boxes as +0250.
            Dim cur As Integer = textToValue()
            If cur > CInt(maxpwr_int) Then
                cur = CInt(maxpwr_int)
                valueToText(cur)
            End If
        End Set
    End Property

    <System.ComponentModel.DefaultValue(DEF_POW_MIN)> _
    Public Property minpwr() As Double
        Get
            Return minpwr_int
        End Get
        Set(ByVal min As Double)
            minpwr_int = min
            ' At -999 or above, the thousands box and its two buttons are hidden and the sign
            ' button moves to x 45 in their place; below that they are shown and the sign button
            ' sits at x 3.
            If minpwr_int >= -999 Then
                txtdbm_3.Hide()
                btndbmp_3.Hide()
                btndbmm_3.Hide()
                btnplusminus.SetBounds(45, btnplusminus.Location.Y, btnplusminus.Width, btnplusminus.Height)
            Else
                txtdbm_3.Show()
                btndbmp_3.Show()
                btndbmm_3.Show()
                btnplusminus.SetBounds(3, btnplusminus.Location.Y, btnplusminus.Width, btnplusminus.Height)
            End If
            ' Pulls the current value up to the new minimum, for example min -500 while showing
            ' -0800 rewrites it as -0500.
            Dim cur As Integer = textToValue()
            If cur < CInt(minpwr_int) Then
                cur = CInt(minpwr_int)
                valueToText(cur)
            End If
        End Set
    End Property

    <System.ComponentModel.DefaultValue(100)> _
    Public Property speed() As Integer
        Get
            Return speed_int
        End Get
        Set(ByVal sp As Integer)
            ' The interval is shared by every repeat timer, so it sets how fast a held button
            ' steps.
            speed_int = sp
            change_speed(speed_int)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(0.5)> _
    Public Property stepping() As Double
        Get
            Return stepping_int
        End Get
        Set(ByVal st As Double)
            stepping_int = st
            ' A zero step re-reads and re-rounds the value under the new stepping without calling
            ' send; with 0.5 the units digit ends as 0 or 5. Nothing changes while block is True.
            increasedb(0)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(3)> _
    Public Property wait() As Integer
        Get
            Return wait_int
        End Get
        Set(ByVal o As Integer)
            wait_int = o

        End Set
    End Property

    ''' <summary>
    ''' One interval for all seven repeat timers: the six per-digit timers and tHold.
    ''' </summary>
    Private Sub change_speed(ByVal s As Integer)
        t_1_m.Interval = s
        t_1_p.Interval = s
        t_2_m.Interval = s
        t_2_p.Interval = s
        t_3_m.Interval = s
        t_3_p.Interval = s
        tHold.Interval = s
    End Sub

    ''' <summary>
    ''' Flipping the sign can push the value past a limit, which send then clamps through setpwr:
    ''' with max 250, toggling -0300 gives 300, written back as +0250.
    ''' </summary>
    Private Sub btnplusminus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnplusminus.Click
        If block Then Exit Sub
        If btnplusminus.Text = "+" Then
            btnplusminus.Text = "-"
        Else : btnplusminus.Text = "+"
        End If
        ' Arms send, so the sign change raises pwrchange even if no step or setpwr has run yet.
        oks = True
        send(txtdbm_1)
    End Sub
    ''' <summary>
    ''' Re-sends the shown value; pwrchange follows only if oks is already True and the value is
    ''' within the limits.
    ''' </summary>
    Public Sub start()
        send(txtdbm_2)
    End Sub
    ''' <summary>
    ''' A short press gets its single step from Click, which WinForms raises on release; the
    ''' MouseDown timers only add repeats once the wait has passed.
    ''' </summary>
    Private Sub btndbmp_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_3.Click
        increasedb(1000)
    End Sub
    Private Sub btndbmp_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_2.Click
        increasedb(100)
    End Sub
    Private Sub btndbmp_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_1.Click
        increasedb(10)
    End Sub
    Private Sub btndbmp_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_0.Click
        increasedb(1)
    End Sub
    Private Sub btndbmm_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_3.Click
        decreasedb(1000)
    End Sub
    Private Sub btndbmm_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_2.Click
        decreasedb(100)
    End Sub
    Private Sub btndbmm_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_1.Click
        decreasedb(10)
    End Sub
    Private Sub btndbmm_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_0.Click
        decreasedb(1)
    End Sub
    ''' <summary>
    ''' Each box reports through send, which validates the edited box and then re-reads all four.
    ''' </summary>
    Private Sub txtdbm_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_3.TextChanged
        send(txtdbm_3)
    End Sub
    Private Sub txtdbm_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_2.TextChanged
        send(txtdbm_2)

    End Sub
    Private Sub txtdbm_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_1.TextChanged
        send(txtdbm_1)
    End Sub
    Private Sub txtdbm_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_0.TextChanged
        send(txtdbm_0)
    End Sub

    ''' <summary>
    ''' Builds the value from the sign button and the four boxes and raises pwrchange if it lies
    ''' within the limits; an out-of-range value is clamped through setpwr instead. Only the sender
    ''' box is checked as a number, and any error after On Error lands in bad_pwr.
    ''' </summary>
    Private Sub send(ByVal sender As TextBox)
        If oks Then
            On Error GoTo bad_pwr
            Dim pwrs As String
            Dim pwr As Double
            ' An empty box is accepted and counts as 0; a single space is cleared to empty, which
            ' fires TextChanged and runs send again for that box.
            If sender.Text = "" Or sender.Text = " " Then
                If sender.Text = " " Then sender.Text = ""
            Else
                Dim i As Integer
                ' The conversion raises an error for text that is not a number, sending control to
                ' bad_pwr.
                i = CInt(sender.Text)
            End If
            ' The value is built from all four digit boxes.
            pwrs = txtdbm_3.Text.PadLeft(1, "0"c) + txtdbm_2.Text.PadLeft(1, "0"c) + txtdbm_1.Text.PadLeft(1, "0"c) + txtdbm_0.Text.PadLeft(1, "0"c)
            ' One character per box, empties padded to 0: boxes 1, empty, 2, 5 give 1025 before
            ' conversion.
            pwr = APConv.StrToD(pwrs)
            If btnplusminus.Text = "-" Then
                pwr = -pwr
            End If
            If pwr > maxpwr_int Or pwr < minpwr_int Then
                ' setpwr writes the nearest limit, sign and digits, and raises pwrchange once.
                setpwr(pwr)
                Exit Sub
            End If
            RaiseEvent pwrchange()
        End If
        Exit Sub
' oks is cleared while the rejected box is emptied so that the resulting TextChanged does not run
' send again; no pwrchange is raised for the bad text.
bad_pwr:
        MsgBox("Enter numbers!!!", MsgBoxStyle.OkOnly, "Attention!!!")
        oks = False
        sender.Text = ""
        oks = True
    End Sub

    ''' <summary>
    ''' With stepping 0.5 the magnitude is rounded to the nearest multiple of 5, mirrored for
    ''' negatives so -13 becomes -15 like 13; any other stepping leaves the value unchanged. Traced:
    ''' 12 gives 14 - 4 = 10, 13 gives 15 - 0 = 15, 17 gives 19 - 4 = 15.
    ''' </summary>
    Private Function RoundPower(ByVal Pow As Integer) As Integer
        If Pow >= 0 Then
            If stepping_int = 0.5 Then
                Pow = Pow + 2 - (Pow + 2) Mod 5
            End If
        Else
            Pow = -Pow
            If stepping_int = 0.5 Then
                Pow = Pow + 2 - (Pow + 2) Mod 5
            End If
            Pow = -Pow
        End If
        RoundPower = Pow
    End Function

    ''' <summary>
    ''' Writes val into the sign button and the four boxes, right-aligned and zero-padded; each box
    ''' write fires TextChanged, so send acts on it unless oks was cleared.
    ''' </summary>
    Private Sub valueToText(ByVal val As Integer)
        Dim pwrs As String = "+0000"
        Dim pwr As String = APConv.ToStr(val)
        ' For a negative value the first character of its text is dropped and the sign becomes
        ' "-".
        If val < 0 Then
            pwr = pwr.Substring(1, pwr.Length - 1)
            pwrs = "-" + pwrs.Substring(1, 4)
        End If
        ' Inserting a k-character text at 5 - k right-aligns it and the Substring drops the
        ' shifted zeros: abc into +0000 gives +0abc000, cut to +0abc. Text longer than four
        ' characters makes the index negative and Insert throws.
        pwrs = pwrs.Insert(5 - pwr.Length, pwr)
        pwrs = pwrs.Substring(0, 5)

        btnplusminus.Text = pwrs(0)
        txtdbm_3.Text = pwrs(1)
        txtdbm_2.Text = pwrs(2)
        txtdbm_1.Text = pwrs(3)
        txtdbm_0.Text = pwrs(4)
    End Sub

    ''' <summary>
    ''' Reverse of valueToText: the sign text and the four boxes, empties as 0, so "-", "", "1",
    ''' "2", "5" concatenate to -0125 for APConv.StrToI32.
    ''' </summary>
    Private Function textToValue() As Integer
        Dim pwr As String
        Dim pwrs() As String = {btnplusminus.Text, txtdbm_3.Text.PadLeft(1, "0"c), txtdbm_2.Text.PadLeft(1, "0"c), txtdbm_1.Text.PadLeft(1, "0"c), txtdbm_0.Text.PadLeft(1, "0"c)}
        pwr = String.Concat(pwrs)
        Return APConv.StrToI32(pwr)
    End Function

    ''' <summary>
    ''' Adds val, rounds, clamps only against maxpwr, rewrites the boxes with oks cleared, then
    ''' calls send once so pwrchange fires a single time.
    ''' </summary>
    Private Sub increasedb(ByVal val As Integer)
        If Not block Then
            oks = False
            Dim Pow As Integer = textToValue()
            ' Under stepping 0.5 the units buttons step by 5: from +0020 a units plus gives 25,
            ' which RoundPower keeps.
            If stepping_int = 0.5 And val = 1 Then val = 5
            Pow = Pow + val
            ' Off-grid values also land on the grid, so 23 plus a tens step is 33, rounded to 35.
            Pow = RoundPower(Pow)
            If Pow > maxpwr_int Then
                Pow = CInt(maxpwr_int)
            End If
            valueToText(Pow)
            oks = True
        End If
        ' Runs even when block is True; a zero step from the stepping setter skips send.
        If val <> 0 Then send(txtdbm_2)
    End Sub

    ''' <summary>
    ''' Mirror of increasedb: subtracts, rounds, clamps only against minpwr and sends once.
    ''' </summary>
    Private Sub decreasedb(ByVal val As Integer)
        If Not block Then
            oks = False
            Dim Pow As Integer = textToValue()
            If stepping_int = 0.5 And val = 1 Then val = 5
            Pow = Pow - val
            Pow = RoundPower(Pow)
            If Pow < minpwr_int Then
                Pow = CInt(minpwr_int)
            End If
            valueToText(Pow)
            oks = True
        End If
        If val <> 0 Then send(txtdbm_2)
    End Sub
    ''' <summary>
    ''' Clamps val into the limits and writes it with oks cleared; unless silent, the single send
    ''' afterwards raises pwrchange. send calls this for out-of-range input and returns, so it does
    ''' not raise the event a second time.
    ''' </summary>
    Public Sub setpwr(ByVal val As Integer, Optional ByVal silent As Boolean = False)
        oks = False
        If val > CInt(maxpwr_int) Then val = CInt(maxpwr_int)
        If val < CInt(minpwr_int) Then val = CInt(minpwr_int)
        valueToText(val)
        oks = True
        If Not silent Then send(txtdbm_2)
    End Sub

    ''' <summary>
    ''' Parses whatever the sign button and boxes currently show.
    ''' </summary>
    Public Function getpwr() As Integer
        Return textToValue()
    End Function

    ''' <summary>
    ''' Repeat step for the thousands buttons; the sign of digitWeight picks the direction, so -1000
    ''' calls decreasedb(1000).
    ''' </summary>
    Private Sub tHold_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tHold.Tick
        If hold_count > wait_int Then
            If digitWeight > 0 Then
                increasedb(digitWeight)
            Else
                decreasedb(-digitWeight)
            End If
        Else
            hold_count = hold_count + 1
        End If
    End Sub
    ''' <summary>
    ''' t_1 timers step hundreds, t_2 tens and t_3 units; each counts the shared hold_count past
    ''' wait and then steps on every tick.
    ''' </summary>
    Private Sub t_1_p_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_1_p.Tick
        If hold_count > wait_int Then
            increasedb(100)
        Else
            hold_count = hold_count + 1
        End If
    End Sub
    Private Sub t_1_m_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_1_m.Tick
        If hold_count > wait_int Then
            decreasedb(100)
        Else
            hold_count = hold_count + 1
        End If

    End Sub
    Private Sub t_2_p_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_2_p.Tick
        If hold_count > wait_int Then
            increasedb(10)
        Else
            hold_count = hold_count + 1
        End If
    End Sub
    Private Sub t_2_m_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_2_m.Tick
        If hold_count > wait_int Then
            decreasedb(10)
        Else
            hold_count = hold_count + 1
        End If

    End Sub
    Private Sub t_3_p_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_3_p.Tick
        If hold_count > wait_int Then
            increasedb(1)
        Else
            hold_count = hold_count + 1
        End If

    End Sub
    Private Sub t_3_m_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_3_m.Tick
        If hold_count > wait_int Then
            decreasedb(1)
        Else
            hold_count = hold_count + 1
        End If

    End Sub

    ''' <summary>
    ''' Signed step for tHold, set on MouseDown to +1000 or -1000 by the thousands buttons.
    ''' </summary>
    Private digitWeight As Integer
    Private Sub startHoldCounter(ByVal weight As Integer)
        hold_count = 0
        digitWeight = weight
        tHold.Start()
    End Sub

    ''' <summary>
    ''' Stops only tHold; the per-digit timers are stopped by their own MouseUp and MouseLeave
    ''' handlers.
    ''' </summary>
    Public Sub stopHoldCounter()
        tHold.Stop()
    End Sub

    Private Sub btndbmp_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_3.MouseDown
        startHoldCounter(1000)
    End Sub

    Private Sub btndbmp_3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_3.MouseUp
        stopHoldCounter()
    End Sub

    Private Sub btndbmm_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_3.MouseDown
        startHoldCounter(-1000)
    End Sub

    Private Sub btndbmm_3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_3.MouseUp
        stopHoldCounter()
    End Sub

    ''' <summary>
    ''' MouseLeave on either thousands button stops the repeat as well as MouseUp.
    ''' </summary>
    Private Sub btndbm_3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmp_3.MouseLeave, btndbmm_3.MouseLeave
        stopHoldCounter()
    End Sub

    Private Sub btndbmp_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_2.MouseDown
        ' The counter is reset so that each press waits wait ticks again before repeating.
        hold_count = 0
        t_1_p.Start()

    End Sub

    Private Sub btndbmp_2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_2.MouseUp
        t_1_p.Stop()
    End Sub

    Private Sub btndbmm_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_2.MouseDown
        hold_count = 0
        t_1_m.Start()
    End Sub

    Private Sub btndbmm_2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_2.MouseUp
        t_1_m.Stop()
    End Sub

    Private Sub btndbmp_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_1.MouseDown
        hold_count = 0
        t_2_p.Start()
    End Sub

    Private Sub btndbmp_1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_1.MouseUp
        t_2_p.Stop()
    End Sub

    Private Sub btndbmm_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_1.MouseDown
        hold_count = 0
        t_2_m.Start()
    End Sub

    Private Sub btndbmm_1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_1.MouseUp
        t_2_m.Stop()
    End Sub

    Private Sub btndbmp_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_0.MouseDown
        hold_count = 0
        t_3_p.Start()
    End Sub

    Private Sub btndbmp_0_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_0.MouseUp
        t_3_p.Stop()
    End Sub

    Private Sub btndbmm_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_0.MouseDown
        hold_count = 0
        t_3_m.Start()
    End Sub

    Private Sub btndbmm_0_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_0.MouseUp
        t_3_m.Stop()
    End Sub

    ''' <summary>
    ''' The per-digit timers are also stopped on MouseLeave, matching the thousands buttons.
    ''' </summary>
    Private Sub btndbmp_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmp_2.MouseLeave
        t_1_p.Stop()
    End Sub

    Private Sub btndbmp_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmp_1.MouseLeave
        t_2_p.Stop()
    End Sub

    Private Sub btndbmp_0_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmp_0.MouseLeave
        t_3_p.Stop()
    End Sub

    Private Sub btndbmm_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmm_2.MouseLeave
        t_1_m.Stop()
    End Sub

    Private Sub btndbmm_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmm_1.MouseLeave
        t_2_m.Stop()
    End Sub

    Private Sub btndbmm_0_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmm_0.MouseLeave
        t_3_m.Stop()
    End Sub
End Class
