''' <summary>
''' Implements a frequency entry control that shows a value from 00000.0 to 99999.9. Five text boxes
''' hold the whole digits, TextBox4 the highest through TextBox8 the units, and TextBox9 holds the
''' tenths. Each digit has a plus and a minus button. A click calls increase or decrease, which
''' rebuild the number from all six boxes, step it by that digit's place value with carry or borrow,
''' clamp it and write every digit back. Holding a button starts a paired timer whose ticks repeat
''' the step after a wait counted in the shared hold_count. The oks flag is cleared while several
''' boxes are rewritten so their TextChanged handlers stay quiet, then set again before one final
''' send call raises freqchange; setf loads a value from text and getfreq reads it back.
''' </summary>
Public Class apfreq_v3


''' <summary>
''' Raised from send with no arguments, so listeners read the value through getfreq. It fires only
''' while oks is True, so a batch rewrite by increase, decrease or setf raises it once, at the end.
''' </summary>
Public Event freqchange()

#Region "Properties"

    ''' <summary>
    ''' DefaultValue tells the designer which value it can omit from generated code, so it is the
    ''' field's starting value, 99999.9.
    ''' </summary>
    <System.ComponentModel.DefaultValue(99999.9)> _
  Public Property maxfreq() As Double

        Get
            Return maxfreq_int

        End Get

        Set(ByVal valor As Double)

            ' No digits are redrawn here. The new ceiling is applied the next time increase
            ' clamps, or when setf receives six or more whole digits.
            maxfreq_int = valor

        End Set

    End Property

    ''' <summary>
    ''' DefaultValue only affects designer serialization and matches the field's start, 0.1.
    ''' </summary>
    <System.ComponentModel.DefaultValue(0.1)> _
    Public Property minfreq() As Double

        Get
            Return minfreq_int

        End Get

        Set(ByVal valor As Double)

            ' Read as the floor by increase, decrease and setf. Zero, unparsable text and input
            ' with no whole digits given to setf all land on this value. Setting it does not
            ' redraw the boxes.
            minfreq_int = valor

        End Set

    End Property


    ''' <summary>
    ''' Milliseconds between auto-repeat ticks. Only the setter pushes the value to the timers, so
    ''' until speed is assigned they keep whatever Interval they already have.
    ''' </summary>
    <System.ComponentModel.DefaultValue(100)> _
  Public Property speed() As Integer

        Get
            Return speed_int

        End Get

        Set(ByVal valor As Integer)

            speed_int = valor
            ' All twelve timers get the same interval, so every digit repeats at the same rate.
            change_speed(speed_int)

        End Set

    End Property


    ''' <summary>
    ''' Number of counting ticks before a held button starts repeating. Each Tick handler reads
    ''' wait_int on every tick, so a change takes effect even during a hold.
    ''' </summary>
    <System.ComponentModel.DefaultValue(3)> _
  Public Property wait() As Integer

        Get
            Return wait_int

        End Get

        Set(ByVal valor As Integer)

            wait_int = valor

        End Set

    End Property

#End Region

#Region "Private Variables"

    Private maxfreq_int As Double = 99999.9 'Hz
    Private minfreq_int As Double = 0.1 ' Hz
    ''' <summary>
    ''' Gate for send: while False, the TextChanged handlers do nothing and freqchange is not
    ''' raised. It starts False, so edits made before the first increase, decrease or setf pass
    ''' silently.
    ''' </summary>
    Private oks As Boolean = False
    Private speed_int As Integer = 100
    ''' <summary>
    ''' Starts at 0 and is reset only by the MouseDown handlers; the Tick handlers count it up
    ''' during the wait.
    ''' </summary>
    Private hold_count As Integer
    Private wait_int As Integer = 3

