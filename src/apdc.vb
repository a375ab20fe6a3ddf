' Holds a four-digit value split across four single-digit text boxes, with the most significant
' digit in txtpulse_4 and the least in txtpulse_1. getdc reads it back with a decimal point after
' the second digit. Plus and minus buttons for each place call increase or decrease, and holding a
' button starts a timer that repeats the step after a delay. Every change ends in send, which
' checks the typed text, pushes the value back inside mindc and maxdc, and raises dcchange. The
' oks flag must be False while increase, decrease and setdc rewrite the boxes, so their
' TextChanged handlers skip send until a single final call.
Imports System.ComponentModel
''DUTY CONTROL

Public Class apdc

#Region "Vars"

    ''' <summary>
    ''' Upper limit in the same units the boxes hold, so 9999 reads back from getdc as "99.99". It
    ''' is stored as a Double, while the maxdc property exposes it as an Integer.
    ''' </summary>
    Private maxdc_int As Double = 9999
    ''' <summary>
    ''' Lower limit in box units, so 2 reads back from getdc as "0.02".
    ''' </summary>
    Private mindc_int As Double = 2

    ''' <summary>
    ''' Gate checked at the top of send. While it is False, TextChanged events return at once. It
    ''' starts False, so send does nothing until setdc, increase or decrease has run once.
    ''' </summary>
    Private oks As Boolean = False
    ''' <summary>
    ''' Interval for every repeat timer. The field's starting value only reaches the timers when the
    ''' speed property is set, because only that setter calls change_speed.
    ''' </summary>
    Private speed_int As Integer = 100

    ''' <summary>
    ''' One counter shared by all eight timers. Each MouseDown resets it to 0 just before starting
    ''' its own timer.
    ''' </summary>
    Private hold_count As Integer
    ''' <summary>
    ''' Number of ticks a held button waits before it begins repeating.
    ''' </summary>
    Private wait_int As Integer = 3

#End Region
#Region "Events"

    ''' <summary>
    ''' Raised at the end of each send that passes the oks gate, including nested sends caused by
    ''' clamping. One change can therefore raise it more than once.
    ''' </summary>
    Event dcchange()
