''' <summary>
''' Edits a three-digit value held one digit per text box (TextBox6 hundreds, TextBox7 tens,
''' TextBox8 units) and raises freqchange after each accepted change. A button click steps one digit
''' up or down once. Holding a button starts one of six timers that keep stepping after a delay set
''' by wait, at the interval set by speed. increase and decrease rebuild the number, clamp it, and
''' write the digits back with oks off so the three box updates raise nothing, then call send once.
''' setf loads a value from outside and getfreq reads it back.
''' </summary>
Public Class apfreq_v4
    Dim maxfreq_int As Double = 100
    Dim minfreq_int As Double = 1
    ''' <summary>
    ''' Gate for send: while False, text changes raise no event. It starts False, so nothing is
    ''' raised (start included) until setf, increase or decrease first sets it True.
    ''' </summary>
    Dim oks As Boolean = False
    Dim speed_int As Integer = 100
    ''' <summary>
    ''' Shared by all six timers; each MouseDown resets it to 0, so it counts ticks for whichever
    ''' button is held now.
    ''' </summary>
    Dim hold_count As Integer
    Dim wait_int As Integer = 3
    Public Event freqchange()

    ''' <summary>
    ''' DefaultValue only tells the designer which value needs no serializing; the field initializer
    ''' sets the real starting value.
    ''' </summary>
    <System.ComponentModel.DefaultValue(100.0)> _
    Public Property maxfreq() As Double
        Get
            Return maxfreq_int
        End Get
        Set(ByVal value As Double)
            maxfreq_int = value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(1.0)> _
    Public Property minfreq() As Double
        Get
            Return minfreq_int
        End Get
        Set(ByVal value As Double)
            minfreq_int = value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(100)> _
    Public Property speed() As Integer
        Get
            Return speed_int
        End Get
        Set(ByVal value As Integer)
            speed_int = value
            change_speed(speed_int)
        End Set
    End Property
    <System.ComponentModel.DefaultValue(3)> _
    Public Property wait() As Integer
        Get
            Return wait_int
        End Get
        Set(ByVal value As Integer)
            wait_int = value
        End Set
    End Property
    ''' <summary>
    ''' Gives every repeat timer the same Interval, so all digits repeat at one rate; the speed
    ''' setter is what calls this.
    ''' </summary>
    Private Sub change_speed(ByVal s As Integer)
        t_2_m.Interval = s
        t_2_p.Interval = s
        t_3_m.Interval = s
        t_3_p.Interval = s
        t_4_m.Interval = s
        t_4_p.Interval = s
    End Sub
    ''' <summary>
    ''' Raises freqchange for the current digits through send, but only once oks is already True.
    ''' </summary>
    Public Sub start()
        send(TextBox6)
    End Sub
    ''' <summary>
    ''' Empty text passes, a lone space is cleared and passes, and other text must convert to
    ''' Integer in the assignment to c; if it cannot, the error jumps to ll.
    ''' </summary>
    Private Sub send(ByVal sender As System.Windows.Forms.TextBox)
        On Error GoTo ll
        If oks = True Then
            Dim c As Integer
            If sender.Text = "" Or sender.Text = " " Then
                If sender.Text = " " Then sender.Text = ""
            Else
                c = sender.Text
            End If
            ' Raised for empty and numeric text alike, but never on the error path.
            RaiseEvent freqchange()
        End If
        Exit Sub
' oks is off while the box is cleared, so the TextChanged this causes returns at once; no event is
' raised for the bad entry.
ll:     MsgBox("Enter numbers!!!", MsgBoxStyle.OkOnly, "Attention!!!")
        oks = False
        sender.Text = ""
        oks = True
    End Sub
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        send(TextBox6)
    End Sub
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        send(TextBox7)
    End Sub
    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        send(TextBox8)
    End Sub
    Private Sub increase(ByVal send As TextBox)
        oks = False
        ' PadLeft(1, "0"c) turns an empty box into "0", so a blank digit counts as zero.
        Dim formula As String = TextBox6.Text.PadLeft(1, "0"c) & TextBox7.Text.PadLeft(1, "0"c) & TextBox8.Text.PadLeft(1, "0"c)
        Dim d As Double = APConv.StrToD(formula)
        Select Case send.Name
            Case "TextBox6"
                ' Hundreds stops at 9 with no wrap, so 9xx is never stepped up here.
                If send.Text <> "9" Then d = d + 100
            Case "TextBox7"
                ' A 9 in tens still steps when hundreds is not 9, carrying into it: 095 becomes
                ' 105, while 99x is left alone.
                If send.Text <> "9" Then d = d + 10 Else If TextBox6.Text <> "9" Then d = d + 10
            Case "TextBox8"
                ' Same carry across two digits: 199 becomes 200 and 099 becomes 100, while 999
                ' stays.
                If send.Text <> "9" Then d = d + 1 Else If TextBox7.Text <> "9" Then d = d + 1 Else If TextBox6.Text <> "9" Then d = d + 1
        End Select
        ' Clamped after stepping, so with the default maxfreq of 100 a tens step from 095 gives
        ' 105, then 100.
        If d > maxfreq_int Then d = maxfreq_int
        If d < minfreq_int Then d = minfreq_int

        formula = APConv.ToStr(d)
        ' Left-pads to three digits: 5 gives "5", then "05", then "005", so formula(0), (1) and
        ' (2) are hundreds, tens and units.
        If d < 100 Then formula = "0" & formula
        If d < 10 Then formula = "0" & formula
        TextBox6.Text = formula(0)
        TextBox7.Text = formula(1)
        TextBox8.Text = formula(2)
        oks = True
        ' One send after all three boxes are set raises freqchange once for the new value.
        Me.send(TextBox6)
    End Sub
    Private Sub decrease(ByVal send As TextBox)
        oks = False
        Dim formula As String = TextBox6.Text.PadLeft(1, "0"c) & TextBox7.Text.PadLeft(1, "0"c) & TextBox8.Text.PadLeft(1, "0"c)
        Dim d As Double = APConv.StrToD(formula)
        Select Case send.Name
            Case "TextBox6"
                ' Hundreds stops at 0 with no wrap.
                If send.Text <> "0" Then d = d - 100
            Case "TextBox7"
                ' Borrow: a 0 in tens still steps down when hundreds is not 0, so 105 becomes 095.
                If send.Text <> "0" Then d = d - 10 Else If TextBox6.Text <> "0" Then d = d - 10
            Case "TextBox8"
                ' 100 on units becomes 099, while 000 stays.
                If send.Text <> "0" Then d = d - 1 Else If TextBox7.Text <> "0" Then d = d - 1 Else If TextBox6.Text <> "0" Then d = d - 1

        End Select
        ' A step down is clamped only to minfreq: with the default of 1, 001 stepped on units
        ' gives 0, then 1.
        If d < minfreq_int Then d = minfreq_int

        formula = APConv.ToStr(d)
        If d < 100 Then formula = "0" & formula
        If d < 10 Then formula = "0" & formula
        TextBox6.Text = formula(0)
        TextBox7.Text = formula(1)
        TextBox8.Text = formula(2)
        oks = True
        Me.send(TextBox6)
    End Sub
    ''' <summary>
    ''' A click steps once; holding the same button also starts t_4_p, which adds further steps
    ''' after the wait.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        increase(TextBox6)
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        decrease(TextBox6)
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        increase(TextBox7)
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        decrease(TextBox7)
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        increase(TextBox8)
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        decrease(TextBox8)
    End Sub
    Public Sub setf(ByVal fq As String, Optional ByVal silent As Boolean = False)
        ' Strings of 11 or more characters are ignored. Those of 0 to 3 fill the digits from the
        ' right with zeros, so "7" gives 0, 0, 7. Lengths 4 to 10 leave the boxes unchanged but
        ' still reach send. Values are not clamped to minfreq or maxfreq here.
        If fq.Length < 11 Then
            ' oks is off so writing each box raises nothing on its own.
            oks = False
            If fq.Length = 3 Then
                TextBox6.Text = fq(0)
                TextBox7.Text = fq(1)
                TextBox8.Text = fq(2)
            ElseIf fq.Length = 2 Then
                TextBox6.Text = "0"
                TextBox7.Text = fq(0)
                TextBox8.Text = fq(1)
            ElseIf fq.Length = 1 Then
                TextBox6.Text = "0"
                TextBox7.Text = "0"
                TextBox8.Text = fq(0)
            ElseIf fq.Length = 0 Then
                TextBox6.Text = "0"
                TextBox7.Text = "0"
                TextBox8.Text = "0"
            End If
            oks = True
            ' silent sets the digits without raising freqchange.
            If silent = False Then send(TextBox6)
        End If
    End Sub
    Public Function getfreq() As String
        ' An empty box reads as 0, so "1", "" and "5" give "105".
        Return TextBox6.Text.PadLeft(1, "0"c) & TextBox7.Text.PadLeft(1, "0"c) & TextBox8.Text.PadLeft(1, "0"c)
    End Function
    ''' <summary>
    ''' While a button is held, the first wait + 1 ticks only count in hold_count, and each later
    ''' tick steps once. With wait 3 and speed 100, stepping starts at about 500 ms.
    ''' </summary>
    Private Sub t_4_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_p.Tick
        If hold_count > wait_int Then
            increase(TextBox6)
        Else
            hold_count = hold_count + 1
        End If
    End Sub
    ''' <summary>
    ''' Same delay and stepping as t_4_p, but stepping hundreds down.
    ''' </summary>
    Private Sub t_4_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_m.Tick
        If hold_count > wait_int Then
            decrease(TextBox6)
        Else
            hold_count = hold_count + 1
        End If
    End Sub
    ''' <summary>
    ''' The t_3 timers work on tens, t_2 on units and t_4 on hundreds; _p steps up and _m down.
    ''' </summary>
    Private Sub t_3_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_p.Tick
        If hold_count > wait_int Then
            increase(TextBox7)
        Else
            hold_count = hold_count + 1
        End If
    End Sub
    Private Sub t_3_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_m.Tick
        If hold_count > wait_int Then
            decrease(TextBox7)
        Else
            hold_count = hold_count + 1
        End If
    End Sub
    Private Sub t_2_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_p.Tick
        If hold_count > wait_int Then
            increase(TextBox8)
        Else
            hold_count = hold_count + 1
        End If
    End Sub
    Private Sub t_2_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_m.Tick
        If hold_count > wait_int Then
            decrease(TextBox8)
        Else
            hold_count = hold_count + 1
        End If
    End Sub
    Private Sub Button12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseDown
        ' Reset before starting so the delay counts from this press, not from the previous hold.
        hold_count = 0
        t_4_p.Start()
    End Sub
    Private Sub Button12_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseUp
        ' Releasing the button stops its repeat.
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

    ''' <summary>
    ''' Dragging off a held button stops its repeat, just as releasing it does.
    ''' </summary>
    Private Sub Button12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.MouseLeave
        t_4_p.Stop()
    End Sub
    Private Sub Button14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.MouseLeave
        t_3_p.Stop()
    End Sub
    Private Sub Button16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button16.MouseLeave
        t_2_p.Stop()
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
End Class
