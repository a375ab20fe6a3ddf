' A Windows Forms control that edits a frequency as a row of single-digit text boxes, eleven
' integer and three fractional, each with an up and a down button. The number in val_int is the
' shared state: a click or a held button passes a signed power of ten to AddOffset, which snaps it
' to MinStep, clamps it to minfreq/maxfreq and rewrites the boxes through Double2Ctrl. Typing in a
' box goes the other way through Ctrl2Double. Every rewrite by the code sets OmitTbEvent so
' TextChanged does not re-parse half-written boxes, and freqchange is raised afterwards. Reshape
' lays out the visible digits and unit labels from DigitsInt, DigitsFrac and DigitGroup.
Imports System.ComponentModel
Public Class apfreq_v2
    Private maxfreq_int As Double = 20000000000.0#
    <DefaultValue(20000000000.0)> _
    Property maxfreq() As Double
        Get
            Return maxfreq_int
        End Get
        Set(ByVal value As Double)
            maxfreq_int = value
            OmitTbEvent = True
            ' AddOffset(0) re-applies snapping and clamping to the current value under the new
            ' limit; freqchange is not raised even if the value moves.
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property
    Private minfreq_int As Double = 1000
    <DefaultValue(1000)> _
    Property minfreq() As Double
        Get
            Return minfreq_int
        End Get
        Set(ByVal value As Double)
            minfreq_int = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property
    Private minstep_int As Double = 0
    <System.ComponentModel.DefaultValue(0)> _
    Public Property MinStep() As Double
        Get
            Return minstep_int
        End Get
        Set(ByVal value As Double)
            minstep_int = value
            OmitTbEvent = True
            ' A new step re-snaps the current value at once, e.g. 1010 with MinStep 25 becomes
            ' 1000.
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property
    Private digitsInt_int As Integer = 9
    <DefaultValue(9)> _
    Property DigitsInt() As Integer
        Get
            Return digitsInt_int
        End Get
        Set(ByVal value As Integer)
            digitsInt_int = value
            ' Reshape re-lays out the digit row and then re-clamps the value, so both the width
            ' and the boxes follow the new count.
            Reshape()
        End Set
    End Property
    Private digitsFrac_int As Integer = 3
    <DefaultValue(3)> _
    Public Property DigitsFrac() As Integer
        Get
            Return digitsFrac_int
        End Get
        Set(ByVal value As Integer)
            digitsFrac_int = value
            Reshape()
        End Set
    End Property
    Private digitgroup_int As Boolean = True
    <DefaultValue(True)> _
    Public Property DigitGroup() As Boolean
        Get
            Return digitgroup_int
        End Get
        Set(ByVal value As Boolean)
            digitgroup_int = value
            Reshape()
        End Set
    End Property
    Private val_int As Double = 0
    Public Event freqchange()
    ''' <summary>
    ''' Reads and writes the hold timer's Interval directly, so it sets the auto-repeat period while
    ''' a button is held.
    ''' </summary>
    <DefaultValue(100)> _
    Property speed() As Integer
        Get
            Return tHold.Interval
        End Get
        Set(ByVal value As Integer)
            tHold.Interval = value
        End Set
    End Property
    ''' <summary>
    ''' Number of timer ticks skipped after a press before auto-repeat starts; it is copied into
    ''' HoldDelayCount on each MouseDown.
    ''' </summary>
    Private holddelay_int As Integer = 5
    <DefaultValue(5)> _
    Property HoldDelay() As Integer
        Get
            Return holddelay_int
        End Get
        Set(ByVal value As Integer)
            holddelay_int = value
        End Set
    End Property
    Private Sub send()
        RaiseEvent freqchange()
    End Sub

    ''' <summary>
    ''' Stays False through InitializeComponent so text set by the designer does not reach the
    ''' handlers before the control arrays exist.
    ''' </summary>
    Private InitDone As Boolean = False
    Private OmitTbEvent As Boolean = False
    Private Sub TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbK1.TextChanged, tbK2.TextChanged, tbK3.TextChanged, tb0.TextChanged, tb1.TextChanged, tb10.TextChanged, tb2.TextChanged, tb3.TextChanged, tb4.TextChanged, tb5.TextChanged, tb6.TextChanged, tb7.TextChanged, tb8.TextChanged, tb9.TextChanged
        ' Typed input is parsed from all boxes together; a parse failure restores the boxes inside
        ' Ctrl2Double and leaves val_int as it was.
        If (Not InitDone) Or OmitTbEvent Then Exit Sub
        'check and change values
        val_int = Ctrl2Double()
        'raise event
        send()
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnD0.Click, btnD1.Click, btnD2.Click, btnD3.Click, btnD4.Click, btnD5.Click, btnD6.Click, btnD7.Click, btnD8.Click, btnD9.Click, btnDK1.Click, btnDK2.Click, btnDK3.Click, btnD10.Click, btnU10.Click, btnU9.Click, btnU8.Click, btnU7.Click, btnU6.Click, btnU5.Click, btnU4.Click, btnU3.Click, btnU2.Click, btnU1.Click, btnU0.Click, btnUK1.Click, btnUK2.Click, btnUK3.Click
        If InitDone = False Then Exit Sub
        ' MouseDown also fires for this press and starts the hold timer, but HoldDelayCount keeps
        ' a short click to this single step.
        Dim BtnVal As Double = FindBtnOffsetValue(sender)
        OmitTbEvent = True
        AddOffset(BtnVal)
        OmitTbEvent = False
        send()
    End Sub

    Private HoldDelta As Double = 0
    Private HoldDelayCount As Integer
    Private Sub Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnD0.MouseDown, btnD1.MouseDown, btnD2.MouseDown, btnD3.MouseDown, btnD4.MouseDown, btnD5.MouseDown, btnD6.MouseDown, btnD7.MouseDown, btnD8.MouseDown, btnD9.MouseDown, btnDK1.MouseDown, btnDK2.MouseDown, btnDK3.MouseDown, btnD10.MouseDown, btnU10.MouseDown, btnU9.MouseDown, btnU8.MouseDown, btnU7.MouseDown, btnU6.MouseDown, btnU5.MouseDown, btnU4.MouseDown, btnU3.MouseDown, btnU2.MouseDown, btnU1.MouseDown, btnU0.MouseDown, btnUK1.MouseDown, btnUK2.MouseDown, btnUK3.MouseDown
        ' The delta is fixed at press time and reused by every tick until MouseUp or MouseLeave
        ' stops the timer.
        HoldDelta = FindBtnOffsetValue(sender)
        HoldDelayCount = holddelay_int
        tHold.Start()
    End Sub

    Private Sub Button_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnD0.MouseUp, btnD1.MouseUp, btnD2.MouseUp, btnD3.MouseUp, btnD4.MouseUp, btnD5.MouseUp, btnD6.MouseUp, btnD7.MouseUp, btnD8.MouseUp, btnD9.MouseUp, btnDK1.MouseUp, btnDK2.MouseUp, btnDK3.MouseUp, btnD10.MouseUp, btnU10.MouseUp, btnU9.MouseUp, btnU8.MouseUp, btnU7.MouseUp, btnU6.MouseUp, btnU5.MouseUp, btnU4.MouseUp, btnU3.MouseUp, btnU2.MouseUp, btnU1.MouseUp, btnU0.MouseUp, btnUK1.MouseUp, btnUK2.MouseUp, btnUK3.MouseUp
        tHold.Stop()
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnD0.MouseLeave, btnD1.MouseLeave, btnD2.MouseLeave, btnD3.MouseLeave, btnD4.MouseLeave, btnD5.MouseLeave, btnD6.MouseLeave, btnD7.MouseLeave, btnD8.MouseLeave, btnD9.MouseLeave, btnDK1.MouseLeave, btnDK2.MouseLeave, btnDK3.MouseLeave, btnD10.MouseLeave, btnU10.MouseLeave, btnU9.MouseLeave, btnU8.MouseLeave, btnU7.MouseLeave, btnU6.MouseLeave, btnU5.MouseLeave, btnU4.MouseLeave, btnU3.MouseLeave, btnU2.MouseLeave, btnU1.MouseLeave, btnU0.MouseLeave, btnUK1.MouseLeave, btnUK2.MouseLeave, btnUK3.MouseLeave
        tHold.Stop()
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' The first HoldDelay ticks only count down. With HoldDelay 5, ticks 1 to 5 are used up
        ' and the first repeat step comes on tick 6.
        If (HoldDelayCount > 0) Then
            HoldDelayCount = HoldDelayCount - 1
            Exit Sub
        End If
        OmitTbEvent = True
        AddOffset(HoldDelta)
        OmitTbEvent = False
        send()
    End Sub

    ''' <summary>
    ''' Maps a button to a signed power of ten: up integer button i gives 10^i, up fraction button i
    ''' gives 10^-(i+1), and down buttons give the negative. For example btnU3 gives 1000 and btnDK2
    ''' gives -0.01. A sender that matches none returns 0, so AddOffset then only re-clamps.
    ''' </summary>
    Private Function FindBtnOffsetValue(ByVal sender As System.Object) As Double
        Dim tmp As Integer = 0
        Dim Retval As Double = 0
        Dim found As Boolean = False
        'find pressed button
        If found = False Then
            For i = 0 To 10
                If btnUpInt(i).Equals(sender) Then
                    tmp = i
                    Retval = 10 ^ tmp
                    found = True
                    Exit For
                End If
            Next
        End If
        If found = False Then
            For i = 0 To 2
                If btnUpFrac(i).Equals(sender) Then
                    tmp = -(1 + i)
                    Retval = 10 ^ tmp
                    found = True
                    Exit For
                End If
            Next
        End If
        If found = False Then
            For i = 0 To 10
                If btnDownInt(i).Equals(sender) Then
                    tmp = i
                    Retval = -(10 ^ tmp)
                    found = True
                    Exit For
                End If
            Next
        End If
        If found = False Then
            For i = 0 To 2
                If btnDownFrac(i).Equals(sender) Then
                    tmp = -(1 + i)
                    Retval = -(10 ^ tmp)
                    found = True
                    Exit For
                End If
            Next
        End If
        Return Retval
    End Function

#Region "conversion"
    ''' <summary>
    ''' Upper bounds 11 and 3 give 12 and 4 slots. The constructor fills only indexes 0–10 and 0–2,
    ''' and every loop stays inside those.
    ''' </summary>
    Private btnUpInt(11) As Button
    Private btnDownInt(11) As Button

    Private btnUpFrac(3) As Button
    Private btnDownFrac(3) As Button

    Public tbInt(11) As TextBox 'integers part - tbInt(10) is most significant digit
    Private tbFrac(3) As TextBox ' fractional part tbFrac(0)

#Region "conversion2control"
    ''' <summary>
    ''' Builds the text most significant first, tbInt(10) down to tbInt(0), then the separator, then
    ''' tbFrac(0..2). PadLeft(1, "0") turns an empty box into "0". Boxes reading 00001234567 and 890
    ''' give 1234567.890.
    ''' </summary>
    Private Function Ctrl2Double() As Double
        Dim s As String = ""
        For i = 0 To 10
            s &= tbInt(10 - i).Text.PadLeft(1, "0"c)
        Next
        s &= APConv.DecimalSeparator
        For i = 0 To 2
            s &= tbFrac(i).Text.PadLeft(1, "0"c)
        Next
        Dim r As Double
        Try
            r = APConv.StrToD(s)
        Catch ex As Exception
            ' On bad input the boxes are rewritten from the last good value, and that value is
            ' returned, so callers and val_int keep the previous frequency.
            OmitTbEvent = True
            Double2Ctrl(val_int)
            OmitTbEvent = False
            r = val_int
            MsgBox("Enter numbers!!!", vbOKOnly, "Attention!!!")
        End Try
        Return r
    End Function

    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        ' Relies on APConv.ToStr(v, 11, 3) giving 11 integer characters, a one-character separator
        ' at index 11 and 3 fractional characters. The loops read positions 0–10 and 12–14 and
        ' skip the separator.
        Dim val As String = APConv.ToStr(ValDbl, 11, 3)
        If (val.Substring(0, 1) = "-") Then
            ' A leading minus is removed so the fixed positions line up; the boxes hold no sign.
            val = val.Substring(1)
        End If
        For i = 0 To 10
            ' Character 10-i goes to tbInt(i), so the first character of the string lands in the
            ' most significant box, tbInt(10).
            tbInt(i).Text = val.Substring(10 - i, 1)
        Next
        For i = 0 To 2
            tbFrac(i).Text = val.Substring(12 + i, 1)
        Next
    End Sub

    ''' <summary>
    ''' Applies a step to val_int, snaps it to MinStep, clamps it to the limits and redraws the
    ''' boxes. Callers set OmitTbEvent around it and raise freqchange themselves. Decimal Mod is
    ''' used so remainders such as 0.3 Mod 0.1 come out exact.
    ''' </summary>
    Private Sub AddOffset(ByVal Offset As Double)
        Dim temp As Double
        'change offset to minstep order
        If MinStep > 0 Then
            If Offset <> 0 Then
                ' A step no larger than MinStep is raised to one full MinStep, so small buttons
                ' still move the value. With MinStep 25 and val_int 1010, +10 becomes +25, giving
                ' 1035.
                If (Offset <= MinStep) And (Offset > 0) Then
                    Offset = MinStep
                ElseIf (Offset >= -MinStep) And (Offset < 0) Then
                    Offset = -MinStep
                Else
                    ' A larger step is cut down to a multiple of MinStep, e.g. 110 becomes 100
                    ' with MinStep 25.
                    Offset = Offset - (CDec(Offset) Mod CDec(MinStep))
                End If
            End If
            temp = val_int + Offset
            ' The sum is snapped toward zero to a multiple of MinStep: 1035 becomes 1025, and 1110
            ' becomes 1100.
            temp = temp - (CDec(temp) Mod CDec(MinStep))
        Else
            temp = val_int + Offset
        End If
        'check min/max values
        If (temp > maxfreq_int) Then
            temp = maxfreq_int
        ElseIf (temp < minfreq_int) Then
            temp = minfreq_int
        End If
        'change textboxes
        val_int = temp
        Double2Ctrl(val_int)
    End Sub
#End Region
#End Region
#Region "public methods"
    ''' <summary>
    ''' The value goes through AddOffset(0), so it is stored snapped and clamped; silent skips
    ''' freqchange.
    ''' </summary>
    Public Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        OmitTbEvent = True
        val_int = Val
        AddOffset(0)
        OmitTbEvent = False
        If (Not silent) Then send()
    End Sub

    Public Function GetVal() As Double
        ' Reads the boxes rather than val_int, so invalid box text brings up the message box and
        ' returns the last good value.
        Return Ctrl2Double()
    End Function

    Public Sub setf(ByVal fq As String, Optional ByVal silent As Boolean = False)
        ' Parse errors from APConv.StrToD are not caught here and reach the caller, before
        ' OmitTbEvent is set.
        val_int = APConv.StrToD(fq)
        ' OmitTbEvent is set only after parsing succeeds, so a parse error leaves the flag
        ' unchanged.
        OmitTbEvent = True
        AddOffset(0)
        OmitTbEvent = False
        If (Not silent) Then send()
    End Sub

    Public Function getfreq() As String
        ' Formats with DigitsInt and DigitsFrac, while the boxes always use the fixed 11 and 3.
        Return APConv.ToStr(Ctrl2Double(), digitsInt_int, digitsFrac_int)
    End Function

#End Region

#Region "constructor"
    Public Sub New()
        ' The arrays must be filled before Reshape, which indexes them. Reshape ends with
        ' AddOffset(0), so the initial value of 0 is clamped to minfreq, 1000 by default.
        InitDone = False

        InitializeComponent()

        btnUpInt(0) = btnU0
        btnUpInt(1) = btnU1
        btnUpInt(2) = btnU2
        btnUpInt(3) = btnU3
        btnUpInt(4) = btnU4
        btnUpInt(5) = btnU5
        btnUpInt(6) = btnU6
        btnUpInt(7) = btnU7
        btnUpInt(8) = btnU8
        btnUpInt(9) = btnU9
        btnUpInt(10) = btnU10
        btnDownInt(0) = btnD0
        btnDownInt(1) = btnD1
        btnDownInt(2) = btnD2
        btnDownInt(3) = btnD3
        btnDownInt(4) = btnD4
        btnDownInt(5) = btnD5
        btnDownInt(6) = btnD6
        btnDownInt(7) = btnD7
        btnDownInt(8) = btnD8
        btnDownInt(9) = btnD9
        btnDownInt(10) = btnD10

        btnUpFrac(0) = btnUK1
        btnUpFrac(1) = btnUK2
        btnUpFrac(2) = btnUK3
        btnDownFrac(0) = btnDK1
        btnDownFrac(1) = btnDK2
        btnDownFrac(2) = btnDK3


        tbInt(0) = tb0
        tbInt(1) = tb1
        tbInt(2) = tb2
        tbInt(3) = tb3
        tbInt(4) = tb4
        tbInt(5) = tb5
        tbInt(6) = tb6
        tbInt(7) = tb7
        tbInt(8) = tb8
        tbInt(9) = tb9
        tbInt(10) = tb10

        tbFrac(0) = tbK1
        tbFrac(1) = tbK2
        tbFrac(2) = tbK3

        lblmmHz.Visible = False
        lblhz.Visible = False
        lblkhz.Visible = False
        lblmhz.Visible = False
        lblghz.Visible = False

        lblpoint.Visible = False

        Me.Reshape()
        InitDone = True
    End Sub
#End Region

#Region "Reshape"

    'reshape object
    Public Sub Reshape()
        ' Lays out the digits from left to right starting at x = 5. Each digit takes 40 px and
        ' each group boundary adds 10 px. DigitsInt must stay within 0–11 and DigitsFrac within
        ' 0–3, because the loops index the control arrays directly.
        Dim xg As Integer = 5
        Dim group As Integer = 0
        Dim tmp As Integer
        'Icons
        lblmmHz.Visible = False
        lblhz.Visible = False
        lblkhz.Visible = False
        lblmhz.Visible = False
        lblghz.Visible = False
        lblpoint.Visible = False

        ' The leftmost unit label depends on the integer digit count: 1–3 gives Hz, 4–6 kHz, 7–9
        ' MHz and 10 or more GHz. A count of 0 also takes the Hz branch.
        If digitsInt_int < 4 Then
            lblhz.Location = New System.Drawing.Point(xg - 4, lblhz.Location.Y)
            lblhz.Visible = True
            group = 0
        ElseIf (digitsInt_int < 7) And (digitsInt_int > 3) Then

            lblkhz.Location = New System.Drawing.Point(xg - 4, lblkhz.Location.Y)
            lblkhz.Visible = True
            group = 1
        ElseIf (digitsInt_int < 10) And (digitsInt_int > 6) Then

            lblmhz.Location = New System.Drawing.Point(xg - 4, lblmhz.Location.Y)
            lblmhz.Visible = True
            group = 2
        ElseIf digitsInt_int > 9 Then

            lblghz.Location = New System.Drawing.Point(xg - 4, lblghz.Location.Y)
            lblghz.Visible = True
            group = 3
        End If

        'Int values
        For tmp = (digitsInt_int - 1) To 0 Step -1
            setDigitIntX(tmp, xg)
            setDigitIntVisible(tmp, True)
            xg = xg + 40
            ' After each digit whose index is a positive multiple of 3, a gap is added and the
            ' next smaller unit label is placed in it. With 9 digits the kHz label goes at x 131
            ' after digit 6 and the Hz label at 261 after digit 3. Without grouping only the
            ' leftmost label is shown.
            If (tmp Mod 3 = 0) And (tmp > 0) And digitgroup_int Then
                xg = xg + 10
                Select Case group
                    Case 1
                        lblhz.Location = New System.Drawing.Point(xg - 4, lblhz.Location.Y)
                        lblhz.Visible = True
                    Case 2
                        lblkhz.Location = New System.Drawing.Point(xg - 4, lblkhz.Location.Y)
                        lblkhz.Visible = True
                    Case 3
                        lblmhz.Location = New System.Drawing.Point(xg - 4, lblmhz.Location.Y)
                        lblmhz.Visible = True
                End Select
                group = group - 1
            End If
        Next
        'Frac values
        If (digitsFrac_int > 0) Then
            ' With 9 integer digits the point sits at 385 and the fraction digits at 401, 441 and
            ' 481.
            lblpoint.Location = New System.Drawing.Point(xg, lblpoint.Location.Y)
            lblpoint.Visible = True
            xg = xg + 16
            lblmmHz.Location = New System.Drawing.Point(xg - 4, lblmmHz.Location.Y)
            lblmmHz.Visible = True
        End If
        For tmp = 0 To digitsFrac_int - 1
            setDigitFracX(tmp, xg)
            setDigitFracVisible(tmp, True)
            xg = xg + 40
            ' Grouping inside the fraction adds a gap only between digits, never after the last
            ' one; with at most 3 fraction digits no gap occurs.
            If ((tmp + 1) Mod 3 = 0) And (tmp < (digitsFrac_int - 1)) And digitgroup_int Then
                xg = xg + 10
            End If
        Next
        'hide rest
        For tmp = digitsInt_int To 10
            setDigitIntVisible(tmp, False)
        Next
        For tmp = digitsFrac_int To 2
            setDigitFracVisible(tmp, False)
        Next
        ' The width follows the layout: 524 px for 9 integer and 3 fraction digits.
        Me.Size = New System.Drawing.Size(xg + 3, Me.Size.Height)

        OmitTbEvent = True
        ' Re-clamps and redraws the boxes after the layout change, without raising TextChanged.
        AddOffset(0)
        OmitTbEvent = False

    End Sub


    Private Sub setDigitIntX(ByVal Digit As Integer, ByVal x As Integer)
        ' The up button, down button and box of one digit share the same x; each keeps its own Y
        ' from the designer.
        btnUpInt(Digit).Location = New System.Drawing.Point(x, btnUpInt(Digit).Location.Y)
        btnDownInt(Digit).Location = New System.Drawing.Point(x, btnDownInt(Digit).Location.Y)
        tbInt(Digit).Location = New System.Drawing.Point(x, tbInt(Digit).Location.Y)
    End Sub

    Private Sub setDigitFracX(ByVal Digit As Integer, ByVal x As Integer)
        btnUpFrac(Digit).Location = New System.Drawing.Point(x, btnUpFrac(Digit).Location.Y)
        btnDownFrac(Digit).Location = New System.Drawing.Point(x, btnDownFrac(Digit).Location.Y)
        tbFrac(Digit).Location = New System.Drawing.Point(x, tbFrac(Digit).Location.Y)
    End Sub

    Private Sub setDigitIntVisible(ByVal Digit As Integer, ByVal v As Boolean)
        btnUpInt(Digit).Visible = v
        btnDownInt(Digit).Visible = v
        tbInt(Digit).Visible = v
    End Sub

    Private Sub setDigitFracVisible(ByVal Digit As Integer, ByVal v As Boolean)
        btnUpFrac(Digit).Visible = v
        btnDownFrac(Digit).Visible = v
        tbFrac(Digit).Visible = v
    End Sub

#End Region

End Class
