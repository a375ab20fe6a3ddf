''' <summary>
''' Edits an angle of 0 to 360 degrees in tenths, held in four single-digit text boxes: txtdbm_2,
''' txtdbm_1 and txtdbm_0 for the whole-degree digits and txtdbm_3 for tenths. It raises phasechange
''' after each accepted edit or step. Typing into a box goes through send, which checks that the
''' text is numeric and pulls the whole-degree part back into range. The plus and minus buttons, the
''' timers that repeat them while held, and setphase all work on an integer of tenths, write its
''' digits back while oks is False, and then call send once. The shared oks flag keeps these bulk
''' writes from raising one event per box, and getphase reads the boxes back as tenths.
''' </summary>
Public Class apphase

    ''' <summary>
    ''' Gate for send: while False, TextChanged does nothing, so the digit boxes can be rewritten
    ''' without each write raising phasechange. It starts False, and only increase, decrease,
    ''' setphase and the error path in send set it True.
    ''' </summary>
    Dim oks As Boolean = False

    ''' <summary>
    ''' Interval given to all eight repeat timers. DefaultValue only tells the designer which value
    ''' needs no saving; this initializer is what supplies 100 at run time.
    ''' </summary>
    Private speed_int As Integer = 100
    Private hold_count As Integer
    ''' <summary>
    ''' Hold counter and its limit. A held button steps only once hold_count exceeds wait_int, so the
    ''' first repeat comes on tick wait + 2. With wait 3 and speed 100 that is after about 500 ms,
    ''' then every 100 ms.
    ''' </summary>
    Private wait_int As Integer = 3

    ''' <summary>
    ''' Setting speed pushes the new interval into every timer at once through change_speed.
    ''' </summary>
    <System.ComponentModel.DefaultValue(100)> Public Property speed() As Integer
        Get
            Return speed_int
        End Get
        Set(ByVal value As Integer)
            speed_int = value
            change_speed(speed_int)
        End Set
    End Property
    ''' <summary>
    ''' No timer restart is needed, because each tick reads wait_int again, so a change takes effect
    ''' on the next tick.
    ''' </summary>
    <System.ComponentModel.DefaultValue(3)> Public Property wait() As Integer
        Get
            Return wait_int
        End Get
        Set(ByVal value As Integer)
            wait_int = value
        End Set
    End Property
    'event
    Public Event phasechange()

    'sub

    Private Sub change_speed(ByVal s As Integer)
        't_1_m
        t_1_m.Interval = s
        ' Each plus/minus pair gets the same interval s, so every digit repeats at one rate.
        t_1_p.Interval = s
        't_2_m
        t_2_m.Interval = s
        t_2_p.Interval = s
        't_3_m
        t_3_m.Interval = s
        t_3_p.Interval = s

        't_4_p
        't_4_m
        t_4_m.Interval = s
        t_4_p.Interval = s


    End Sub

    ''' <summary>
    ''' Runs send only once oks is True, that is after setphase, a button step or the error path. On
    ''' a fresh control it returns without raising phasechange.
    ''' </summary>
    Public Sub start()
        send(txtdbm_2)
    End Sub

    ''' <summary>
    ''' Steps are in tenths of a degree: the _2 buttons move 1000 (100°), _1 100 (10°), _0 10 (1°)
    ''' and _3 1 (0.1°).
    ''' </summary>
    Private Sub btndbmp_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_2.Click
        increase(1000)
    End Sub

    Private Sub btndbmp_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_1.Click
        increase(100)
    End Sub

    Private Sub btndbmp_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_0.Click
        increase(10)
    End Sub

    Private Sub btndbmm_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_2.Click
        decrease(1000)
    End Sub

    Private Sub btndbmm_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_1.Click
        decrease(100)
    End Sub

    Private Sub btndbmm_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_0.Click
        decrease(10)
    End Sub

    ''' <summary>
    ''' Every text change, including writes made by the code, routes to send, which is why those
    ''' writes are wrapped in oks = False.
    ''' </summary>
    Private Sub txtdbm_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_2.TextChanged
        send(txtdbm_2)
    End Sub

    Private Sub txtdbm_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_1.TextChanged
        send(txtdbm_1)
    End Sub

    Private Sub txtdbm_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_0.TextChanged
        send(txtdbm_0)
    End Sub
    'прием ввода
    Private Sub send(ByVal sender As System.Windows.Forms.TextBox)
        ' Does nothing while the gate is closed, so the digit writes in increase, decrease and
        ' setphase pass through silently.
        If oks = True Then
            ' Any runtime error in the rest of this block jumps to err, including a failed number
            ' conversion.
            On Error GoTo err
            If sender.Text = "" Or sender.Text = " " Then
                ' Clearing the box raises TextChanged again, so send re-enters with empty text,
                ' which takes the first branch.
                If sender.Text = " " Then
                    sender.Text = ""
                End If
            Else
                Dim u As Integer
                ' Assigning the text to an Integer converts it, and text that is not a number
                ' raises the error that sends control to err.
                u = sender.Text
            End If
            Dim s As String
            ' Reads only the three whole-degree boxes, and PadLeft turns an empty box into "0".
            ' For example, boxes "3", "", "5" give "305".
            s = txtdbm_2.Text.PadLeft(1, "0"c) + txtdbm_1.Text.PadLeft(1, "0"c) + txtdbm_0.Text.PadLeft(1, "0"c)
            Dim dv As Double = APConv.StrToD(s)
            ' With the boxes "3", "7", "0" (370) this writes 0 to all three. Each write has oks
            ' True, so it re-enters send through TextChanged.
            If dv > 360 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = "0"
            End If
            If dv < 0 Then
                ' A negative whole-degree value wraps to 360.
                txtdbm_2.Text = "3"
                txtdbm_1.Text = "6"
                txtdbm_0.Text = "0"
            End If
            RaiseEvent phasechange()
        End If
        ' Keeps the normal path from falling through into the err label.
        Return