#End Region

    ''' <summary>
    ''' Sets both the plus and the minus timer of every digit. t_1 pairs with the tenths box
    ''' TextBox9 and t_6 with the top digit TextBox4.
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

        t_5_m.Interval = s
        t_5_p.Interval = s

        t_6_m.Interval = s
        t_6_p.Interval = s
    End Sub


    ' my custom function
    Public Sub start()
        ' Raises freqchange for the current value through send, but only once oks is True; before
        ' any increase, decrease or setf call it does nothing.
        send(TextBox4)
    End Sub


    ' my procedure
    Private Sub send(ByVal sender As TextBox)
        ' Any runtime error below, chiefly the conversion of the box text to Integer, jumps to L0.
        On Error GoTo L0

        ' is the freq free from all the errors?
        If oks Then
            ' Assigning the text to this Integer is what checks the input. Implicit conversion of
            ' text such as "7" succeeds, while text such as "x" throws and sends control to L0.
            Dim t As Integer 'letter

            ' is the tesxt box null??
            If ((sender.Text = "") Or (sender.Text = " ")) Then
                ' A single space is cleared. Setting Text re-enters send through TextChanged with
                ' oks still True, so that nested call raises freqchange for the empty box, and
                ' this call then raises it again.
                If sender.Text = " " Then
                    sender.Text = "" ' then that's perfect
                End If
            Else
                ' get letter from input
                t = sender.Text
            End If

            ' Also raised for an empty box, which getfreq reads as 0.
            RaiseEvent freqchange()

        End If
        ' Keeps the normal path from running into the handler below.
        Exit Sub

L0:
        ' there's something wrong in the program
        MsgBox("Enter numbers!!!", MsgBoxStyle.OkOnly, "Attention!!!")
        ' oks is cleared before the box is emptied, so the TextChanged that this assignment fires
        ' returns without raising freqchange. It is then set True again, which means a rejected
        ' entry raises no event at all.
        oks = False
        sender.Text = ""
        oks = True

    End Sub


    ''' <summary>
    ''' Every edit to a digit box routes to send. During the batched writes in increase, decrease
    ''' and setf, oks is False, so these calls stay silent.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        send(TextBox4)
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        send(TextBox5)
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        send(TextBox6)
    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        send(TextBox7)
    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        send(TextBox8)
    End Sub

    Private Sub TextBox9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        send(TextBox9) 
    End Sub


    ' INCREASE
    Private Sub increase(ByVal send As TextBox)
        ' Reads the six boxes into one number, adds the place value of the digit in send, clamps
        ' the result to minfreq and maxfreq, then rewrites every box with zero padding. The
        ' parameter named send hides the send method, which is why the last line calls Me.send.
        Dim temp_s As String
        Dim freq As Double
        Dim s As String

        ' Silences the TextChanged handlers for the six box writes below.
        oks = False

        ' PadLeft(1, "0"c) only turns an empty box into "0" and leaves a filled box unchanged.
        ' Example: boxes 0, 1, 2, 3, 4 and 5 give "01234", then the separator, then "5", which
        ' parses as 1234.5.
        s = TextBox4.Text.PadLeft(1, "0"c) + TextBox5.Text.PadLeft(1, "0"c) + TextBox6.Text.PadLeft(1, "0"c) + TextBox7.Text.PadLeft(1, "0"c) + TextBox8.Text.PadLeft(1, "0"c) + APConv.DecimalSeparator + TextBox9.Text.PadLeft(1, "0"c)

        freq = APConv.StrToD(s)

        ' The case is chosen by the control's Name. Each case adds its place value unless that
        ' digit and every digit above it show 9, so a carry happens only when a higher digit has
        ' room. Example: at 09990.0 with the tens box pressed, the tens, hundreds and thousands
        ' are 9 but the top box is 0, so 10 is added, giving 10000.0. At 99990.0 nothing changes.
        Select Case send.Name
            Case "TextBox4"
                ' The top digit has no higher box to carry into, so a 9 here blocks the step.
                If send.Text <> "9" Then
                    freq += 10000
                End If


            Case "TextBox5"
                If send.Text <> "9" Then
                    freq += 1000
                Else
                    If TextBox4.Text <> "9" Then
                        freq += 1000

                    End If
                End If

            Case "TextBox6"
                If send.Text <> "9" Then
                    freq += 100
                Else
                    If TextBox5.Text <> "9" Then
                        freq += 100
                    Else
                        If TextBox4.Text <> "9" Then
                            freq += 100

                        End If
                    End If
                End If

            Case "TextBox7"
                If send.Text <> "9" Then
                    freq += 10
                Else
                    If TextBox6.Text <> "9" Then
                        freq += 10
                    Else
                        If TextBox5.Text <> "9" Then
                            freq += 10
                        Else
                            If TextBox4.Text <> "9" Then
                                freq += 10

                            End If
                        End If
                    End If
                End If

            Case "TextBox8"
                If send.Text <> "9" Then
                    freq += 1
                Else
                    If TextBox7.Text <> "9" Then
                        freq += 1
                    Else
                        If TextBox6.Text <> "9" Then
                            freq += 1
                        Else
                            If TextBox5.Text <> "9" Then
                                freq += 1
                            Else
                                If TextBox4.Text <> "9" Then
                                    freq += 1

                                End If
                            End If
                        End If
                    End If
                End If

            ' The tenths step adds 0.1 to a Double. The sum is formatted by APConv.ToStr
            ' afterwards, and only the first character after the separator is shown.
            Case "TextBox9"
                If send.Text <> "9" Then
                    freq += 0.1
                Else
                    If TextBox8.Text <> "9" Then
                        freq += 0.1
                    Else
                        If TextBox7.Text <> "9" Then
                            freq += 0.1
                        Else
                            If TextBox6.Text <> "9" Then
                                freq += 0.1
                            Else
                                If TextBox5.Text <> "9" Then
                                    freq += 0.1
                                Else
                                    If TextBox4.Text <> "9" Then
                                        freq += 0.1
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

        End Select

        'range the frequency
        If freq > maxfreq_int Then
            ' If maxfreq has been lowered below the shown value, the next step lands on maxfreq
            ' whichever digit was pressed.
            freq = maxfreq_int
        End If
        ' Adding never lowers freq, so this applies only when the value was already below minfreq.
        ' With minfreq 50, pressing tenths at 00010.0 gives 10.1, which is raised to 50.
        If freq < minfreq_int Then
            freq = minfreq_int
        End If

        ' The checks below prepend one zero for each missing whole digit so the integer part is
        ' five characters long. Example: 5.3 passes all four tests and becomes "00005.3", while
        ' 1234 becomes "01234".
        temp_s = APConv.ToStr(freq)

        If freq < 10000 Then
            temp_s = "0" + temp_s
        End If
        If freq < 1000 Then
            temp_s = "0" + temp_s
        End If
        If freq < 100 Then
            temp_s = "0" + temp_s
        End If
        If freq < 10 Then
            temp_s = "0" + temp_s
        End If

        ' Indexes 0 to 4 are the five whole digits and index 5 is the separator.
        TextBox4.Text = temp_s(0)
        TextBox5.Text = temp_s(1)
        TextBox6.Text = temp_s(2)
        TextBox7.Text = temp_s(3)
        TextBox8.Text = temp_s(4)
        ' The tenths digit is at index 6. A whole number such as "01234" has length 5, so its
        ' tenths box gets "0".
        If temp_s.Length > 6 Then
            TextBox9.Text = temp_s(6)
        Else
            TextBox9.Text = "0"
        End If

        oks = True

        ' oks is True again before this single send call, so a whole step raises freqchange once.
        Me.send(TextBox4)


    End Sub


    ' DECREASE
    Private Sub decrease(ByVal send As TextBox)
        ' Mirror of increase. It rebuilds the value, subtracts the place value of the pressed
        ' digit unless that digit and every digit above it show 0, then clamps and rewrites the
        ' boxes. Only minfreq is checked here, because a step down never raises the value. temp_s
        ' first holds the joined box text and later the formatted result.
        Dim temp_s As String
        Dim freq As Double

        oks = False

        temp_s = TextBox4.Text.PadLeft(1, "0"c) + TextBox5.Text.PadLeft(1, "0"c) + TextBox6.Text.PadLeft(1, "0"c) + TextBox7.Text.PadLeft(1, "0"c) + TextBox8.Text.PadLeft(1, "0"c) + APConv.DecimalSeparator + 
                 TextBox9.Text.PadLeft(1, "0"c)

        freq = APConv.StrToD(temp_s)

        ' Borrow example: at 10000.0 with the units box pressed, the units, tens, hundreds and
        ' thousands are 0 but the top digit is 1. So 1 is subtracted, giving 9999.0, which is
        ' written back as 09999.0. At 00000.x the whole-digit minus buttons do nothing.
        Select Case send.Name
            Case "TextBox4"
                If send.Text <> "0" Then
                    freq -= 10000
                End If

            Case "TextBox5"
                If send.Text <> "0" Then
                    freq -= 1000
                Else
                    If TextBox4.Text <> "0" Then
                        freq -= 1000

                    End If
                End If

            Case "TextBox6"
                If send.Text <> "0" Then
                    freq -= 100
                Else
                    If TextBox5.Text <> "0" Then
                        freq -= 100
                    Else
                        If TextBox4.Text <> "0" Then
                            freq -= 100

                        End If
                    End If
                End If

            Case "TextBox7"
                If send.Text <> "0" Then
                    freq -= 10
                Else
                    If TextBox6.Text <> "0" Then
                        freq -= 10
                    Else
                        If TextBox5.Text <> "0" Then
                            freq -= 10
                        Else
                            If TextBox4.Text <> "0" Then
                                freq -= 10

                            End If
                        End If
                    End If
                End If

            Case "TextBox8"
                If send.Text <> "0" Then
                    freq -= 1
                Else
                    If TextBox7.Text <> "0" Then
                        freq -= 1
                    Else
                        If TextBox6.Text <> "0" Then
                            freq -= 1
                        Else
                            If TextBox5.Text <> "0" Then
                                freq -= 1
                            Else
                                If TextBox4.Text <> "0" Then
                                    freq -= 1

                                End If
                            End If
                        End If
                    End If
                End If

            Case "TextBox9"
                If send.Text <> "0" Then
                    freq -= 0.1
                Else
                    If TextBox8.Text <> "0" Then
                        freq -= 0.1
                    Else
                        If TextBox7.Text <> "0" Then
                            freq -= 0.1
                        Else
                            If TextBox6.Text <> "0" Then
                                freq -= 0.1
                            Else
                                If TextBox5.Text <> "0" Then
                                    freq -= 0.1
                                Else
                                    If TextBox4.Text <> "0" Then
                                        freq -= 0.1
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

        End Select

        ' A step below minfreq stops at minfreq. With the default 0.1, pressing tenths at 00000.1
        ' gives 0.0, which is raised back to 0.1.
        If freq < minfreq_int Then
            freq = minfreq_int
        End If

        temp_s = APConv.ToStr(freq)

        If freq < 10000 Then
            temp_s = "0" + temp_s
        End If
        If freq < 1000 Then
            temp_s = "0" + temp_s
        End If
        If freq < 100 Then
            temp_s = "0" + temp_s
        End If
        If freq < 10 Then
            temp_s = "0" + temp_s
        End If

        TextBox4.Text = temp_s(0)
        TextBox5.Text = temp_s(1)
        TextBox6.Text = temp_s(2)
        TextBox7.Text = temp_s(3)
        TextBox8.Text = temp_s(4)
        If temp_s.Length > 6 Then
            TextBox9.Text = temp_s(6)
        Else
            TextBox9.Text = "0"
        End If
        oks = True

        ' As in increase, one send after the rewrite raises freqchange once.
        Me.send(TextBox4)


    End Sub

    ' BUTTONS 'TextBox4'
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Button8 steps the top digit up and Button7 steps it down. The pairs below follow the
        ' same pattern, even number up and odd number down, for TextBox5 through TextBox9.
        increase(TextBox4)
    End Sub


    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        decrease(TextBox4)
    End Sub


    ' BUTTONS 'TextBox5'
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        increase(TextBox5)
    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        decrease(TextBox5)
    End Sub

    ' BUTTONS 'TextBox6'
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        increase(TextBox6)
    End Sub


    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        decrease(TextBox6)
    End Sub

    ' BUTTONS 'TextBox7'
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        increase(TextBox7)
    End Sub


    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        decrease(TextBox7)
    End Sub

    ' BUTTONS 'TextBox8'
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        increase(TextBox8)
    End Sub


    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        decrease(TextBox8)
    End Sub

    ' BUTTONS 'TextBox9'
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        increase(TextBox9)
    End Sub


    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        decrease(TextBox9)
    End Sub

    ''' <summary>
    ''' Loads a value from text such as "123.4" or "123,4" into the boxes. Zero, unparsable text,
    ''' text with no whole digits and text with six or more whole digits end in a recursive call
    ''' with minfreq or maxfreq. Otherwise the digits are right-aligned into the boxes without the
    ''' minfreq/maxfreq clamp that increase applies.
    ''' </summary>
    Public Sub setf(ByVal fq As String)

        Dim freq As Double
        Dim d As String

        ' Keeps the box writes below from raising freqchange one by one.
        oks = False

        ' Empty input becomes "0", which the zero test below turns into minfreq.
        If fq = "" Then
            fq = "0"
        End If

        ' Both separators map to APConv.DecimalSeparator, so the text parses and splits the same
        ' way whichever separator the caller used.
        fq = fq.Replace(".", APConv.DecimalSeparator)
        fq = fq.Replace(",", APConv.DecimalSeparator)

        ' A parse failure is treated like zero and ends at minfreq.
        Try
            freq = APConv.StrToD(fq)
        Catch ex As Exception
            freq = 0
        End Try

        If freq <> 0 Then

            If fq.Contains(APConv.DecimalSeparator) Then
                ' Only the first decimal digit is kept, truncated rather than rounded: "123.45"
                ' shows 00123 with tenths 4, and "123." shows tenths 0.
                d = fq.Substring(fq.IndexOf(APConv.DecimalSeparator) + 1).PadRight(1, "0"c)
                ' Cuts fq down to its whole part, so its length counts the whole digits.
                fq = fq.Remove(fq.IndexOf(APConv.DecimalSeparator))
                TextBox9.Text = d(0)
            Else
                TextBox9.Text = "0"
            End If

            ' Lengths 1 to 5 fill from the units box upward, with zeros in the boxes above.
            ' Example: "42" gives boxes 0, 0, 0, 4, 2.
            If (fq.Length < 6) And (fq.Length > 0) Then

                If fq.Length = 5 Then
                    TextBox4.Text = fq(0)
                    TextBox5.Text = fq(1)
                    TextBox6.Text = fq(2)
                    TextBox7.Text = fq(3)
                    TextBox8.Text = fq(4)

                ElseIf fq.Length = 4 Then
                    TextBox4.Text = "0"
                    TextBox5.Text = fq(0)
                    TextBox6.Text = fq(1)
                    TextBox7.Text = fq(2)
                    TextBox8.Text = fq(3)

                ElseIf fq.Length = 3 Then
                    TextBox4.Text = "0"
                    TextBox5.Text = "0"
                    TextBox6.Text = fq(0)
                    TextBox7.Text = fq(1)
                    TextBox8.Text = fq(2)

                ElseIf fq.Length = 2 Then
                    TextBox4.Text = "0"
                    TextBox5.Text = "0"
                    TextBox6.Text = "0"
                    TextBox7.Text = fq(0)
                    TextBox8.Text = fq(1)

                ElseIf fq.Length = 1 Then
                    TextBox4.Text = "0"
                    TextBox5.Text = "0"
                    TextBox6.Text = "0"
                    TextBox7.Text = "0"
                    TextBox8.Text = fq(0)

                End If

                oks = True

                ' As in increase, a single send raises freqchange once after all boxes are set.
                send(TextBox4)

            ElseIf fq.Length <= 0 Then

                ' Reached for input such as ".5": the value is nonzero but no whole digits remain.
                ' minfreq_int is a Double and is converted to text implicitly for the recursive
                ' call.
                setf(minfreq_int)

            ElseIf fq.Length >= 6 Then

                ' Six or more whole digits do not fit the five boxes, so maxfreq is loaded
                ' instead. With the default maxfreq, "123456" becomes 99999.9.
                setf(maxfreq_int)

            End If
        Else
            ' Zero, or text that failed to parse, lands here.
            setf(minfreq_int)
        End If


    End Sub

    ''' <summary>
    ''' Safe to call from a freqchange handler, because send runs only after every box holds its
    ''' final digit.
    ''' </summary>
    Public Function getfreq() As String
        ' Text as displayed, with APConv.DecimalSeparator between the whole digits and tenths. A
        ' box left empty reads as 0.
        Return TextBox4.Text.PadLeft(1, "0"c) + TextBox5.Text.PadLeft(1, "0"c) + TextBox6.Text.PadLeft(1, "0"c) + TextBox7.Text.PadLeft(1, "0"c) + TextBox8.Text.PadLeft(1, "0"c) + APConv.DecimalSeparator + TextBox9.Text.PadLeft(1, "0"c)
    End Function


