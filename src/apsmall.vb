Imports System.ComponentModel
Public Class apsmall

#Region " Variablen "

    ''' <summary>
    ''' Upper bound used by AddOffset to clamp ValI. MinVal and MaxVal are not checked against each
    ''' other, and a bound need not be a multiple of MinStep.
    ''' </summary>
    Private MaxValI As Double = 1
    Private MinValI As Double = 0
    ''' <summary>
    ''' Step size for snapping. When it is zero or negative, AddOffset adds offsets unchanged.
    ''' </summary>
    Private MinStepI As Double = 0
    ''' <summary>
    ''' Visible digit counts and layout switches, all applied by Reshape. They change only what is
    ''' shown: all ten integer and five fraction text boxes are still filled and read.
    ''' </summary>
    Private DigitsIntI As Integer = 1
    Private DigitsFracI As Integer = 0
    Private DigitGroupI As Boolean = False
    Private UseSignI As Boolean = False
    ''' <summary>
    ''' The current value. Every change passes through AddOffset except the text-box path in
    ''' TextChanged, which stores the parsed value without snapping or clamping.
    ''' </summary>
    Private ValI As Double = 0
    ''' <summary>
    ''' Number of timer ticks to let pass after a button is pressed before repeating starts.
    ''' </summary>
    Private HoldDelayI As Integer = 5

    ''' <summary>
    ''' Stays False while the designer builds the controls, so the TextChanged and Click handlers
    ''' ignore events raised during construction.
    ''' </summary>
    Private InitDone As Boolean = False
    ''' <summary>
    ''' Set around every call that rewrites the text boxes in code, so that TextChanged does not
    ''' reparse the display and raise ValueChanged once for each changed digit.
    ''' </summary>
    Private OmitTbEvent As Boolean = False

    ''' <summary>
    ''' Step captured on MouseDown and added by each repeating timer tick.
    ''' </summary>
    Private HoldDelta As Double = 0
    Private HoldDelayCount As Integer
#End Region

#Region " Events "

    Public Event ValueChanged()

#End Region

#Region " Array's "

    ''' <summary>
    ''' Only slots 0 to 9 (integer) and 0 to 4 (fraction) are filled. Index 0 is the ones digit for
    ''' integers and the first digit after the point for fractions.
    ''' </summary>
    Dim btnUpInt(10) As Button
    Dim btnDownInt(10) As Button
    Dim btnUpFrac(5) As Button
    Dim btnDownFrac(5) As Button
    Dim tbInt(10) As TextBox
    Dim tbFrac(5) As TextBox

#End Region

#Region " Haupt Event's "

    Public Sub New()
        MyBase.New()
        InitDone = False
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Arrays initialisieren 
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

        btnUpFrac(0) = btnUK1
        btnUpFrac(1) = btnUK2
        btnUpFrac(2) = btnUK3
        btnUpFrac(3) = btnUK4
        btnUpFrac(4) = btnUK5

        btnDownFrac(0) = btnDK1
        btnDownFrac(1) = btnDK2
        btnDownFrac(2) = btnDK3
        btnDownFrac(3) = btnDK4
        btnDownFrac(4) = btnDK5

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

        tbFrac(0) = tbk1
        tbFrac(1) = tbk2
        tbFrac(2) = tbk3
        tbFrac(3) = tbk4
        tbFrac(4) = tbk5

        ' Reshape reads the arrays, so it must run after they are filled.
        Reshape()

        InitDone = True
    End Sub

#End Region

#Region " Properties "

    <DefaultValue(1)>
    Public Property MaxVal() As Double
        Get
            Return MaxValI
        End Get
        Set(ByVal value As Double)
            ' Setting a bound, MinVal or MinStep reapplies snapping and clamping to the current
            ' value through AddOffset(0) and redraws it, but does not raise ValueChanged.
            MaxValI = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <DefaultValue(0)>
    Public Property MinVal() As Double
        Get
            Return MinValI
        End Get
        Set(ByVal value As Double)
            MinValI = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <DefaultValue(0)>
    Public Property MinStep() As Double
        Get
            Return MinStepI
        End Get
        Set(ByVal value As Double)
            MinStepI = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <DefaultValue(1)>
    Public Property DigitsInt() As Integer
        Get
            Return DigitsIntI
        End Get
        Set(ByVal value As Integer)
            ' Digit count and layout setters only relayout through Reshape. The value is still
            ' clamped by MinVal and MaxVal, not by the number of visible digits.
            DigitsIntI = value
            Reshape()
        End Set
    End Property

    <DefaultValue(0)>
    Public Property DigitsFrac() As Integer
        Get
            Return DigitsFracI
        End Get
        Set(ByVal value As Integer)
            DigitsFracI = value
            Reshape()
        End Set
    End Property

    <DefaultValue(False)>
    Public Property DigitGroup() As Boolean
        Get
            Return DigitGroupI
        End Get
        Set(ByVal value As Boolean)
            DigitGroupI = value
            Reshape()
        End Set
    End Property

    <DefaultValue(False)>
    Public Property UseSign() As Boolean
        Get
            Return UseSignI
        End Get
        Set(ByVal value As Boolean)
            UseSignI = value
            Reshape()
        End Set
    End Property

    <DefaultValue(100)>
    Public Property Speed() As Integer
        Get
            ' Passes straight through to the repeat timer's interval in milliseconds.
            Return tHold.Interval
        End Get
        Set(ByVal value As Integer)
            tHold.Interval = value
        End Set
    End Property

    <DefaultValue(5)>
    Public Property HoldDelay() As Integer
        Get
            Return HoldDelayI
        End Get
        Set(ByVal value As Integer)
            HoldDelayI = value
        End Set
    End Property

#End Region

#Region " IO-Events "

    Private Sub send()
        RaiseEvent ValueChanged()
    End Sub

#End Region

#Region " Controll-Events "

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb9.TextChanged, tb8.TextChanged, tb7.TextChanged, _
                tb6.TextChanged, tb5.TextChanged, tb4.TextChanged, tb3.TextChanged, tb2.TextChanged, tb1.TextChanged, tb0.TextChanged, _
                tbk1.TextChanged, tbk2.TextChanged, tbk3.TextChanged, tbk4.TextChanged, tbk5.TextChanged
        ' Any typed digit reparses all boxes into ValI.
        If Not InitDone Or OmitTbEvent Then Exit Sub
        ValI = Ctrl2Double()
        send()
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnU9.Click, btnU8.Click, btnU7.Click, btnU6.Click, _
                btnU5.Click, btnU4.Click, btnU3.Click, btnU2.Click, btnU1.Click, btnU0.Click, btnD9.Click, btnD8.Click, btnD7.Click, btnD6.Click, btnD5.Click, _
                btnD4.Click, btnD3.Click, btnD2.Click, btnD1.Click, btnD0.Click, btnUK1.Click, btnUK2.Click, btnUK3.Click, btnUK4.Click, btnUK5.Click, btnDK1.Click, btnDK2.Click, btnDK3.Click, btnDK4.Click, btnDK5.Click
        If Not InitDone Then Exit Sub
        Dim Offset As Double
        ' A Click also follows the MouseDown that started the repeat timer, so a short press gives
        ' exactly one step from here.
        Offset = FindBtnOffsetValue(sender)
        OmitTbEvent = True
        AddOffset(Offset)
        OmitTbEvent = False
        send()
    End Sub

    Private Sub Button_SignClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSign.Click
        If Not InitDone Then Exit Sub
        ' Double2Ctrl sets the sign text again from the clamped value. If clamping turns the
        ' negated value into 0 or MinVal, the toggle made here is overwritten.
        If btnSign.Text = "+" Then
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If
        OmitTbEvent = True
        ValI = -ValI
        AddOffset(0)
        OmitTbEvent = False
        send()
    End Sub

    Private Sub Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU9.MouseDown, btnU8.MouseDown, _
                btnU7.MouseDown, btnU6.MouseDown, btnU5.MouseDown, btnU4.MouseDown, btnU3.MouseDown, btnU2.MouseDown, btnU1.MouseDown, btnU0.MouseDown, btnD9.MouseDown, _
                btnD8.MouseDown, btnD7.MouseDown, btnD6.MouseDown, btnD5.MouseDown, btnD4.MouseDown, btnD3.MouseDown, btnD2.MouseDown, btnD1.MouseDown, _
                btnD0.MouseDown, btnUK1.MouseDown, btnUK2.MouseDown, btnUK3.MouseDown, btnUK4.MouseDown, btnUK5.MouseDown, btnDK1.MouseDown, btnDK2.MouseDown, _
                btnDK3.MouseDown, btnDK4.MouseDown, btnDK5.MouseDown
        ' Starts auto-repeat. With HoldDelay 5 and Speed 100, ticks 1 to 5 only count down, and
        ' the first repeat step comes on tick 6, about 600 ms after the press.
        HoldDelta = FindBtnOffsetValue(sender)
        HoldDelayCount = HoldDelayI
        tHold.Start()
    End Sub

    Private Sub Button_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU9.MouseUp, btnU8.MouseUp, _
                btnU7.MouseUp, btnU6.MouseUp, btnU5.MouseUp, btnU4.MouseUp, btnU3.MouseUp, btnU2.MouseUp, btnU1.MouseUp, btnU0.MouseUp, btnD9.MouseUp, _
                btnD8.MouseUp, btnD7.MouseUp, btnD6.MouseUp, btnD5.MouseUp, btnD4.MouseUp, btnD3.MouseUp, btnD2.MouseUp, btnD1.MouseUp, _
                btnD0.MouseUp, btnUK1.MouseUp, btnUK2.MouseUp, btnUK3.MouseUp, btnUK4.MouseUp, btnUK5.MouseUp, btnDK1.MouseUp, btnDK2.MouseUp, _
                btnDK3.MouseUp, btnDK4.MouseUp, btnDK5.MouseUp
        ' Releasing the button or leaving it with the mouse ends the repeat.
        tHold.Stop()
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnU9.MouseLeave, btnU8.MouseLeave, btnU7.MouseLeave, _
                btnU6.MouseLeave, btnU5.MouseLeave, btnU4.MouseLeave, btnU3.MouseLeave, btnU2.MouseLeave, btnU1.MouseLeave, btnU0.MouseLeave, btnD9.MouseLeave, _
                btnD8.MouseLeave, btnD7.MouseLeave, btnD6.MouseLeave, btnD5.MouseLeave, btnD4.MouseLeave, btnD3.MouseLeave, btnD2.MouseLeave, btnD1.MouseLeave, _
                btnD0.MouseLeave, btnUK1.MouseLeave, btnUK2.MouseLeave, btnUK3.MouseLeave, btnUK4.MouseLeave, btnUK5.MouseLeave, btnDK1.MouseLeave, btnDK2.MouseLeave, _
                btnDK3.MouseLeave, btnDK4.MouseLeave, btnDK5.MouseLeave
        tHold.Stop()
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' Each tick first uses up the delay counter. Only after that does every tick add HoldDelta
        ' and raise ValueChanged.
        If HoldDelayCount > 0 Then
            HoldDelayCount -= 1

        Else
            OmitTbEvent = True
            AddOffset(HoldDelta)
            OmitTbEvent = False
            send()
        End If
    End Sub

#End Region

#Region " Rechnen "

    ''' <summary>
    ''' Maps a digit button to a signed power of ten: up button n of the integer part gives 10^n,
    ''' and fraction button n gives 10^-(n+1). For example, btnUK2 gives 0.01 and btnD3 gives -1000.
    ''' A sender not found in any array gives 0.
    ''' </summary>
    Private Function FindBtnOffsetValue(ByVal sender As Object) As Double
        Dim digit As Integer = 0
        Dim found As Boolean
        Dim n As Integer
        Dim signVal As Double = 0
        found = False

        If Not found Then
            ' 0-9 int positiv
            For n = 0 To 9
                If btnUpInt(n).Equals(sender) Then
                    digit = n
                    signVal = 10 ^ digit
                    found = True
                    Exit For
                End If
            Next n
        End If
        If Not found Then
            ' 0-4 frac positiv
            For n = 0 To 4
                If btnUpFrac(n).Equals(sender) Then
                    digit = -1 - n
                    signVal = 10 ^ digit
                    found = True
                    Exit For
                End If
            Next n
        End If
        If Not found Then
            ' 0-9 int negativ
            For n = 0 To 9
                If btnDownInt(n).Equals(sender) Then
                    digit = n
                    ' In VB, ^ binds tighter than unary minus, so this is -(10^digit), not
                    ' (-10)^digit.
                    signVal = -10 ^ digit
                    found = True
                    Exit For
                End If
            Next n
        End If
        If Not found Then
            ' 0-4 frac negativ
            For n = 0 To 4
                If btnDownFrac(n).Equals(sender) Then
                    digit = -1 - n
                    signVal = -10 ^ digit
                    found = True
                    Exit For
                End If
            Next n
        End If
        Return signVal
    End Function

    ''' <summary>
    ''' Rebuilds the number as text: integer boxes from most to least significant, then the
    ''' separator, then the fraction boxes. It then parses the text through APConv.
    ''' </summary>
    Private Function Ctrl2Double() As Double
        Dim n As Integer
        Dim str As String
        Dim Val As Double
        str = ""
        For n = 0 To 9
            ' PadLeft turns an empty box into "0", so clearing a digit reads as zero.
            str &= tbInt(9 - n).Text.PadLeft(1, "0"c)
        Next n
        str &= APConv.DecimalSeparator
        For n = 0 To 4
            str &= tbFrac(n).Text.PadLeft(1, "0"c)
        Next n
        Try
            Val = APConv.StrToD(str)
            ' The sign comes only from the sign button's text, not from the digits.
            If btnSign.Text = "-" Then Val = -Val
        Catch ex As Exception
            ' On a parse failure, the display is restored from ValI, ValI is returned unchanged,
            ' and the user is told to enter digits. The suppression flag keeps the restore from
            ' reentering TextChanged.
            OmitTbEvent = True
            Double2Ctrl(ValI)
            OmitTbEvent = False
            Val = ValI
            MsgBox("Enter numbers!!!", vbOKOnly, "Attention!!!")
        End Try
        Return Val
    End Function

    ''' <summary>
    ''' The indexing expects the text, once any leading "-" is removed, to have ten integer
    ''' characters, one separator at index 10 and five fraction characters at 11 to 15. For
    ''' "0000001234.56700", tbInt(0) gets "4", tbInt(3) gets "1" and tbFrac(2) gets "7".
    ''' </summary>
    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        Dim ValStr As String
        Dim n As Integer
        ValStr = APConv.ToStr(ValDbl, 10, 5)
        If ValStr.Substring(0, 1) = "-" Then
            ValStr = ValStr.Substring(1)
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If
        For n = 0 To 9
            tbInt(n).Text = ValStr.Substring(9 - n, 1)
        Next n
        For n = 0 To 4
            tbFrac(n).Text = ValStr.Substring(11 + n, 1)
        Next n
    End Sub

    ''' <summary>
    ''' Applies a step to ValI, snaps to MinStep, clamps to the bounds, and redraws. Callers set
    ''' OmitTbEvent around it because Double2Ctrl writes the text boxes.
    ''' </summary>
    Private Sub AddOffset(ByVal Offset As Double)
        Dim NewVal As Double
        If MinStep > 0 Then
            If Offset <> 0 Then
                ' A step no larger than MinStep becomes exactly one MinStep, so fine-digit buttons
                ' still move the value. With MinStep 0.5, the 0.01 button adds 0.5.
                If Offset <= MinStep And Offset > 0 Then
                    Offset = MinStep
                ElseIf Offset >= -MinStep And Offset < 0 Then
                    Offset = -MinStep
                Else
                    ' Larger steps are cut down to a multiple of MinStep: with MinStep 3, a step
                    ' of 10 becomes 9. Decimal arithmetic keeps remainders exact for steps such as
                    ' 0.1.
                    Offset -= CDec(Offset) Mod CDec(MinStep)
                End If
            End If
            NewVal = ValI + Offset
            ' Truncates toward zero to a multiple of MinStep, because Mod keeps the sign of its
            ' left operand. With MinStep 0.5, 1.3 becomes 1.0 and -1.3 becomes -1.0.
            NewVal -= CDec(NewVal) Mod CDec(MinStep)
        Else
            NewVal = ValI + Offset
        End If

        ' Clamping comes after snapping, so a bound that is not a multiple of MinStep can still be
        ' reached exactly.
        If NewVal > MaxValI Then
            NewVal = MaxValI
        ElseIf NewVal < MinValI Then
            NewVal = MinValI
        End If
        ValI = NewVal
        Double2Ctrl(ValI)
    End Sub

#End Region

#Region " Allgemeins Functions "

    ''' <summary>
    ''' With silent set, the value is stored and displayed without raising ValueChanged.
    ''' </summary>
    Public Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        OmitTbEvent = True
        ValI = Val
        AddOffset(0)
        OmitTbEvent = False
        If Not silent Then send()
    End Sub

    Public Function GetVal() As Double
        ' Reparses the displayed digits rather than returning ValI. A box holding non-digit text
        ' therefore triggers the restore and the message box in Ctrl2Double.
        Return Ctrl2Double()
    End Function