#End Region
#Region "Properties"
    ''' <summary>
    ''' The setter pushes the value to all eight timers at once. Timer intervals reject zero or
    ''' negative values.
    ''' </summary>
    <DefaultValue(100)> Public Property speed() As Integer
        Get
            Return speed_int
        End Get
        Set(ByVal value As Integer)
            speed_int = value
            change_speed(speed_int)


        End Set
    End Property
    ''' <summary>
    ''' Each tick handler reads this value, so a change takes effect even during a hold.
    ''' </summary>
    <DefaultValue(3)> Public Property wait() As Integer
        Get
            Return wait_int
        End Get
        Set(ByVal value As Integer)
            wait_int = value
        End Set
    End Property
    ''' <summary>
    ''' Changing a limit does not re-clamp the digits already shown. The new limit applies only on
    ''' the next send.
    ''' </summary>
    <DefaultValue(9999)> Public Property maxdc() As Integer
        Get
            Return maxdc_int
        End Get
        Set(ByVal value As Integer)
            maxdc_int = value
        End Set
    End Property
    <DefaultValue(2)> Public Property mindc() As Integer
        Get
            Return mindc_int
        End Get
        Set(ByVal value As Integer)
            mindc_int = value
        End Set
    End Property

#End Region

#Region "Subs"
    ''' <summary>
    ''' Four places times plus and minus gives the eight timers that get the same interval.
    ''' </summary>
    Private Sub change_speed(ByVal s As Integer)
        t_1_m.Interval = s
        t_1_p.Interval = s
        t_2_m.Interval = s
        t_2_p.Interval = s
        t_3_m.Interval = s
        t_3_p.Interval = s
        t_4_m.Interval = s
        t_4_p.Interval = s
    End Sub
    ''' <summary>
    ''' Has effect only once oks is True. It then re-applies the limits and raises dcchange for the
    ''' current digits.
    ''' </summary>
    Public Sub start()
        send(txtpulse_4)
    End Sub

    'bottoni pulsanti cyclo

    Private Sub btnp_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_4.Click
        ' Buttons and boxes numbered 4 work on the thousands place, but their repeat timers are
        ' t_1_p and t_1_m. The timer numbering runs the opposite way.
        increase(1000)
    End Sub


    Private Sub btnp_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_3.Click
        increase(100)
    End Sub


    Private Sub btnp_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_2.Click
        increase(10)
    End Sub


    Private Sub btnm_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_4.Click
        decrease(1000)
    End Sub


    Private Sub btnm_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_3.Click
        decrease(100)
    End Sub


    Private Sub btnm_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_2.Click
        decrease(10)
    End Sub

   
    ''' <summary>
    ''' Every box edit, whether typed or written by code, goes through send. This is why writers
    ''' lower oks first.
    ''' </summary>
    Private Sub txtpulse_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpulse_4.TextChanged

        send(txtpulse_4)

    End Sub


    Private Sub txtpulse_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpulse_3.TextChanged

        send(txtpulse_3)

    End Sub

    Private Sub txtpulse_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpulse_2.TextChanged
        send(txtpulse_2)
    End Sub

    Private Sub txtpulse_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpulse_1.TextChanged
        send(txtpulse_1)
    End Sub

    Private Sub send(ByVal sender As TextBox)
        If oks = True Then

            On Error GoTo l0
            Dim s As String
            Dim v As Double
            Dim h As Integer



            ' A lone space is cleared. Clearing it fires TextChanged again, and that nested send
            ' sees "" and treats the box as 0.
            If sender.Text = "" Or sender.Text = " " Then
                If sender.Text = " " Then
                    sender.Text = ""
                End If

            Else
                ' Assigning the text to an Integer makes VB convert it. Text that cannot convert
                ' raises an error that jumps to l0.
                h = sender.Text

            End If
            ' PadLeft with width 1 turns an empty box into "0" and leaves a one-character box
            ' unchanged. For example, boxes "1", "", "5", "0" join to "1050".
            s = txtpulse_4.Text.PadLeft(1, "0"c) & txtpulse_3.Text.PadLeft(1, "0"c) & txtpulse_2.Text.PadLeft(1, "0"c) & txtpulse_1.Text.PadLeft(1, "0"c)

            ' v is the joined digit string passed through APConv.StrToD, and it is what the limit
            ' checks below compare.
            v = APConv.StrToD(s)


            ' Writes the limit's digits right-aligned. These writes happen with oks True, so each
            ' changed box re-enters send through TextChanged. If the limit text is longer than four
            ' characters, no branch matches.
            If v > maxdc_int Then
                If APConv.ToStr(maxdc_int).Length = 1 Then
                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = "0"
                    txtpulse_2.Text = "0"
                    txtpulse_1.Text = APConv.ToStr(maxdc_int)(0)

                ElseIf APConv.ToStr(maxdc_int).Length = 2 Then


                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = "0"
                    txtpulse_2.Text = APConv.ToStr(maxdc_int)(0)
                    txtpulse_1.Text = APConv.ToStr(maxdc_int)(1)
                ElseIf APConv.ToStr(maxdc_int).Length = 3 Then

                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = APConv.ToStr(maxdc_int)(0)
                    txtpulse_2.Text = APConv.ToStr(maxdc_int)(1)
                    txtpulse_1.Text = APConv.ToStr(maxdc_int)(2)

                ElseIf APConv.ToStr(maxdc_int).Length = 4 Then

                    txtpulse_4.Text = APConv.ToStr(maxdc_int)(0)
                    txtpulse_3.Text = APConv.ToStr(maxdc_int)(1)
                    txtpulse_2.Text = APConv.ToStr(maxdc_int)(2)
                    txtpulse_1.Text = APConv.ToStr(maxdc_int)(3)
                End If


            End If

            ' Checked after the upper limit, so with consistent limits at most one of the two
            ' branches rewrites the boxes.
            If v < mindc_int Then
                If APConv.ToStr(mindc_int).Length = 1 Then
                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = "0"
                    txtpulse_2.Text = "0"
                    txtpulse_1.Text = APConv.ToStr(mindc_int)(0)

                ElseIf APConv.ToStr(mindc_int).Length = 2 Then


                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = "0"
                    txtpulse_2.Text = APConv.ToStr(mindc_int)(0)
                    txtpulse_1.Text = APConv.ToStr(mindc_int)(1)
                ElseIf APConv.ToStr(mindc_int).Length = 3 Then

                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = APConv.ToStr(mindc_int)(0)
                    txtpulse_2.Text = APConv.ToStr(mindc_int)(1)
                    txtpulse_1.Text = APConv.ToStr(mindc_int)(2)

                ElseIf APConv.ToStr(mindc_int).Length = 4 Then

                    txtpulse_4.Text = APConv.ToStr(mindc_int)(0)
                    txtpulse_3.Text = APConv.ToStr(mindc_int)(1)
                    txtpulse_2.Text = APConv.ToStr(mindc_int)(2)
                    txtpulse_1.Text = APConv.ToStr(mindc_int)(3)
                End If


            End If


            ' Reached whether or not clamping happened, so listeners see every accepted change.
            RaiseEvent dcchange()
        End If
        Exit Sub