#Region "MouseDownEvents"


    ''' <summary>
    ''' hold_count counts ticks since the button went down. The first wait + 1 ticks only count, so
    ''' with wait 3 and speed 100 the first repeat comes about 500 ms after the press. The Click
    ''' raised on release adds one step of its own.
    ''' </summary>
    Private Sub t_6_p_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_6_p.Tick
        If hold_count > wait_int Then
            increase(TextBox4)

        Else
            hold_count = hold_count + 1

        End If

    End Sub
    ''' <summary>
    ''' Same wait-then-repeat counting as t_6_p, but stepping TextBox4 down.
    ''' </summary>
    Private Sub t_6_m_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_6_m.Tick
        If hold_count > wait_int Then
            decrease(TextBox4)

        Else
            hold_count = hold_count + 1

        End If

    End Sub

    ''' <summary>
    ''' t_5 drives TextBox5. The timer numbers count up from t_1 on the tenths box to t_6 on the top
    ''' digit.
    ''' </summary>
    Private Sub t_5_p_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_5_p.Tick
        If hold_count > wait_int Then
            increase(TextBox5)

        Else
            hold_count = hold_count + 1

        End If

    End Sub
    Private Sub t_5_m_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_5_m.Tick
        If hold_count > wait_int Then
            decrease(TextBox5)

        Else
            hold_count = hold_count + 1

        End If

    End Sub


    Private Sub t_4_p_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_4_p.Tick
        If hold_count > wait_int Then
            increase(TextBox6)

        Else
            hold_count = hold_count + 1

        End If

    End Sub
    Private Sub t_4_m_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_4_m.Tick
        If hold_count > wait_int Then
            decrease(TextBox6)

        Else
            hold_count = hold_count + 1

        End If

    End Sub


    Private Sub t_3_p_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_3_p.Tick
        If hold_count > wait_int Then
            increase(TextBox7)

        Else
            hold_count = hold_count + 1

        End If

    End Sub
    Private Sub t_3_m_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_3_m.Tick
        If hold_count > wait_int Then
            decrease(TextBox7)

        Else
            hold_count = hold_count + 1

        End If

    End Sub


    Private Sub t_2_p_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_2_p.Tick
        If hold_count > wait_int Then
            increase(TextBox8)

        Else
            hold_count = hold_count + 1

        End If

    End Sub
    Private Sub t_2_m_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_2_m.Tick
        If hold_count > wait_int Then
            decrease(TextBox8)

        Else
            hold_count = hold_count + 1

        End If

    End Sub


    Private Sub t_1_p_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_1_p.Tick
        If hold_count > wait_int Then
            increase(TextBox9)

        Else
            hold_count = hold_count + 1

        End If

    End Sub
    Private Sub t_1_m_Tick(ByVal Sender As Object, ByVal E As System.EventArgs) Handles t_1_m.Tick
        If hold_count > wait_int Then
            decrease(TextBox9)

        Else
            hold_count = hold_count + 1

        End If

    End Sub


    ''' <summary>
    ''' hold_count is shared by all twelve timers, and each MouseDown resets it to restart the wait.
    ''' </summary>
    Private Sub Button8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseDown
        hold_count = 0
        ' Ticks continue until MouseUp or MouseLeave stops this timer.
        t_6_p.Start()

    End Sub
    ''' <summary>
    ''' MouseUp stops the timer but leaves hold_count as it is; the next MouseDown resets it.
    ''' </summary>
    Private Sub Button8_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseUp
        t_6_p.Stop()

    End Sub
    Private Sub Button7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseDown
        hold_count = 0
        t_6_m.Start()

    End Sub
    Private Sub Button7_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseUp
        t_6_m.Stop()

    End Sub

    Private Sub Button10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseDown
        hold_count = 0
        t_5_p.Start()

    End Sub
    Private Sub Button10_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseUp
        t_5_p.Stop()

    End Sub
    Private Sub Button9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseDown
        hold_count = 0
        t_5_m.Start()

    End Sub
    Private Sub Button9_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseUp
        t_5_m.Stop()

    End Sub



    Private Sub Button12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseDown
        hold_count = 0
        t_4_p.Start()

    End Sub
    Private Sub Button12_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseUp
        t_4_p.Stop()

    End Sub
    Private Sub Button11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseDown
        hold_count = 0
        t_4_m.Start()

    End Sub
    Private Sub Button11_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseUp
        t_4_m.Stop()

    End Sub


    Private Sub Button14_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseDown
        hold_count = 0
        t_3_p.Start()

    End Sub
    Private Sub Button14_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseUp
        t_3_p.Stop()

    End Sub
    Private Sub Button13_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseDown
        hold_count = 0
        t_3_m.Start()

    End Sub
    Private Sub Button13_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseUp
        t_3_m.Stop()

    End Sub


    Private Sub Button16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseDown
        hold_count = 0
        t_2_p.Start()

    End Sub
    Private Sub Button16_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseUp
        t_2_p.Stop()

    End Sub
    Private Sub Button15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseDown
        hold_count = 0
        t_2_m.Start()

    End Sub
    Private Sub Button15_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseUp
        t_2_m.Stop()

    End Sub


    Private Sub Button18_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button18.MouseDown
        hold_count = 0
        t_1_p.Start()

    End Sub
    Private Sub Button18_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button18.MouseUp
        t_1_p.Stop()

    End Sub
    Private Sub Button17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button17.MouseDown
        hold_count = 0
        t_1_m.Start()

    End Sub
    Private Sub Button17_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button17.MouseUp
        t_1_m.Stop()

    End Sub