#End Region

#Region " Format / Optic "

    ''' <summary>
    ''' Positions controls left to right from x = 3, 28 px per digit. The optional sign button takes
    ''' the first 28 px, and the decimal point takes 16 px.
    ''' </summary>
    Public Sub Reshape()
        Dim n As Integer
        Dim dx As Integer = 3

        If UseSignI Then
            btnSign.Visible = True
            dx += 28
        Else
            btnSign.Visible = False
        End If

        For n = DigitsIntI - 1 To 0 Step -1
            setDigitIntX(n, dx)
            setDigitIntVisible(n, True)
            dx += 28
            ' With grouping, a 4 px gap follows each integer digit whose index is a positive
            ' multiple of 3. For seven digits, gaps fall after indices 6 and 3, giving 1 234 567.
            If n Mod 3 = 0 And n > 0 And DigitGroupI Then dx += 4
        Next n

        If DigitsFracI > 0 Then
            lblpoint.Location = New Point(dx, lblpoint.Location.Y)
            lblpoint.Visible = True
            dx += 16
        Else
            lblpoint.Visible = False
        End If
        For n = 0 To DigitsFracI - 1
            setDigitFracX(n, dx)
            setDigitFracVisible(n, True)
            dx += 28
            ' Fraction gaps follow every third digit except the last one shown.
            If (n + 1) Mod 3 = 0 And n < DigitsFracI - 1 And DigitGroupI Then dx += 4
        Next n

        For n = DigitsIntI To 9
            setDigitIntVisible(n, False)
        Next n
        For n = DigitsFracI To 4
            setDigitFracVisible(n, False)
        Next n

        ' The control's width ends at the last digit. One integer digit alone gives width 28.
        Me.Size = New Size(dx - 3, Me.Size.Height)
        OmitTbEvent = True
        ' Re-applies snapping and clamping and redraws the digits after a layout change.
        AddOffset(0)
        OmitTbEvent = False
    End Sub

    Private Sub setDigitIntX(ByVal Digit As Integer, ByVal x As Integer)
        ' An up button, its down button and its text box always share one x position, and each
        ' keeps its own y.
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

#End Region

End Class