' The error handler only runs from inside the oks block, because On Error is set there.
l0:

        MsgBox("Enter numbers!!!", , "Attention!!!")
        ' oks is dropped around the clear so the TextChanged it fires does not run send on the
        ' empty box. It is then restored.
        oks = False
        sender.Text = ""
        oks = True

    End Sub

    ''' <summary>
    ''' Adds val to the displayed number and rewrites the digits. For example, "0","9","9","5" joins
    ''' to 995, plus 10 gives 1005, and the last branch writes "1","0","0","5".
    ''' </summary>
    Private Sub increase(ByVal val As Integer)
        oks = False
        Dim s As String
        Dim h As Int32


        s = txtpulse_4.Text.PadLeft(1, "0"c) & txtpulse_3.Text.PadLeft(1, "0"c) & txtpulse_2.Text.PadLeft(1, "0"c) & txtpulse_1.Text.PadLeft(1, "0"c)

        h = APConv.StrToI32(s)

        h = h + val

        ' Only the upper limit is enforced here. The final send applies the lower limit.
        If h > maxdc_int Then
            h = maxdc_int

        End If

        s = APConv.ToStr(h)

        ' The branch is picked by digit count, and leading boxes are filled with "0" so the
        ' string's digits land right-aligned.
        If h < 10 Then


            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = "0"
            txtpulse_1.Text = s(0)

        ElseIf h < 100 Then


            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = s(0)
            txtpulse_1.Text = s(1)
        ElseIf h < 1000 Then

            txtpulse_4.Text = "0"
            txtpulse_3.Text = s(0)
            txtpulse_2.Text = s(1)
            txtpulse_1.Text = s(2)

        Else

            txtpulse_4.Text = s(0)
            txtpulse_3.Text = s(1)
            txtpulse_2.Text = s(2)
            txtpulse_1.Text = s(3)

        End If

        ' oks must be restored before this call, or send would return without clamping or raising
        ' dcchange.
        oks = True
        send(txtpulse_4)


    End Sub

    ''' <summary>
    ''' Mirrors increase. For example, boxes "0","0","0","3" give 3, minus 10 is -7, which is raised
    ''' to mindc (2), so the boxes show "0","0","0","2".
    ''' </summary>
    Private Sub decrease(ByVal val As Integer)
        oks = False
        Dim s As String
        Dim h As Int32


        s = txtpulse_4.Text.PadLeft(1, "0"c) & txtpulse_3.Text.PadLeft(1, "0"c) & txtpulse_2.Text.PadLeft(1, "0"c) & txtpulse_1.Text.PadLeft(1, "0"c)

        h = APConv.StrToI32(s)

        h = h - val

        ' Only the lower limit is enforced here. The final send re-checks the upper limit.
        If h < mindc_int Then
            h = mindc_int

        End If

        s = APConv.ToStr(h)

        If h < 10 Then


            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = "0"
            txtpulse_1.Text = s(0)

        ElseIf h < 100 Then


            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = s(0)
            txtpulse_1.Text = s(1)
        ElseIf h < 1000 Then

            txtpulse_4.Text = "0"
            txtpulse_3.Text = s(0)
            txtpulse_2.Text = s(1)
            txtpulse_1.Text = s(2)

        Else


            txtpulse_4.Text = s(0)
            txtpulse_3.Text = s(1)
            txtpulse_2.Text = s(2)
            txtpulse_1.Text = s(3)

        End If

        oks = True
        send(txtpulse_4)
    End Sub

    ''' <summary>
    ''' Takes a decimal value and scales it by 100 into box units. For example, 12.34 becomes 1234,
    ''' which is shown as "1","2","3","4" and read back by getdc as "12.34".
    ''' </summary>
    Public Sub setdc(ByVal val As Double)

        oks = False
        Dim s As String
        Dim h As Int32


        ' CType to Int32 rounds rather than truncates, so 0.125 * 100 = 12.5 becomes 12, since VB
        ' rounds halves to even.
        h = CType(val * 100, Int32)

        ' Both limits are applied here before the digits are written, unlike increase and
        ' decrease, which each apply only one.
        If h > maxdc_int Then
            h = maxdc_int

        End If
        If h < mindc_int Then
            h = mindc_int

        End If
        s = APConv.ToStr(h)

        If h < 10 Then


            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = "0"
            txtpulse_1.Text = s(0)

        ElseIf h < 100 Then


            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = s(0)
            txtpulse_1.Text = s(1)
        ElseIf h < 1000 Then

            txtpulse_4.Text = "0"
            txtpulse_3.Text = s(0)
            txtpulse_2.Text = s(1)
            txtpulse_1.Text = s(2)

        Else

            txtpulse_4.Text = s(0)
            txtpulse_3.Text = s(1)
            txtpulse_2.Text = s(2)
            txtpulse_1.Text = s(3)

        End If


        oks = True
        send(txtpulse_4)

    End Sub

    ''' <summary>
    ''' Reverses setdc by placing a point after the second box. For example, boxes "0","5","0","0"
    ''' give "05.00", which is returned as "5.00".
    ''' </summary>
    Public Function getdc() As String


        Dim s As String


        s = txtpulse_4.Text.PadLeft(1, "0"c) & txtpulse_3.Text.PadLeft(1, "0"c) & "." & txtpulse_2.Text.PadLeft(1, "0"c) & txtpulse_1.Text.PadLeft(1, "0"c)

        ' Only one leading zero is dropped, so boxes "0","0","5","0" give "00.50", which is
        ' returned as "0.50".
        If s.StartsWith("0") Then
            s = s.Remove(0, 1)

        End If
        If s = "" Then
            s = "0"
        End If


        Return s


    End Function

