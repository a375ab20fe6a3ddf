''' <summary>
''' A spinner-style frequency entry control that shows a value as up to eleven integer digits and
''' three fraction digits. Each digit has its own text box and an up and a down button. The value
''' lives in val_int: button clicks, press-and-hold timer ticks, property setters and SetVal all go
''' through AddOffset, which steps the value, snaps it to MinStep, clamps it to the min/max range
''' and rewrites the boxes. Typed edits are parsed back from the boxes by Ctrl2Double. OmitTbEvent
''' must be set around every programmatic rewrite so the TextChanged handler does not reparse
''' half-written digits, and InitDone keeps the handlers idle until the constructor finishes, while
''' Reshape lays out the visible digits and unit labels from the digit-count properties.
''' </summary>
Public Class apc_freq
    ''' <summary>
    ''' Range bounds and step size, applied in AddOffset; a MinStep of 0 turns snapping off.
    ''' </summary>
    Private maxfreq_int As Double = 20000000000.0
    Private minfreq_int As Double = 1000
    Private minstep_int As Double = 0

    ''' <summary>
    ''' Number of visible integer and fraction digits; Reshape indexes the control arrays with them,
    ''' so they must stay at most 11 and 3.
    ''' </summary>
    Private digitsInt_int As Integer = 9
    Private digitsFrac_int As Integer = 3
    Private digitgroup_int As Boolean = True

    ''' <summary>
    ''' Last value set by AddOffset or parsed from typed text; GetVal reads the boxes instead.
    ''' </summary>
    Private val_int As Double = 0
    ''' <summary>
    ''' Timer ticks ignored after a button press before auto-repeat starts.
    ''' </summary>
    Private holddelay_int As Integer = 5

    <System.ComponentModel.DefaultValue(20000000000.0)> _
    Public Property maxfreq() As Double
        Get
            Return maxfreq_int
        End Get
        Set(ByVal value As Double)
            ' Re-running AddOffset(0) pulls the current value into the new range, and onto the
            ' MinStep grid, then redraws it with TextChanged suppressed; no freqchange is raised.
            maxfreq_int = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property


    <System.ComponentModel.DefaultValue(1000)> _
    Public Property minfreq() As Double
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

    <System.ComponentModel.DefaultValue(0)> _
    Public Property MinStep() As Double
        Get
            Return minstep_int
        End Get
        Set(ByVal value As Double)
            ' A new step re-snaps the current value at once, e.g. 1234 with MinStep 100 becomes
            ' 1200.
            minstep_int = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <System.ComponentModel.DefaultValue(9)> _
    Public Property DigitsInt() As Integer
        Get
            Return digitsInt_int
        End Get
        Set(ByVal value As Integer)
            digitsInt_int = value
            ' Reshape ends with AddOffset(0), so the display is refreshed as well as relaid out.
            Reshape()
        End Set
    End Property


    <System.ComponentModel.DefaultValue(3)> _
    Public Property DigitsFrac() As Integer
        Get
            Return digitsFrac_int
        End Get
        Set(ByVal value As Integer)
            digitsFrac_int = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)> _
    Public Property DigitGroup() As Boolean
        Get
            Return digitgroup_int
        End Get
        Set(ByVal value As Boolean)
            digitgroup_int = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(100)> _
    Public Property speed() As Integer
        Get
            ' Reads and writes the hold timer's interval directly, so this sets the auto-repeat
            ' rate.
            Return tHold.Interval
        End Get
        Set(ByVal value As Integer)
            tHold.Interval = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(5)> _
    Public Property HoldDelay() As Integer
        Get
            Return holddelay_int
        End Get
        Set(ByVal value As Integer)
            ' Counted in timer ticks, not time: with HoldDelay 5 the first five ticks after a
            ' press do nothing and the sixth starts stepping.
            holddelay_int = value
        End Set
    End Property

    Public Event freqchange()
    ''' <summary>
    ''' Single point where freqchange is raised; each caller decides whether to call it.
    ''' </summary>
    Private Sub send()
        RaiseEvent freqchange()
    End Sub


    'event handlers
    Private Sub TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb10.TextChanged, tb9.TextChanged, tb8.TextChanged, tb7.TextChanged, tb6.TextChanged, tb5.TextChanged, tb4.TextChanged, tb3.TextChanged, tb2.TextChanged, tb1.TextChanged, tb0.TextChanged, tbK3.TextChanged, tbK2.TextChanged, tbK1.TextChanged
        ' Ignores writes made during construction and programmatic rewrites; Double2Ctrl writes 14
        ' boxes one by one, and each write would otherwise cause a reparse and an event.
        If Not InitDone Or (OmitTbEvent = True) Then
            Exit Sub
        End If
        ' Typed text goes straight into val_int without clamping or MinStep snapping; those apply
        ' only on the next AddOffset.
        val_int = Ctrl2Double()
        send()
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnU10.Click, btnD10.Click, btnU9.Click, btnD9.Click, btnU8.Click, btnD8.Click, btnU7.Click, btnD7.Click, btnU6.Click, btnD6.Click, btnU5.Click, btnD5.Click, btnU4.Click, btnD4.Click, btnU3.Click, btnD3.Click, btnU2.Click, btnD2.Click, btnU1.Click, btnD1.Click, btnU0.Click, btnD0.Click, btnUK3.Click, btnUK2.Click, btnUK1.Click, btnDK3.Click, btnDK2.Click, btnDK1.Click
        If Not InitDone Then
            Exit Sub
        End If

        ' One step of the digit's weight, e.g. +1000 for btnU3. Click follows release, so a held
        ' button gets this step on top of any timer repeats.
        Dim Offset As Double = FindBtnOffsetValue(sender)
        OmitTbEvent = True
        AddOffset(Offset)
        OmitTbEvent = False

        send()
    End Sub

    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU10.MouseDown, btnD10.MouseDown, btnU9.MouseDown, btnD9.MouseDown, btnU8.MouseDown, btnD8.MouseDown, btnU7.MouseDown, btnD7.MouseDown, btnU6.MouseDown, btnD6.MouseDown, btnU5.MouseDown, btnD5.MouseDown, btnU4.MouseDown, btnD4.MouseDown, btnU3.MouseDown, btnD3.MouseDown, btnU2.MouseDown, btnD2.MouseDown, btnU1.MouseDown, btnD1.MouseDown, btnU0.MouseDown, btnD0.MouseDown, btnUK3.MouseDown, btnUK2.MouseDown, btnUK1.MouseDown, btnDK3.MouseDown, btnDK2.MouseDown, btnDK1.MouseDown
        ' Stores the step for the timer and reloads the delay count, so each new press waits
        ' HoldDelay ticks again.
        HoldDelta = FindBtnOffsetValue(sender)
        HoldDelayCount = holddelay_int
        tHold.Start()
    End Sub

    Private Sub Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU10.MouseUp, btnD10.MouseUp, btnU9.MouseUp, btnD9.MouseUp, btnU8.MouseUp, btnD8.MouseUp, btnU7.MouseUp, btnD7.MouseUp, btnU6.MouseUp, btnD6.MouseUp, btnU5.MouseUp, btnD5.MouseUp, btnU4.MouseUp, btnD4.MouseUp, btnU3.MouseUp, btnD3.MouseUp, btnU2.MouseUp, btnD2.MouseUp, btnU1.MouseUp, btnD1.MouseUp, btnU0.MouseUp, btnD0.MouseUp, btnUK3.MouseUp, btnUK2.MouseUp, btnUK1.MouseUp, btnDK3.MouseUp, btnDK2.MouseUp, btnDK1.MouseUp
        tHold.Stop()
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnU10.MouseLeave, btnD10.MouseLeave, btnU9.MouseLeave, btnD9.MouseLeave, btnU8.MouseLeave, btnD8.MouseLeave, btnU7.MouseLeave, btnD7.MouseLeave, btnU6.MouseLeave, btnD6.MouseLeave, btnU5.MouseLeave, btnD5.MouseLeave, btnU4.MouseLeave, btnD4.MouseLeave, btnU3.MouseLeave, btnD3.MouseLeave, btnU2.MouseLeave, btnD2.MouseLeave, btnU1.MouseLeave, btnD1.MouseLeave, btnU0.MouseLeave, btnD0.MouseLeave, btnUK3.MouseLeave, btnUK2.MouseLeave, btnUK1.MouseLeave, btnDK3.MouseLeave, btnDK2.MouseLeave, btnDK1.MouseLeave
        ' Dragging off the button stops repeating even while the mouse is still down.
        tHold.Stop()
    End Sub


    ''' <summary>
    ''' Step and remaining delay ticks, shared between Button_MouseDown and Timer_Tick.
    ''' </summary>
    Private HoldDelta As Double = 0
    Private HoldDelayCount As Integer

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' With HoldDelay 5 and speed 100, ticks one to five only count down, so repeats begin
        ' about 600 ms after the press and then come every 100 ms.
        If HoldDelayCount > 0 Then
            HoldDelayCount -= 1
            Return
        End If

        OmitTbEvent = True
        AddOffset(HoldDelta)
        OmitTbEvent = False
        send()
    End Sub

    Private InitDone As Boolean = False
    Public Sub New()
        ' Stays false until the end so that events fired while the designer code sets up the
        ' controls are ignored.
        InitDone = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        btnUpInt(0) = btnU0
        ' Integer arrays are indexed by decimal power: index i holds the digit worth 10^i, as
        ' FindBtnOffsetValue and Double2Ctrl assume.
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

        ' Fraction index 0 is the tenths digit, 1 the hundredths and 2 the thousandths.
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
        Reshape()

        InitDone = True
    End Sub


    'value control
    Private Function Ctrl2Double() As Double
        Dim tmp As String = ""
        Dim i As Integer

        ' Builds the number most significant digit first: tbInt(10) down to tbInt(0), the
        ' separator, then tenths to thousandths. PadLeft(1, "0") turns an empty box into "0".
        ' Hidden boxes are still read, so digits above DigitsInt still count.
        For i = 0 To 10
            tmp &= tbInt(10 - i).Text.PadLeft(1, "0"c)
        Next

        tmp &= APConv.DecimalSeparator

        For i = 0 To 2
            tmp &= tbFrac(i).Text.PadLeft(1, "0"c)
        Next

        Dim d As Double
        Try
            ' On text that does not parse, the boxes are restored from val_int with events
            ' suppressed, a message box is shown and the previous value is returned, so callers
            ' see no exception.
            d = APConv.StrToD(tmp)
        Catch ex As Exception
            OmitTbEvent = True
            Double2Ctrl(val_int)
            OmitTbEvent = False
            d = val_int
            MsgBox("Enter numbers!!!", , "Attention!!!")
        End Try

        Return d
    End Function

    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        ' The indexing below relies on the string holding the 11 integer digits at positions 0 to
        ' 10, one separator at 11 and the fraction digits at 12 to 14. A leading minus is dropped
        ' first, so a negative value shows its magnitude.
        Dim tmp As String = APConv.ToStr(ValDbl, 11, 3)

        If tmp.Substring(0, 1) = "-" Then
            tmp = tmp.Substring(1)
        End If

        Dim i As Integer
        For i = 0 To 10
            ' Position 10 - i holds the 10^i digit, so position 10 fills tb0 and position 0 fills
            ' tb10.
            tbInt(i).Text = tmp.Substring(10 - i, 1)
        Next

        For i = 0 To 2
            tbFrac(i).Text = tmp.Substring(12 + i, 1)
        Next

    End Sub

    'calc
    Private OmitTbEvent As Boolean = False
    ''' <summary>
    ''' Computes val_int plus Offset, applies the MinStep rules, clamps, then stores and displays
    ''' the result. It never raises freqchange, and callers set OmitTbEvent around it.
    ''' </summary>
    Private Sub AddOffset(ByVal Offset As Double)
        Dim newval As Double
        If Me.MinStep > 0 Then
            If Offset <> 0 Then 'rounder
                ' Any nonzero step no larger than MinStep becomes exactly one MinStep, so fine
                ' digits still move the value: with MinStep 100, btnU0 (+1) steps by +100.
                If Offset <= MinStep And Offset > 0 Then
                    Offset = MinStep
                ElseIf Offset >= -MinStep And Offset < 0 Then
                    Offset = -MinStep
                Else
                    ' CLng rounds a MinStep of 0.5 or less to 0, and then the Mod is skipped.
                    ' Otherwise larger offsets are cut toward zero to a multiple of MinStep, e.g.
                    ' 1050 with MinStep 100 gives 1000.
                    If CLng(Me.MinStep) <> 0 Then
                        Offset -= CDec(Offset) Mod CDec(Me.MinStep)
                    End If
                End If
            End If

            newval = val_int + Offset
            If CLng(Me.MinStep) <> 0 Then
                ' Snaps the new value down to a multiple of MinStep. For example, 1010 + 25 = 1035
                ' becomes 1025.
                newval -= CDec(newval) Mod CDec(Me.MinStep)
            End If
        Else
            newval = val_int + Offset
        End If

        ' Clamping comes after snapping, so the result can equal maxfreq or minfreq exactly even
        ' when they are not multiples of MinStep.
        If newval > maxfreq_int Then
            newval = maxfreq_int
        ElseIf newval < minfreq_int Then
            newval = minfreq_int
        End If

        val_int = newval
        Double2Ctrl(val_int)
    End Sub

    Public Overloads Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        OmitTbEvent = True
        ' The value is stored raw and then passed through AddOffset(0), so it is clamped and
        ' snapped before display; silent only skips freqchange.
        val_int = Val
        AddOffset(0)
        OmitTbEvent = False

        If silent = False Then
            send()
        End If
    End Sub

    Public Overloads Function GetVal() As Double
        ' Reads the boxes, not val_int, so the result reflects typed text and may show the
        ' invalid-input message.
        Return Ctrl2Double()
    End Function


    'resize
    Public Sub Reshape()
        ' Digits are placed left to right from the most significant, 40 px each, with 10 px extra
        ' after every group of three when DigitGroup is on.
        Dim i As Integer
        Dim x As Integer = 5
        Dim group As Integer = 0
        lblmmHz.Visible = False
        lblhz.Visible = False
        lblkhz.Visible = False
        lblmhz.Visible = False
        lblghz.Visible = False
        lblpoint.Visible = False

        ' The leftmost unit label depends on the digit count: fewer than 4 gives Hz, 4 to 6 kHz, 7
        ' to 9 MHz, and 10 or more GHz. group counts the lower labels still to be placed at the
        ' group gaps.
        If digitsInt_int < 4 Then
            lblhz.Location = New Point(x - 4, lblhz.Location.Y)
            lblhz.Visible = True
            group = 0
        ElseIf digitsInt_int < 7 And digitsInt_int > 3 Then
            lblkhz.Location = New Point(x - 4, lblkhz.Location.Y)
            lblkhz.Visible = True
            group = 1
        ElseIf digitsInt_int < 10 And digitsInt_int > 6 Then
            lblmhz.Location = New Point(x - 4, lblmhz.Location.Y)
            lblmhz.Visible = True
            group = 2
        ElseIf digitsInt_int > 9 Then
            lblghz.Location = New Point(x - 4, lblghz.Location.Y)
            lblghz.Visible = True
            group = 3
        End If

        For i = digitsInt_int - 1 To 0 Step -1
            setDigitIntX(i, x)
            setDigitIntVisible(i, True)
            x += 40

            ' For 9 grouped digits: the MHz label is at x=1 and digits 8 to 6 at 5, 45 and 85. The
            ' kHz label is at 131 and digits 5 to 3 start at 135, then the Hz label is at 261 and
            ' digits 2 to 0 start at 265, ending at x=385. Without grouping only the leftmost
            ' label shows.
            If (i Mod 3) = 0 And i > 0 And digitgroup_int Then
                x += 10
                Select Case group
                    Case 1
                        lblhz.Location = New Point(x - 4, lblhz.Location.Y)
                        lblhz.Visible = True
                    Case 2
                        lblkhz.Location = New Point(x - 4, lblkhz.Location.Y)
                        lblkhz.Visible = True
                    Case 3
                        lblmhz.Location = New Point(x - 4, lblmhz.Location.Y)
                        lblmhz.Visible = True
                End Select
                group -= 1

            End If
        Next

        ' With 9 integer and 3 fraction digits, the point sits at 385 and the fraction digits at
        ' 401, 441 and 481, giving a width of 524.
        If digitsFrac_int > 0 Then
            lblpoint.Location = New Point(x, lblpoint.Location.Y)
            lblpoint.Visible = True
            x += 16

            lblmmHz.Location = New Point(x - 4, lblmmHz.Location.Y)
            lblmmHz.Visible = True
        End If

        For i = 0 To digitsFrac_int - 1
            setDigitFracX(i, x)
            setDigitFracVisible(i, True)
            x += 40

            ' Gaps between fraction groups fall only between digits, so with at most three
            ' fraction digits none is added.
            If (((i + 1) Mod 3) = 0) And (i < digitsFrac_int - 1) And digitgroup_int Then
                x += 10
            End If
        Next


        ' Controls beyond the chosen counts are hidden but keep their text and still feed
        ' Ctrl2Double.
        For i = digitsInt_int To 10
            setDigitIntVisible(i, False)
        Next

        For i = digitsFrac_int To 2
            setDigitFracVisible(i, False)
        Next

        ' Width follows the last digit and height is unchanged; AddOffset(0) then redisplays the
        ' value.
        Me.Size = New Size(x + 3, Me.Size.Height)
        OmitTbEvent = True
        AddOffset(0)
        OmitTbEvent = False
    End Sub

    'display methods
    Private Sub setDigitIntX(ByVal Digit As Integer, ByVal x As Integer)
        btnUpInt(Digit).Location = New Point(x, btnUpInt(Digit).Location.Y)
        btnDownInt(Digit).Location = New Point(x, btnDownInt(Digit).Location.Y)
        tbInt(Digit).Location = New Point(x, tbInt(Digit).Location.Y)
    End Sub

    Private Sub setDigitFracX(ByVal Digit As Integer, ByVal x As Integer)
        btnUpFrac(Digit).Location = New Point(x, btnUpFrac(Digit).Location.Y)
        btnDownFrac(Digit).Location = New Point(x, btnDownFrac(Digit).Location.Y)
        tbFrac(Digit).Location = New Point(x, tbFrac(Digit).Location.Y)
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

    ''' <summary>
    ''' VB upper-bound syntax gives 12 and 4 elements; the constructor fills indices 0 to 10 and 0
    ''' to 2.
    ''' </summary>
    Private btnUpInt(11) As Button
    Private btnDownInt(11) As Button
    Private btnUpFrac(3) As Button
    Private btnDownFrac(3) As Button

    Private tbInt(11) As TextBox
    Private tbFrac(3) As TextBox

    ''' <summary>
    ''' Maps a button to its signed step by searching the four arrays in turn. An up integer button
    ''' i gives 10^i and an up fraction button i gives 10^-(i+1); down buttons give the negatives,
    ''' e.g. btnDK2 gives -0.01. An unknown sender gives 0.
    ''' </summary>
    Private Function FindBtnOffsetValue(ByVal sender As Object) As Double
        Dim pos As Integer
        Dim o As Double
        Dim Found As Boolean

        pos = 0
        o = 0

        Found = False
        Dim i As Integer
        If Found = False Then
            For i = 0 To 10
                If btnUpInt(i).Equals(sender) Then
                    pos = i
                    o = 10 ^ pos
                    Found = True
                    Exit For
                End If
            Next
        End If

        If Found = False Then
            For i = 0 To 2
                If btnUpFrac(i).Equals(sender) Then
                    pos = -1 - i
                    o = 10 ^ pos
                    Found = True
                    Exit For
                End If
            Next
        End If

        If Found = False Then
            For i = 0 To 10
                If btnDownInt(i).Equals(sender) Then
                    pos = i
                    o = -(10 ^ pos)
                    Found = True
                    Exit For
                End If
            Next
        End If


        If Found = False Then
            For i = 0 To 2
                If btnDownFrac(i).Equals(sender) Then
                    pos = -1 - i
                    o = -(10 ^ pos)
                    Found = True
                    Exit For
                End If
            Next
        End If


        Return o
    End Function
End Class
