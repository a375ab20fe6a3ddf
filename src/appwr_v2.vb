''' <summary>
''' Edits a signed whole-number power shown as three single-digit text boxes (hundreds in txtdbm_2,
''' tens in txtdbm_1, units in txtdbm_0) plus a sign button, and raises pwrchange when the value
''' changes within minpwr..maxpwr. Typed edits go through send, which parses the boxes and either
''' raises the event or hands an out-of-range value to setpwr for clamping. The step buttons and
''' their hold timers go through increasedb and decreasedb, which add a step, round, clamp and
''' rewrite every box before calling send. The shared flag oks is cleared while code writes the
''' boxes, so the TextChanged handlers those writes fire are ignored, and it is set again
''' afterwards. Callers read the value back with getpwr or set it with setpwr.
''' </summary>
Public Class appwr_v2

    ''' <summary>
    ''' Carries no data, so handlers must call getpwr. It is raised only from send, after the three
    ''' boxes combine to a value inside the limits.
    ''' </summary>
    Event pwrchange()
    Private maxpwr_int As Double = 150
    Private minpwr_int As Double = -500
    Private stepping_int As Double = 0.5
    ''' <summary>
    ''' Gate for send: while False, send does nothing. It starts False and becomes True only at the
    ''' end of a sign toggle, a step, or setpwr.
    ''' </summary>
    Private oks As Boolean = False
    ''' <summary>
    ''' Timer interval in milliseconds for all six repeat timers; it reaches them only through the
    ''' speed setter.
    ''' </summary>
    Private speed_int As Integer = 100

#Region "Properties"

    ''' <summary>
    ''' Timers t_1, t_2 and t_3 serve the hundreds, tens and units buttons, with p for plus and m
    ''' for minus; all six share one interval.
    ''' </summary>
    Private Sub change_speed(ByVal s As Integer)

        t_1_m.Interval = s
        t_1_p.Interval = s
        t_2_m.Interval = s
        t_2_p.Interval = s
        t_3_m.Interval = s
        t_3_p.Interval = s
    End Sub

    ''' <summary>
    ''' DefaultValue only tells the designer which value need not be saved; the field initialiser is
    ''' what sets 150. Changing a limit does not touch the shown value; it applies at the next step,
    ''' typed edit or setpwr.
    ''' </summary>
    <System.ComponentModel.DefaultValue(150)> _
    Public Property maxpwr() As Double
        Get
            Return maxpwr_int
        End Get
        Set(ByVal value As Double)
            maxpwr_int = value
        End Set
    End Property

    ''' <summary>
    ''' Lower limit: decreasedb and setpwr clamp to it, and send passes anything below it to setpwr.
    ''' </summary>
    <System.ComponentModel.DefaultValue(-500)> _
    Public Property minpwr() As Double
        Get
            Return minpwr_int
        End Get
        Set(ByVal value As Double)
            minpwr_int = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(100)> _
    Public Property speed() As Integer
        Get
            Return speed_int
        End Get
        Set(ByVal value As Integer)
            speed_int = value
            ' Pushes the new interval straight into the timers, even while one is running.
            change_speed(speed_int)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(0.5)> _
    Public Property stepping() As Double
        Get
            Return stepping_int
        End Get
        Set(ByVal value As Double)
            stepping_int = value
            ' A zero step re-rounds and re-clamps the shown value under the new stepping without
            ' raising pwrchange, because increasedb calls send only for a nonzero step. With
            ' stepping 0.5, a shown 12 becomes 10.
            increasedb(0)
        End Set
    End Property

    ''' <summary>
    ''' Ticks counted since the last MouseDown on any step button. One counter serves all six
    ''' timers, so only one button is expected to be held at a time.
    ''' </summary>
    Dim hold_count As Integer
    ''' <summary>
    ''' Number of extra ticks before repeating starts; see t_1_p_Tick.
    ''' </summary>
    Dim wait_int As Integer = 3

    <System.ComponentModel.DefaultValue(3)> _
                Public Property wait() As Integer
        Get
            Return wait_int
        End Get
        Set(ByVal value As Integer)
            wait_int = value
        End Set
    End Property

#End Region

#Region "Public"
    Private Sub btnplusminus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnplusminus.Click
        If btnplusminus.Text = "+" Then
            btnplusminus.Text = "-"
        Else
            btnplusminus.Text = "+"
        End If
        ' The toggle is a user change, so send is enabled before it runs. txtdbm_1 is only the box
        ' that send validates and clears on error.
        oks = True
        send(txtdbm_1)
    End Sub

    Public Sub start()

        ' Re-checks the current boxes and raises pwrchange if they are in range; this does nothing
        ' while oks is still False.
        send(txtdbm_2)

    End Sub

    Private Sub btndbmp_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_2.Click

        ' Click fires on release, so a held button gets this one step on top of any timer repeats.
        increasedb(100)

    End Sub

    Private Sub btndbmp_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_1.Click

        increasedb(10)

    End Sub

    Private Sub btndbmp_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_0.Click

        ' With stepping 0.5, increasedb turns this into a step of 5.
        increasedb(1)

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

    Private Sub txtdbm_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_2.TextChanged

        ' Every box edit, whether typed or written by code, lands in send; oks drops the code
        ' writes there.
        send(txtdbm_2)

    End Sub

    Private Sub txtdbm_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_1.TextChanged

        send(txtdbm_1)

    End Sub

    Private Sub txtdbm_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_0.TextChanged

        send(txtdbm_0)

    End Sub

#End Region

#Region "Private"

    ''' <summary>
    ''' Validates the edited box, rebuilds the value from all three boxes, and either raises
    ''' pwrchange or passes an out-of-range value to setpwr. Empty boxes pad to "0", so boxes "",
    ''' "4", "5" read as 045.
    ''' </summary>
    Private Sub send(ByVal sender As TextBox)
        If oks = True Then
            ' Any runtime error below, such as text that is not a number, jumps to L0.
            On Error GoTo L0
            Dim val As Integer

            If sender.Text = "" Or sender.Text = " " Then
                ' Clearing a single space fires TextChanged, so send runs again on the now empty
                ' box.
                If sender.Text = " " Then
                    sender.Text = ""
                End If
            Else
                ' The conversion throws on non-numeric text, which sends control to L0.
                val = CType(sender.Text, Integer)
            End If

            Dim st As String = txtdbm_2.Text.PadLeft(1, "0"c) & txtdbm_1.Text.PadLeft(1, "0"c) & txtdbm_0.Text.PadLeft(1, "0"c)
            Dim pwr As Double = APConv.StrToD(st)
            ' The sign lives only in the button text; the digit boxes always hold the magnitude.
            If btnplusminus.Text = "-" Then
                pwr = -pwr
            End If
            If (pwr > maxpwr_int) Or (pwr < minpwr_int) Then
                ' setpwr writes the nearest limit, sign and digits, and raises pwrchange once.
                setpwr(pwr)
                Exit Sub
            End If
            RaiseEvent pwrchange()
        End If
        Exit Sub
' oks is cleared around the reset so that emptying the box does not re-enter send.
L0:
        MsgBox("Enter numbers!!!", , "Attention!!!")
        oks = False
        sender.Text = ""
        oks = True
    End Sub

    ''' <summary>
    ''' When stepping is 0.5, rounds to the nearest multiple of 5; other stepping values pass
    ''' through unchanged. Negatives are mirrored so rounding is symmetric. Example: 17 gives 19 -
    ''' (19 Mod 5) = 15, 18 gives 20, and -13 gives -15.
    ''' </summary>
    Private Function RoundPower(ByVal Pow As Integer) As Integer
        If Pow >= 0 Then
            If stepping_int = 0.5 Then
                Pow = Pow + 2 - ((Pow + 2) Mod 5)
            End If
        Else
            Pow = -Pow
            If stepping_int = 0.5 Then
                Pow = Pow + 2 - ((Pow + 2) Mod 5)
            End If
            Pow = -Pow
        End If
        Return Pow
    End Function

    ''' <summary>
    ''' Adds a step to the shown value, rounds it, clamps only at the upper limit, and rewrites the
    ''' sign and all three digits. decreasedb is the same with subtraction and the lower limit.
    ''' </summary>
    Private Sub increasedb(ByVal val As Integer)
        ' Keeps send quiet while the boxes are rewritten below.
        oks = False
        ' With sign "-" and boxes 0, 1, 2, the value read here is -12.
        Dim a As String = txtdbm_2.Text.PadLeft(1, "0"c) & txtdbm_1.Text.PadLeft(1, "0"c) & txtdbm_0.Text.PadLeft(1, "0"c)
        Dim no As Integer = APConv.StrToI32(a)
        If btnplusminus.Text = "-" Then
            no = -no
        End If
        ' Only the units step becomes 5; tens and hundreds steps stay as given. From 12, a units
        ' click gives 17, which RoundPower turns into 15.
        If stepping_int = 0.5 And val = 1 Then
            val = 5
        End If
        no = no + val
        no = RoundPower(no)
        If (no > maxpwr_int) Then
            no = maxpwr_int
        End If
        ' Digits are picked by position from this text. For negatives, a(0) is the minus sign, so
        ' indexing starts at 1. Example: -35 gives "-35", and the boxes become 0, 3, 5.
        a = APConv.ToStr(no)
        If no >= 0 Then
            btnplusminus.Text = "+"
            If no < 10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = a(0)
            ElseIf no < 100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = a(0)
                txtdbm_0.Text = a(1)
            Else
                txtdbm_2.Text = a(0)
                txtdbm_1.Text = a(1)
                txtdbm_0.Text = a(2)
            End If
        Else
            btnplusminus.Text = "-"
            If no > -10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = a(1)
            ElseIf no > -100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = a(1)
                txtdbm_0.Text = a(2)
            Else
                txtdbm_2.Text = a(1)
                txtdbm_1.Text = a(2)
                txtdbm_0.Text = a(3)
            End If
        End If
        oks = True
        ' A zero step only reformats, so no event is raised.
        If val <> 0 Then
            send(txtdbm_2)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of increasedb that subtracts the step and clamps only at minpwr.
    ''' </summary>
    Private Sub decreasedb(ByVal val As Integer)
        oks = False
        Dim a As String = txtdbm_2.Text.PadLeft(1, "0"c) & txtdbm_1.Text.PadLeft(1, "0"c) & txtdbm_0.Text.PadLeft(1, "0"c)
        Dim no As Integer = APConv.StrToI32(a)
        If btnplusminus.Text = "-" Then
            no = -no
        End If
        If stepping_int = 0.5 And val = 1 Then
            val = 5
        End If
        no = no - val
        no = RoundPower(no)
        ' From -495 a hundreds step gives -595, which is clamped to the default -500.
        If (no < minpwr_int) Then
            no = minpwr_int
        End If
        a = APConv.ToStr(no)
        If no >= 0 Then
            btnplusminus.Text = "+"
            If no < 10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = a(0)
            ElseIf no < 100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = a(0)
                txtdbm_0.Text = a(1)
            Else
                txtdbm_2.Text = a(0)
                txtdbm_1.Text = a(1)
                txtdbm_0.Text = a(2)
            End If
        Else
            btnplusminus.Text = "-"
            If no > -10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = a(1)
            ElseIf no > -100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = a(1)
                txtdbm_0.Text = a(2)
            Else
                txtdbm_2.Text = a(1)
                txtdbm_1.Text = a(2)
                txtdbm_0.Text = a(3)
            End If
        End If
        oks = True
        If val <> 0 Then
            send(txtdbm_2)
        End If
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Clamps val to both limits, writes the sign and digits the same way as increasedb, then calls
    ''' send, which raises pwrchange because the value is now in range. Example: 200 with the
    ''' default limits shows + 1 5 0.
    ''' </summary>
    Public Sub setpwr(ByVal val As Integer)
        oks = False
        Dim a As String
        Dim no As Integer = val
        If no > maxpwr_int Then
            no = maxpwr_int
        End If
        If no < minpwr_int Then
            no = minpwr_int
        End If
        a = APConv.ToStr(no)
        If no >= 0 Then
            btnplusminus.Text = "+"
            If no < 10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = a(0)
            ElseIf no < 100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = a(0)
                txtdbm_0.Text = a(1)
            Else
                txtdbm_2.Text = a(0)
                txtdbm_1.Text = a(1)
                txtdbm_0.Text = a(2)
            End If
        Else
            btnplusminus.Text = "-"
            If no > -10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = a(1)
            ElseIf no > -100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = a(1)
                txtdbm_0.Text = a(2)
            Else
                txtdbm_2.Text = a(1)
                txtdbm_1.Text = a(2)
                txtdbm_0.Text = a(3)
            End If
        End If
        oks = True
        send(txtdbm_2)
    End Sub

    ''' <summary>
    ''' Reads the boxes and sign the way send does; the Double result is converted to the Integer
    ''' return value.
    ''' </summary>
    Public Function getpwr() As Integer
        Dim pwr As String = txtdbm_2.Text.PadLeft(1, "0"c) & txtdbm_1.Text.PadLeft(1, "0"c) & txtdbm_0.Text.PadLeft(1, "0"c)
        ' One leading zero is dropped; empty boxes read as 0.
        If pwr.StartsWith("0") Then
            pwr = pwr.Remove(0, 1)
        End If
        Dim ret As Double = APConv.StrToD(pwr)
        If btnplusminus.Text = "-" Then
            ret = -ret
        End If
        Return ret
    End Function

#End Region

#Region "Increase & Decrease power by switch"

#Region "Power++"

    Private Sub t_1_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_p.Tick
        ' The first wait + 1 ticks after MouseDown only count, which gives a hold delay before
        ' repeating. With speed 100 and wait 3, the first repeated step comes on the fifth tick,
        ' about 500 ms after the press.
        If hold_count > wait_int Then
            increasedb(100)
        Else
            hold_count = hold_count + 1
        End If
    End Sub

    ''' <summary>
    ''' Same hold delay as t_1_p_Tick, stepping the hundreds down.
    ''' </summary>
    Private Sub t_1_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_m.Tick

        If hold_count > wait_int Then
            decreasedb(100)
        Else
            hold_count = hold_count + 1
        End If

    End Sub

    ''' <summary>
    ''' Same hold delay, stepping the tens up.
    ''' </summary>
    Private Sub t_2_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_p.Tick

        If hold_count > wait_int Then
            increasedb(10)
        Else
            hold_count = hold_count + 1
        End If
    End Sub

    ''' <summary>
    ''' Same hold delay, stepping the tens down.
    ''' </summary>
    Private Sub t_2_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_m.Tick

        If hold_count > wait_int Then
            decreasedb(10)
        Else
            hold_count = hold_count + 1
        End If
    End Sub

    ''' <summary>
    ''' Same hold delay, stepping the units up, which is 5 under stepping 0.5.
    ''' </summary>
    Private Sub t_3_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_p.Tick

        If hold_count > wait_int Then
            increasedb(1)
        Else
            hold_count = hold_count + 1
        End If
    End Sub

    ''' <summary>
    ''' Same hold delay, stepping the units down.
    ''' </summary>
    Private Sub t_3_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_m.Tick

        If hold_count > wait_int Then
            decreasedb(1)
        Else
            hold_count = hold_count + 1
        End If
    End Sub

    ''' <summary>
    ''' Resetting the shared counter restarts the hold delay. The timer runs until MouseUp or
    ''' MouseLeave stops it.
    ''' </summary>
    Private Sub btndbmp_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_2.MouseDown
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

    Private Sub appwr_v2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
#End Region

    ''' <summary>
    ''' Leaving the button ends repeating, just as releasing it does.
    ''' </summary>
    Private Sub btndbmp_2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_2.MouseLeave

        t_1_p.Stop()

    End Sub

    Private Sub btndbmp_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_1.MouseLeave

        t_2_p.Stop()

    End Sub

    Private Sub btndbmp_0_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_0.MouseLeave
        t_3_p.Stop()
    End Sub

    Private Sub btndbmm_2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_2.MouseLeave
        t_1_m.Stop()
    End Sub

    Private Sub btndbmm_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_1.MouseLeave
        t_2_m.Stop()
    End Sub

    Private Sub btndbmm_0_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_0.MouseLeave
        t_3_m.Stop()
    End Sub

#End Region

End Class