#End Region

#Region "MouseLeaveEvents"


    ''' <summary>
    ''' Leaving the button stops the repeat even while the mouse button is still held down.
    ''' </summary>
    Private Sub Button8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.MouseLeave
        t_6_p.Stop()

    End Sub

    Private Sub Button10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.MouseLeave
        t_5_p.Stop()

    End Sub
    Private Sub Button12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.MouseLeave
        t_4_p.Stop()

    End Sub
    Private Sub Button14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.MouseLeave
        t_3_p.Stop()

    End Sub
    Private Sub Button16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button16.MouseLeave
        t_2_p.Stop()

    End Sub
    Private Sub Button18_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button18.MouseLeave
        t_1_p.Stop()

    End Sub


    ''' <summary>
    ''' The minus buttons stop their timers the same way as the plus buttons above.
    ''' </summary>
    Private Sub Button7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.MouseLeave
        t_6_m.Stop()

    End Sub
    Private Sub Button9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.MouseLeave
        t_5_m.Stop()

    End Sub
    Private Sub Button11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.MouseLeave
        t_4_m.Stop()

    End Sub
    Private Sub Button13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.MouseLeave
        t_3_m.Stop()

    End Sub
    Private Sub Button15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.MouseLeave
        t_2_m.Stop()

    End Sub
    Private Sub Button17_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button17.MouseLeave
        t_1_m.Stop()

    End Sub


#End Region

End Class
