Option Strict Off
Imports System.Windows.Forms

Public Class apc_small

#Region "Definition of user interface"
    Public Sub New()
        ' Kept False while InitializeComponent sets each box's Text to "0". Those TextChanged
        ' events fire before the arrays below are filled.
        InitDone = False

        ' Dieser Aufruf ist für den Designer erforderlich.
        '-----------------------------------------------------------------------
        ' Attention: read the help before editing something!
        '-----------------------------------------------------------------------
        InitializeComponent()

        ' arrays for easier handling of GUI-objects
        ' -----------------------------------------
        ' Increase up
        btnUpInt(00) = btnU0 : btnUpInt(01) = btnU1 : btnUpInt(02) = btnU2 : btnUpInt(03) = btnU3
        btnUpInt(04) = btnU4 : btnUpInt(05) = btnU5 : btnUpInt(06) = btnU6 : btnUpInt(07) = btnU7
        btnUpInt(08) = btnU8 : btnUpInt(09) = btnU9 : btnUpInt(10) = btnU10
        ' Decrease down
        btnDownInt(00) = btnD0 : btnDownInt(01) = btnD1 : btnDownInt(02) = btnD2 : btnDownInt(03) = btnD3
        btnDownInt(04) = btnD4 : btnDownInt(05) = btnD5 : btnDownInt(06) = btnD6 : btnDownInt(07) = btnD7
        btnDownInt(08) = btnD8 : btnDownInt(09) = btnD9 : btnDownInt(10) = btnD10
        ' Fractional part
        btnUpFrac(00) = btnUK1 : btnUpFrac(01) = btnUK2 : btnUpFrac(02) = btnUK3 : btnUpFrac(03) = btnUK4
        btnUpFrac(04) = btnUK5 : btnUpFrac(05) = btnUK6
        btnDownFrac(00) = btnDK1 : btnDownFrac(01) = btnDK2 : btnDownFrac(02) = btnDK3 : btnDownFrac(03) = btnDK4
        btnDownFrac(04) = btnDK5 : btnDownFrac(05) = btnDK6
        tbInt(00) = tb0 : tbInt(01) = tb1 : tbInt(02) = tb2 : tbInt(03) = tb3 : tbInt(04) = tb4
        tbInt(05) = tb5 : tbInt(06) = tb6 : tbInt(07) = tb7 : tbInt(08) = tb8 : tbInt(09) = tb9
        tbInt(10) = tb10
        tbFrac(00) = tbk1 : tbFrac(01) = tbk2 : tbFrac(02) = tbk3 : tbFrac(03) = tbk4
        tbFrac(04) = tbk5 : tbFrac(05) = tbk6

        ' Needs the arrays filled, since it indexes them and ends in AddOffset(0).
        Reshape()

        InitDone = True
    End Sub

    ' property variables
    Const MAX_DIGITS_FRAC As Integer = 6    ' Attention: you must reduce size of control if this number is changed
    Const MAX_DIGITS As Integer = 11        ' Attention: you must reduce size of control if this number is changed
    Dim MaxValI As Double = 1
    Dim MinValI As Double = 0
    Dim MinStepI As Double = 0
    Dim DigitsIntI As Integer = 1
    Dim DigitsFracI As Integer = 0
    Dim AllowOverrunI As Boolean = False
    Dim DigitGroupI As Boolean = False
    Dim UseSignI As Boolean = False
    Dim ValI As Double = 0
    Dim HoldDelayI As Integer = 5
    Dim UseUnitI As Boolean = False

    ' global variables
    Dim InitDone As Boolean = False
    Dim OmitTbEvent As Boolean = False
    Dim HoldDelta As Double = 0
    Dim HoldDelayCount As Integer    ' for the auto roll function on pressed buttons
    Dim btnUpInt(MAX_DIGITS) As System.Windows.Forms.Button       ' Array for easier handling
    Dim btnDownInt(MAX_DIGITS) As System.Windows.Forms.Button       ' Array for easier handling
    Dim btnUpFrac(MAX_DIGITS_FRAC - 1) As System.Windows.Forms.Button       ' Array for easier handling
    Dim btnDownFrac(MAX_DIGITS_FRAC - 1) As System.Windows.Forms.Button       ' Array for easier handling
    Dim tbInt(MAX_DIGITS - 1) As System.Windows.Forms.TextBox    ' Array for easier handling
    Dim tbFrac(MAX_DIGITS_FRAC - 1) As System.Windows.Forms.TextBox    ' Array for easier handling

    Public Event ValueChanged()     ' change to public so the event can be visible outside the control

    <System.ComponentModel.DefaultValue(1)> _
    Public Property MaxVal() As Double
        Get
            MaxVal = MaxValI
        End Get
        Set(ByVal value As Double)
            ' Re-clamps and re-snaps the current value; MinVal and MinStep do the same.
            ' OmitTbEvent is set and send is not called, so a value changed here raises no
            ' ValueChanged.
            MaxValI = value
            ' Value may have to be corrected
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <System.ComponentModel.DefaultValue(0)> _
    Public Property MinVal() As Double
        Get
            MinVal = MinValI
        End Get
        Set(ByVal value As Double)
            MinValI = value
            ' Value may have to be corrected
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <System.ComponentModel.DefaultValue(0)> _
    Public Property MinStep() As Double
        Get
            MinStep = MinStepI
        End Get
        Set(ByVal value As Double)
            MinStepI = value
            ' Value may have to be corrected
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <System.ComponentModel.DefaultValue(1)> _
    Public Property DigitsInt() As Integer
        Get
            DigitsInt = DigitsIntI
        End Get
        Set(ByVal value As Integer)
            ' Reshape indexes the arrays up to this count minus one, so it must stay within 0 to
            ' MAX_DIGITS. DigitsFrac likewise must stay within 0 to MAX_DIGITS_FRAC.
            DigitsIntI = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(0)> _
    Public Property DigitsFrac() As Integer
        Get
            DigitsFrac = DigitsFracI
        End Get
        Set(ByVal value As Integer)
            DigitsFracI = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)> _
    Public Property DigitGroup() As Boolean
        Get
            DigitGroup = DigitGroupI
        End Get
        Set(ByVal value As Boolean)
            DigitGroupI = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)> _
    Public Property UseSign() As Boolean
        Get
            UseSign = UseSignI
        End Get
        Set(ByVal value As Boolean)
            UseSignI = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(100)> _
    Public Property Speed() As Integer
        Get
            Speed = tHold.Interval
        End Get
        Set(ByVal value As Integer)
            ' Each repeat waits one timer tick, and a Windows Forms Timer rejects an Interval of 0
            ' or less.
            tHold.Interval = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(5)> _
    Public Property HoldDelay() As Integer
        Get
            HoldDelay = HoldDelayI
        End Get
        Set(ByVal value As Integer)
            ' Counted in timer ticks, not milliseconds, so the real delay scales with Speed.
            HoldDelayI = value

            ' No GUI-Update is necessary here, so return
            Exit Property
        End Set
    End Property

    <System.ComponentModel.DefaultValue("")> _
    Public Property UnitLabel() As String
        Get
            UnitLabel = UnitI
        End Get
        Set(ByVal value As String)
            UnitI = value
            Reshape()
        End Set
    End Property
    Dim UnitI As String

    <System.ComponentModel.DefaultValue(False)> _
    Public Property ShowUnit() As Boolean
        Get
            ShowUnit = UseUnitI
        End Get
        Set(ByVal value As Boolean)
            UseUnitI = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)> _
    Public Property AllowOverrun() As Boolean
        Get
            AllowOverrun = AllowOverrunI
        End Get
        Set(ByVal value As Boolean)
            AllowOverrunI = value
            ' No GUI-Update is necessary here, so return
            Return
        End Set
    End Property