err:    MsgBox("Enter numbers!!!", MsgBoxStyle.OkOnly, "Attention!!!")
        ' Closes the gate so that clearing the bad box does not re-enter send, then reopens it.
        oks = False
        sender.Text = ""
        oks = True
    End Sub

    Private Sub increase(ByVal val As Integer)
        ' Closes the gate so the four box writes below raise no event; the send call at the end
        ' raises phasechange once.
        oks = False
        Dim s As String
        ' Joins all four boxes into tenths: "0", "4", "5", "7" gives "0457", which is 457, or
        ' 45.7°.
        s = txtdbm_2.Text.PadLeft(1, "0"c) + txtdbm_1.Text.PadLeft(1, "0"c) + txtdbm_0.Text.PadLeft(1, "0"c) + txtdbm_3.Text.PadLeft(1, "0"c)
        Dim i As Int32 = APConv.StrToI32(s)
        i += val
        ' Going past 3600 resets to 0 instead of wrapping by the remainder: 3550 + 100 = 3650
        ' gives 0.
        If i > 3600 Then
            i = 0
        End If
        s = APConv.ToStr(i)
        ' The branch is picked by the size of i. For i = 57, the second branch writes 0 to the
        ' first two boxes and the two characters of s to the last two.
        If i < 10 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = "0"
            txtdbm_3.Text = s.Chars(0)
        ElseIf i < 100 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = s.Chars(0)
            txtdbm_3.Text = s.Chars(1)
        ElseIf i < 1000 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = s.Chars(0)
            txtdbm_0.Text = s.Chars(1)
            txtdbm_3.Text = s.Chars(2)
        Else
            txtdbm_2.Text = s.Chars(0)
            txtdbm_1.Text = s.Chars(1)
            txtdbm_0.Text = s.Chars(2)
            txtdbm_3.Text = s.Chars(3)
        End If
        oks = True
        ' With the gate open, this one call checks the value and raises phasechange for the whole
        ' step.
        send(txtdbm_2)
    End Sub

    Private Sub decrease(ByVal val As Integer)
        oks = False
        Dim s As String
        s = txtdbm_2.Text.PadLeft(1, "0"c) + txtdbm_1.Text.PadLeft(1, "0"c) + txtdbm_0.Text.PadLeft(1, "0"c) + txtdbm_3.Text.PadLeft(1, "0"c)
        Dim i As Int32 = APConv.StrToI32(s)
        i -= val
        ' Going below zero jumps to the top of the range: 50 - 100 = -50 gives 3600, or 360.0°.
        If i < 0 Then
            i = 3600
        End If
        s = APConv.ToStr(i)
        If i < 10 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = "0"
            txtdbm_3.Text = s.Chars(0)
        ElseIf i < 100 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = s.Chars(0)
            txtdbm_3.Text = s.Chars(1)
        ElseIf i < 1000 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = s.Chars(0)
            txtdbm_0.Text = s.Chars(1)
            txtdbm_3.Text = s.Chars(2)
        Else
            txtdbm_2.Text = s.Chars(0)
            txtdbm_1.Text = s.Chars(1)
            txtdbm_0.Text = s.Chars(2)
            txtdbm_3.Text = s.Chars(3)
        End If
        oks = True
        send(txtdbm_2)
    End Sub
    'пубик
    Public Sub setphase(ByVal val As Integer)
        oks = False
        Dim i As Int32 = val
        ' Both out-of-range sides give 0, unlike decrease, which wraps a negative to 3600. So
        ' setphase(4000) and setphase(-5) both show 0.
        If i > 3600 Then
            i = 0
        End If
        If i < 0 Then
            i = 0
        End If
        Dim s As String
        s = APConv.ToStr(i)
        If i < 10 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = "0"
            txtdbm_3.Text = s.Chars(0)
        ElseIf i < 100 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = s.Chars(0)
            txtdbm_3.Text = s.Chars(1)
        ElseIf i < 1000 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = s.Chars(0)
            txtdbm_0.Text = s.Chars(1)
            txtdbm_3.Text = s.Chars(2)
        Else
            txtdbm_2.Text = s.Chars(0)
            txtdbm_1.Text = s.Chars(1)
            txtdbm_0.Text = s.Chars(2)
            txtdbm_3.Text = s.Chars(3)
        End If
        oks = True
        ' Raises phasechange once, so callers that set the phase are notified just as for a user
        ' edit.
        send(txtdbm_2)
    End Sub

    ''' <summary>
    ''' Returns tenths of a degree, the unit setphase takes: for the text 123.4 it returns 1234.
    ''' </summary>
    Public Function getphase() As Integer
        Dim s As String
        ' Uses APConv.DecimalSeparator so the text matches what APConv.StrToD parses: boxes 0, 4,
        ' 5, 7 give "045" + separator + "7".
        s = txtdbm_2.Text.PadLeft(1, "0"c) + txtdbm_1.Text.PadLeft(1, "0"c) + txtdbm_0.Text.PadLeft(1, "0"c) + APConv.DecimalSeparator + txtdbm_3.Text.PadLeft(1, "0"c)
        If s.StartsWith("0") Then
            ' Removes only one leading zero, so "045.7" becomes "45.7".
            s = s.Remove(0, 1)
        End If
        If s = "" Then
            s = "0"
        End If
        Dim d As Double = APConv.StrToD(s)
        ' CInt rounds to the nearest integer, so a product such as 456.99999 from 45.7 * 10 still
        ' returns 457.
        Return CInt(d * 10)
    End Function

    'events

    Private Sub t_1_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_p.Tick
        ' Ticks only count until hold_count passes wait, and after that each tick steps. A press
        ' shorter than that pause gets its single step from Click alone.
        If hold_count > wait_int Then
            increase(1000)
        Else
            hold_count += 1
        End If
    End Sub

    ''' <summary>
    ''' Same pause-then-repeat rule as t_1_p_Tick, stepping the hundreds digit down.
    ''' </summary>
    Private Sub t_1_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_m.Tick
        If hold_count > wait_int Then
            decrease(1000)
        Else
            hold_count += 1
        End If
    End Sub

    Private Sub t_2_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_p.Tick
        If hold_count > wait_int Then
            increase(100)
        Else
            hold_count += 1
        End If
    End Sub

    Private Sub t_2_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_m.Tick
        If hold_count > wait_int Then
            decrease(100)
        Else
            hold_count += 1
        End If
    End Sub

    Private Sub t_3_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_p.Tick
        If hold_count > wait_int Then
            increase(10)
        Else
            hold_count += 1
        End If
    End Sub

    Private Sub t_3_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_m.Tick
        If hold_count > wait_int Then
            decrease(10)
        Else
            hold_count += 1
        End If
    End Sub

    Private Sub btndbmp_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_2.MouseDown
        ' Resetting hold_count restarts the pause on every press. It is shared by all eight timers, which
        ' works while only one button is held.
        hold_count = 0
        t_1_p.Start()
    End Sub

    Private Sub btndbmp_2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_2.MouseUp
        t_1_p.Stop()
    End Sub

    Private Sub btndbmm_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_2.MouseDown
        hold_count = 0
        t_1_m.Start()
    End Sub

    Private Sub btndbmm_2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_2.MouseUp
        t_1_m.Stop()
    End Sub

    Private Sub btndbmp_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_1.MouseDown
        hold_count = 0
        t_2_p.Start()
    End Sub

    Private Sub btndbmp_1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_1.MouseUp
        t_2_p.Stop()
    End Sub

    Private Sub btndbmm_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_1.MouseDown
        hold_count = 0
        t_2_m.Start()
    End Sub

    Private Sub btndbmm_1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_1.MouseUp
        t_2_m.Stop()
    End Sub

    Private Sub btndbmp_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_0.MouseDown
        hold_count = 0
        t_3_p.Start()
    End Sub

    Private Sub btndbmp_0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_0.MouseUp
        t_3_p.Stop()
    End Sub

    Private Sub btndbmm_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_0.MouseDown
        hold_count = 0
        t_3_m.Start()
    End Sub

    Private Sub btndbmm_0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_0.MouseUp
        t_3_m.Stop()
    End Sub

    Private Sub apphase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Leaving the button stops its timer the same way releasing it does.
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

    ''' <summary>
    ''' Tenths-digit pair: it steps by 1 after the same pause as the other digits.
    ''' </summary>
    Private Sub t_4_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_p.Tick
        If hold_count > wait_int Then
            increase(1)
        Else
            hold_count += 1
        End If
    End Sub

    Private Sub t_4_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_m.Tick
        If hold_count > wait_int Then
            decrease(1)
        Else
            hold_count += 1
        End If
    End Sub

    Private Sub btndbmp_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_3.Click
        increase(1)
    End Sub

    Private Sub btndbmm_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_3.Click
        decrease(1)
    End Sub

    ''' <summary>
    ''' The tenths box goes through the same numeric check, though send's range test reads only the
    ''' three whole-degree boxes.
    ''' </summary>
    Private Sub txtdbm_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_3.TextChanged
        send(txtdbm_3)
    End Sub

    ''' <summary>
    ''' The tenths buttons follow the same press, release and leave pattern as the other digits,
    ''' with t_4_p and t_4_m.
    ''' </summary>
    Private Sub btndbmp_3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_3.MouseDown
        hold_count = 0
        t_4_p.Start()
    End Sub

    Private Sub btndbmp_3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmp_3.MouseLeave
        t_4_p.Stop()
    End Sub

    Private Sub btndbmp_3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_3.MouseUp
        t_4_p.Stop()
    End Sub

    Private Sub btndbmm_3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_3.MouseDown
        hold_count = 0
        t_4_m.Start()
    End Sub

    Private Sub btndbmm_3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmm_3.MouseLeave
        t_4_m.Stop()
    End Sub

    Private Sub btndbmm_3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_3.MouseUp
        t_4_m.Stop()
    End Sub

End Class