#End Region
#Region "Timer"
    Private Sub t_1_p_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_1_p.Tick


        ' The first wait + 1 ticks after a press only count. The button's Click on release still adds
        ' one step, so a short press moves the value once.
        If hold_count > wait_int Then
            increase(1000)
        Else
            hold_count = hold_count + 1
        End If


    End Sub

    ''' <summary>
    ''' Same delay-then-repeat pattern as t_1_p_Tick, stepping down by 1000 through decrease, which
    ''' applies mindc.
    ''' </summary>
    Private Sub t_1_m_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_1_m.Tick


        If hold_count > wait_int Then
            decrease(1000)
        Else
            hold_count = hold_count + 1
        End If

    End Sub

    ''' <summary>
    ''' Hundreds-place repeat, driven by the btnp_3 button.
    ''' </summary>
    Private Sub t_2_p_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_2_p.Tick


        If hold_count > wait_int Then
            increase(100)
        Else
            hold_count = hold_count + 1
        End If

    End Sub

    Private Sub t_2_m_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_2_m.Tick


        If hold_count > wait_int Then
            decrease(100)
        Else
            hold_count = hold_count + 1
        End If

    End Sub

    ''' <summary>
    ''' Tens-place repeat, driven by the btnp_2 button.
    ''' </summary>
    Private Sub t_3_p_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_3_p.Tick

        If hold_count > wait_int Then
            increase(10)
        Else
            hold_count = hold_count + 1
        End If

    End Sub

    Private Sub t_3_m_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_3_m.Tick

        If hold_count > wait_int Then
            decrease(10)
        Else
            hold_count = hold_count + 1
        End If

    End Sub

    ''' <summary>
    ''' Resetting hold_count gives every press the full delay before repeating.
    ''' </summary>
    Private Sub btnp_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_4.MouseDown
        hold_count = 0
        t_1_p.Start()

    End Sub

    ''' <summary>
    ''' Stopping on release ends the repeat. The Click that follows still adds one step.
    ''' </summary>
    Private Sub btnp_4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_4.MouseUp
        t_1_p.Stop()

    End Sub

    Private Sub btnm_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_4.MouseDown

        hold_count = 0
        t_1_m.Start()

    End Sub

    Private Sub btnm_4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_4.MouseUp
        t_1_m.Stop()

    End Sub

    Private Sub btnp_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_3.MouseDown
        hold_count = 0
        t_2_p.Start()

    End Sub

    Private Sub btnp_3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_3.MouseUp
        t_2_p.Stop()

    End Sub

    Private Sub btnm_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_3.MouseDown
        hold_count = 0
        t_2_m.Start()

    End Sub

    Private Sub btnm_3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_3.MouseUp
        t_2_m.Stop()
    End Sub

    Private Sub btnp_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_2.MouseDown
        hold_count = 0
        t_3_p.Start()

    End Sub

    Private Sub btnp_2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_2.MouseUp
        t_3_p.Stop()
    End Sub

    Private Sub btnm_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_2.MouseDown
        hold_count = 0
        t_3_m.Start()

    End Sub

    Private Sub btnm_2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_2.MouseUp
        t_3_m.Stop()

    End Sub

    ''' <summary>
    ''' Units-place buttons use the same Click and hold pattern as the other places, stepping by 1.
    ''' </summary>
    Private Sub btnp_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_1.Click
        increase(1)

    End Sub

    Private Sub btnm_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_1.Click

        decrease(1)

    End Sub

    ''' <summary>
    ''' With wait at 3, ticks one through four only count, and from the fifth tick each tick adds 1.
    ''' </summary>
    Private Sub t_4_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_p.Tick
        If hold_count > wait_int Then
            increase(1)

        Else
            hold_count = hold_count + 1
        End If
    End Sub

    Private Sub t_4_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_m.Tick
        If hold_count > wait_int Then
            decrease(1)
        Else
            hold_count = hold_count + 1
        End If
    End Sub

    Private Sub btnp_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_1.MouseDown
        hold_count = 0
        t_4_p.Start()
    End Sub

    Private Sub btnp_1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_1.MouseUp
        t_4_p.Stop()
    End Sub

    Private Sub btnm_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_1.MouseDown
        hold_count = 0
        t_4_m.Start()
    End Sub

    Private Sub btnm_1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_1.MouseUp
        t_4_m.Stop()
    End Sub

    ''' <summary>
    ''' Stops the repeat when the pointer leaves the button while it is held. Otherwise the timer
    ''' would keep stepping until a MouseUp reached this button.
    ''' </summary>
    Private Sub btnp_4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnp_4.MouseLeave
        t_1_p.Stop()
    End Sub

    Private Sub btnp_3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnp_3.MouseLeave
        t_2_p.Stop()
    End Sub

    Private Sub btnp_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnp_2.MouseLeave
        t_3_p.Stop()
    End Sub

    Private Sub btnp_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnp_1.MouseLeave
        t_4_p.Stop()
    End Sub
    Private Sub btnm_4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnm_4.MouseLeave
        t_1_m.Stop()
    End Sub

    Private Sub btnm_3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnm_3.MouseLeave
        t_2_m.Stop()
    End Sub

    Private Sub btnm_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnm_2.MouseLeave
        t_3_m.Stop()
    End Sub

    Private Sub btnm_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnm_1.MouseLeave
        t_4_m.Stop()
    End Sub

#End Region

End Class