#End Region

#Region "Event-Handlers for user interface actions"
    ''' <summary>
    ''' The only place ValueChanged is raised.
    ''' </summary>
    Private Sub send()
        RaiseEvent ValueChanged()
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
   tb10.TextChanged, tb9.TextChanged, tb8.TextChanged, tb7.TextChanged, _
   tb6.TextChanged, tb5.TextChanged, tb4.TextChanged, tb3.TextChanged, tb2.TextChanged, _
   tb1.TextChanged, tb0.TextChanged, tbk1.TextChanged, tbk2.TextChanged, tbk3.TextChanged, _
   tbk4.TextChanged, tbk5.TextChanged, tbk6.TextChanged

        ' Ignore it at startup and if OmitTBEvent is set
        If Not InitDone Or OmitTbEvent Then Exit Sub

        ' Reached only for typed input, because code that writes the boxes sets OmitTbEvent. Typed
        ' digits skip MinStep and range checks until the next AddOffset.
        ValI = Ctrl2Double()

        send()

        Exit Sub
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
   btnU10.Click, _
   btnU9.Click, _
   btnU8.Click, btnU7.Click, _
   btnU6.Click, btnU5.Click, btnU4.Click, btnU3.Click, btnU2.Click, _
   btnU1.Click, btnU0.Click, btnUK1.Click, btnUK2.Click, btnUK3.Click, _
   btnUK4.Click, btnUK5.Click, btnUK6.Click, _
   btnD10.Click, _
   btnD9.Click, _
   btnD8.Click, btnD7.Click, _
   btnD6.Click, btnD5.Click, btnD4.Click, btnD3.Click, btnD2.Click, _
   btnD1.Click, btnD0.Click, btnDK1.Click, btnDK2.Click, btnDK3.Click, _
   btnDK4.Click, btnDK5.Click, btnDK6.Click

        ' This is an event, fired when one of the buttons is clicked. Ignore it at startup
        If Not InitDone Then Exit Sub

        Dim Offset As Double = FindBtnOffsetValue(sender)

        ' Double2Ctrl writes up to 17 boxes. Without this flag, each write would re-parse the
        ' boxes and raise ValueChanged, instead of the single send below.
        OmitTbEvent = True
        AddOffset(Offset)
        OmitTbEvent = False

        send()

        Exit Sub
    End Sub

    Private Sub Button_SignClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSign.Click
        ' Ignore it at startup
        If Not InitDone Then Exit Sub

        If btnSign.Text = "+" Then
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If

        OmitTbEvent = True
        ' Double2Ctrl rewrites the sign from the corrected value. With MinVal 0, flipping to
        ' negative snaps back to 0 and "+".
        ValI = -ValI
        AddOffset(0)
        OmitTbEvent = False

        send()

        Exit Sub
    End Sub

    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
   btnU10.MouseDown, _
   btnU9.MouseDown, _
   btnU8.MouseDown, btnU7.MouseDown, _
   btnU6.MouseDown, btnU5.MouseDown, btnU4.MouseDown, btnU3.MouseDown, btnU2.MouseDown, _
   btnU1.MouseDown, btnU0.MouseDown, btnUK1.MouseDown, btnUK2.MouseDown, btnUK3.MouseDown, _
   btnUK4.MouseDown, btnUK5.MouseDown, btnUK6.MouseDown, _
   btnD10.MouseDown, _
   btnD9.MouseDown, _
   btnD8.MouseDown, btnD7.MouseDown, _
   btnD6.MouseDown, btnD5.MouseDown, btnD4.MouseDown, btnD3.MouseDown, btnD2.MouseDown, _
   btnD1.MouseDown, btnD0.MouseDown, btnDK1.MouseDown, btnDK2.MouseDown, btnDK3.MouseDown, _
   btnDK4.MouseDown, btnDK5.MouseDown, btnDK6.MouseDown
        HoldDelta = FindBtnOffsetValue(sender)
        ' Every press reloads the delay, so each hold waits again before repeating.
        HoldDelayCount = HoldDelayI

        tHold.Start()
        Exit Sub
    End Sub

    Private Sub Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
   btnU10.MouseUp, _
   btnU9.MouseUp, _
   btnU8.MouseUp, btnU7.MouseUp, _
   btnU6.MouseUp, btnU5.MouseUp, btnU4.MouseUp, btnU3.MouseUp, btnU2.MouseUp, _
   btnU1.MouseUp, btnU0.MouseUp, btnUK1.MouseUp, btnUK2.MouseUp, btnUK3.MouseUp, _
   btnUK4.MouseUp, btnUK5.MouseUp, btnUK6.MouseUp, _
   btnD10.MouseUp, _
   btnD9.MouseUp, _
   btnD8.MouseUp, btnD7.MouseUp, _
   btnD6.MouseUp, btnD5.MouseUp, btnD4.MouseUp, btnD3.MouseUp, btnD2.MouseUp, _
   btnD1.MouseUp, btnD0.MouseUp, btnDK1.MouseUp, btnDK2.MouseUp, btnDK3.MouseUp, _
   btnDK4.MouseUp, btnDK5.MouseUp, btnDK6.MouseUp
        tHold.Stop()
        Exit Sub
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
   btnU10.MouseLeave, _
   btnU9.MouseLeave, _
   btnU8.MouseLeave, btnU7.MouseLeave, _
   btnU6.MouseLeave, btnU5.MouseLeave, btnU4.MouseLeave, btnU3.MouseLeave, btnU2.MouseLeave, _
   btnU1.MouseLeave, btnU0.MouseLeave, btnUK1.MouseLeave, btnUK2.MouseLeave, btnUK3.MouseLeave, _
   btnUK4.MouseLeave, btnUK5.MouseLeave, btnUK6.MouseLeave, _
   btnD10.MouseLeave, _
   btnD9.MouseLeave, _
   btnD8.MouseLeave, btnD7.MouseLeave, _
   btnD6.MouseLeave, btnD5.MouseLeave, btnD4.MouseLeave, btnD3.MouseLeave, btnD2.MouseLeave, _
   btnD1.MouseLeave, btnD0.MouseLeave, btnDK1.MouseLeave, btnDK2.MouseLeave, btnDK3.MouseLeave, _
   btnDK4.MouseLeave, btnDK5.MouseLeave, btnDK6.MouseLeave
        ' Stops repeating when the pointer leaves a held button, since MouseUp may then go unseen
        ' by the handler.
        tHold.Stop()
        Exit Sub
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' With HoldDelay 5 and Speed 100, the first five ticks only count down. Repeating starts
        ' on the sixth tick, about 600 ms after the press, then comes every 100 ms. Releasing the
        ' button still raises Click, which adds one more step.
        If HoldDelayCount > 0 Then
            'Count down the Hold-Delay
            HoldDelayCount -= 1
        Else
            ' This is an event, fired when one of the buttons is pressed

            OmitTbEvent = True
            AddOffset(HoldDelta)
            OmitTbEvent = False
            send()
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Maps a button to its signed place value. Up buttons give 10 ^ i, so btnU3 gives 1000.
    ''' Fraction buttons give 10 ^ -(i + 1), so btnUK2 gives 0.01. Down buttons give the negatives.
    ''' </summary>
    Private Function FindBtnOffsetValue(ByVal sender As Object) As Double
        Dim DNo As Integer = 0
        Dim OffsetValue As Double = 0
        Dim Found As Boolean
        Dim i As Integer

        ' Find signal offset value for hit button
        Found = False
        If Not Found Then
            For i = 0 To MAX_DIGITS - 1
                If btnUpInt(i).Equals(sender) Then
                    DNo = i
                    OffsetValue = 10 ^ DNo

                    Found = True
                    Exit For
                End If
            Next
        End If

        If Not Found Then
            For i = 0 To MAX_DIGITS_FRAC - 1
                If btnUpFrac(i).Equals(sender) Then
                    DNo = -1 - i
                    OffsetValue = 10 ^ DNo

                    Found = True
                    Exit For
                End If
            Next
        End If

        If Not Found Then
            For i = 0 To MAX_DIGITS - 1
                If btnDownInt(i).Equals(sender) Then
                    DNo = i
                    OffsetValue = -(10 ^ DNo)

                    Found = True
                    Exit For
                End If
            Next
        End If

        If Not Found Then
            For i = 0 To MAX_DIGITS_FRAC - 1
                If btnDownFrac(i).Equals(sender) Then
                    DNo = -1 - i
                    OffsetValue = -(10 ^ DNo)

                    Found = True
                    Exit For
                End If
            Next
        End If
        ' A sender that matches no button yields 0, which AddOffset handles as a plain recheck.
        FindBtnOffsetValue = OffsetValue
        Exit Function
    End Function
#End Region

#Region "Conversion between double and control content and handling of range and group"
    Private Function Ctrl2Double() As Double
        ' Function extracts digits from textboxes form and transforms them to double.
        ' Tests for numerical content
        Dim Str As String
        Dim i As Integer
        Dim Ret As Double

        Str = ""
        ' Reads all 11 integer boxes from tb10 down to tb0, hidden ones included. Digits beyond
        ' DigitsInt still count in the value.
        For i = 0 To MAX_DIGITS - 1 Step 1
            Str &= tbInt(MAX_DIGITS - i - 1).Text().PadLeft(1, "0"c)
        Next i
        Str = Str & APConv.DecimalSeparator
        For i = 0 To MAX_DIGITS_FRAC - 1 Step 1
            Str = Str & tbFrac(i).Text().PadLeft(1, "0"c)
        Next i
        Try
            Ret = APConv.StrToD(Str)

            If btnSign.Text = "-" Then
                Ret = -Ret
            End If
        Catch ex As Exception
            ' On unparsable text, the boxes are rewritten from the last good ValI, and that value
            ' is returned unchanged.
            OmitTbEvent = True
            Double2Ctrl(ValI)
            OmitTbEvent = False
            Ret = ValI
            MsgBox("Enter numbers!!!", MsgBoxStyle.OkOnly, "Attention!!!")
        End Try

        Ctrl2Double = Ret
    End Function

    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        ' Function takes value from parameter 'ValDbl' and sets up textboxes 
        ' accordingly.
        Dim ValStr As String
        Dim i As Integer

        ' The code below reads the unsigned text as 11 integer digits at positions 0 to 10, a
        ' separator at 11, and 6 fraction digits from 12. The units box tbInt(0) takes position
        ' 10.
        ValStr = APConv.ToStr(ValDbl, MAX_DIGITS, MAX_DIGITS_FRAC)
        If ValStr.Substring(0, 1) = "-" Then
            ValStr = ValStr.Substring(1)
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If

        For i = 0 To MAX_DIGITS - 1
            tbInt(i).Text = ValStr.Substring(MAX_DIGITS - i - 1, 1)
        Next i
        For i = 0 To MAX_DIGITS_FRAC - 1
            tbFrac(i).Text = ValStr.Substring(MAX_DIGITS + 1 + i, 1)
        Next i

        Exit Sub
    End Sub

    Private Sub AddOffset(ByVal Offset As Double)
        ' Function handles signal offset for the control. It keeps care of minimum modul 'MinStep'
        ' as well as about the allowed range defined by 'MinVal' and 'MaxVal'.
        Dim NewVal As Double

        ' Check if new value is divisible by modul 'MinStep' after offset is added. If this is not
        ' the case, correct new value so it is.
        If MinStep > 0 Then
            ' Auto-Roll for Hold-Down of buttons
            If Offset <> 0 Then
                ' An offset no larger than one step, such as a low digit's button, moves by
                ' exactly one step. This way every button still changes the value.
                If Offset <= MinStep And Offset > 0 Then
                    Offset = MinStep
                ElseIf Offset >= -MinStep And Offset < 0 Then
                    Offset = -MinStep
                ElseIf CLng(MinStep) Then
                    ' MinStep above 0.5 only: the offset is cut to a whole number of steps, toward
                    ' zero. With MinStep 3, the tens button (10) becomes 10 - 10 Mod 3 = 9. With
                    ' MinStep 30, the hundreds button becomes 90. At 0.5 or less, CLng(MinStep) is
                    ' 0, so this and the snapping below are skipped.
                    Offset -= CDec(Offset) Mod CDec(MinStep)
                End If
            End If

            NewVal = (ValI + Offset)
            If CLng(MinStep) Then
                ' Snaps the result to a multiple of MinStep, toward zero. With MinStep 5, 12 and
                ' 12.6 become 10, and -12 becomes -10. With MinStep 1.5, 4.5 stays.
                NewVal -= CDec(NewVal) Mod CDec(MinStep)
            End If
        Else
            NewVal = (ValI + Offset)
        End If

        ' Check if new value is within permitted range. If not, change it accordingly and handle
        ' underruns according to the value of 'AllowOverrun'.
        If AllowOverrunI Then
            ' Wraps once by the overshoot. With MinVal 0 and MaxVal 100, 95 + 10 gives 5, and 3 -
            ' 10 gives 93.
            If NewVal > MaxValI Then
                NewVal = MinValI + (NewVal - MaxValI)
            ElseIf NewVal < MinValI Then
                NewVal = MaxValI + (NewVal - MinValI)
            End If
        Else
            ' The range check runs after step snapping, so a value clamped to MaxVal or MinVal
            ' need not be a multiple of MinStep.
            If NewVal > MaxValI Then
                NewVal = MaxValI
            ElseIf NewVal < MinValI Then
                NewVal = MinValI
            End If
        End If

        ' Set the new value to the control
        ValI = NewVal
        Double2Ctrl(ValI)

        Exit Sub
    End Sub

    ' Function to be called from outside the control to set the value of the control
    Public Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        ' The value is stored first and then snapped and clamped, so GetVal may return something
        ' else. silent skips ValueChanged.
        OmitTbEvent = True
        ValI = Val
        AddOffset(0)
        OmitTbEvent = False
        If Not silent Then
            send()
        End If

        Exit Sub
    End Sub

    ' Function to be called from outside the control to retrieve the value of the control
    Public Function GetVal() As Double
        ' Reads the displayed boxes, not ValI. Non-digit text in a box shows the message box and
        ' returns the last good value.
        GetVal = Ctrl2Double()
    End Function

#End Region

#Region "Administration of Controls"
    ''' <summary>
    ''' Lays out from x = 3 in 28 px slots, with a 16 px decimal point. The final width is x - 3,
    ''' leaving 3 px on each side. With a sign, 3 integer digits, no fraction and no unit, x ends at
    ''' 115 and the width is 112.
    ''' </summary>
    Public Sub Reshape()
        ' Reshapes control according to settings in properties
        Dim x As Integer
        Dim i As Integer

        ' starting with sign button if it should be shown
        x = 3
        If UseSignI = True Then
            btnSign.Visible = True
            x += 28
        Else
            btnSign.Visible = False
        End If

        ' reshape integer digits. start with most significant.
        For i = DigitsIntI - 1 To 0 Step -1
            setDigitIntX(i, x)          ' position digit on screen
            setDigitIntVisible(i, True) ' make it visible
            x += 28 ' set next digit
            ' Adds a 4 px gap after digit indexes 9, 6 and 3. With 7 digits, this shows as 1 234
            ' 567.
            If (i Mod 3 = 0) And (i > 0) And DigitGroupI Then
                x += 4
            End If
        Next i

        ' reshape fractional digits. start with most significant.
        If DigitsFracI > 0 Then                     ' do it only if fraction is required
            ' place decimal point
            lblpoint.Location = New Point(x, lblpoint.Location.Y)
            lblpoint.Visible = True
            x += 16                                 ' set next digit
        Else
            lblpoint.Visible = False
        End If
        For i = 0 To DigitsFracI - 1
            setDigitFracX(i, x)                     ' position digit on screen
            setDigitFracVisible(i, True)            ' make it visible
            x += 28                                 ' set next digit
            ' Groups fraction digits in threes from the point, with no gap after the last digit,
            ' as in 123 456.
            If (((i + 1) Mod 3 = 0) And (i < (DigitsFracI - 1))) And DigitGroupI Then
                x += 4
            End If
        Next i

        ' set all remaining digits as invisible
        For i = DigitsIntI To MAX_DIGITS - 1
            setDigitIntVisible(i, False)
        Next i
        For i = DigitsFracI To MAX_DIGITS_FRAC - 1
            setDigitFracVisible(i, False)
        Next i

        ' display unit if to be shown
        If UseUnitI = True Then
            lblUnit.Text = UnitI
            lblUnit.Location = New Point(x, lblUnit.Location.Y)
            lblUnit.Visible = True
            x += lblUnit.Width
        Else
            lblUnit.Visible = False
        End If

        ' set new size of user control
        Size = New Size(x - 3, Size.Height)

        ' make range and step check on current value
        OmitTbEvent = True
        ' A change of digits or sign can move the value out of range, so it is rechecked without
        ' raising ValueChanged.
        AddOffset(0)
        OmitTbEvent = False

        Return
    End Sub

    Private Sub setDigitIntX(ByVal Digit As Integer, ByVal x As Integer)
        ' Set horicontal position of digits (control)
        btnUpInt(Digit).Location = New Point(x, btnUpInt(Digit).Location.Y)
        btnDownInt(Digit).Location = New Point(x, btnDownInt(Digit).Location.Y)
        tbInt(Digit).Location = New Point(x, tbInt(Digit).Location.Y)
    End Sub

    Private Sub setDigitFracX(ByVal Digit As Integer, ByVal x As Integer)
        ' Set horicontal position of digits (control)
        btnUpFrac(Digit).Location = New Point(x, btnUpFrac(Digit).Location.Y)
        btnDownFrac(Digit).Location = New Point(x, btnDownFrac(Digit).Location.Y)
        tbFrac(Digit).Location = New Point(x, tbFrac(Digit).Location.Y)
    End Sub

    Private Sub setDigitIntVisible(ByVal Digit As Integer, ByVal v As Boolean)
        ' Set visible status of digtit (control)
        btnUpInt(Digit).Visible = v
        btnDownInt(Digit).Visible = v
        tbInt(Digit).Visible = v
    End Sub

    Private Sub setDigitFracVisible(ByVal Digit As Integer, ByVal v As Boolean)
        ' Set visible status of digtit (control)
        btnUpFrac(Digit).Visible = v
        btnDownFrac(Digit).Visible = v
        tbFrac(Digit).Visible = v
    End Sub
#End Region

End Class
