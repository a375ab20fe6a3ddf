' A numeric entry control that shows a value as up to 11 integer and 5 fractional digit columns,
' each with its own up and down button, plus an optional sign button, decimal point and unit
' label. The value lives in ValI. Button clicks, held buttons (through the tHold timer), the sign
' button, SetVal and the range setters all go through AddOffset, which applies the MinStep rules,
' clamps or wraps into MinVal..MaxVal and writes the digits back with Double2Ctrl. Typing into a
' digit box goes the other way, through Ctrl2Double, which reads every box back into a number. The
' shared OmitTbEvent flag is raised around each programmatic write so those writes are not parsed
' back as typing, and Reshape recomputes layout and width whenever a digit-count, grouping, sign
' or unit property changes.
Imports System.ComponentModel

Public Class apc_big
#Region "Init"
    'Predimensioneaza numarul de butoane pentru fiecare cifra
    Private btnUpInt(0 To 11) As Button
    Private btnDownInt(0 To 11) As Button

    ''' <summary>
    ''' Index 0 is the tenths digit; only slots 0..4 are filled and used.
    ''' </summary>
    Private btnUpFrac(0 To 5) As Button
    Private btnDownFrac(0 To 5) As Button

    ''' <summary>
    ''' The text boxes share the indexing of the button arrays, so index i of the up, down and text
    ''' arrays forms one digit column.
    ''' </summary>
    Private tbInt(0 To 10) As TextBox
    Private tbFrac(0 To 5) As TextBox

    'Variabilele publice/private asociate
    Private MaxValI As Double = 1
    Private MinValI As Double = 0
    Private MinStepI As Double = 0

    <DefaultValue(1)> _
    Public Property MaxVal() As Double
        Get
            Return MaxValI
        End Get


        Set(ByVal value As Double)
            MaxValI = value
            ' The flag keeps the digit rewrite from being read back as typed input; no
            ' ValueChanged is raised here even if clamping moves the value.
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <DefaultValue(0)> _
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

    <DefaultValue(0)> _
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

    'Variabilele publice/private asociate
    Private DigitsIntI As Integer = 1
    Private DigitsFracI As Integer = 0
    Private AllowOverrunI As Boolean = False
    Private DigitGroupI As Boolean = False
    Private UseSignI As Boolean = False

    <DefaultValue(1)> _
    Public Property DigitsInt() As Integer
        Get
            Return DigitsIntI
        End Get


        Set(ByVal value As Integer)
            DigitsIntI = value
            Reshape()
        End Set
    End Property

    <DefaultValue(0)> _
    Public Property DigitsFrac() As Integer
        Get
            Return DigitsFracI
        End Get


        Set(ByVal value As Integer)
            DigitsFracI = value
            Reshape()
        End Set
    End Property

    <DefaultValue(False)> _
    Public Property DigitGroup() As Boolean
        Get
            Return DigitGroupI
        End Get


        Set(ByVal value As Boolean)
            DigitGroupI = value
            Reshape()
        End Set
    End Property

    <DefaultValue(False)> _
    Public Property UseSign() As Boolean
        Get
            Return UseSignI
        End Get
        Set(ByVal value As Boolean)
            UseSignI = value
            Reshape()
        End Set
    End Property


    <DefaultValue(100)> _
    Public Property Speed() As Integer
        Get
            ' Speed is stored only in tHold, so it sets how often a held button repeats.
            Return tHold.Interval
        End Get


        Set(ByVal value As Integer)
            tHold.Interval = value
        End Set
    End Property

    'Variabilele publice/private asociate
    Private ValI As Double = 0
    ''' <summary>
    ''' HoldDelay counts timer ticks, not milliseconds, before a held button starts repeating.
    ''' </summary>
    Private HoldDelayI As Integer = 5
    Private UnitI As String
    Private UseUnitI As Boolean = False

    <DefaultValue(5)> _
    Public Property HoldDelay() As Integer
        Get
            Return HoldDelayI
        End Get

        Set(ByVal value As Integer)
            HoldDelayI = value
        End Set
    End Property

    <DefaultValue("")> _
    Public Property UnitLabel() As String
        Get
            Return UnitI
        End Get
        Set(ByVal value As String)
            UnitI = value
            Reshape()
        End Set
    End Property

    <DefaultValue(False)> _
    Public Property ShowUnit() As Boolean
        Get
            Return UseUnitI
        End Get
        Set(ByVal value As Boolean)
            UseUnitI = value
            Reshape()
        End Set
    End Property

    'Variabilele publice/private asociate
    <DefaultValue(False)> _
    Public Property AllowOverrun() As Boolean
        Get
            Return AllowOverrunI
        End Get
        Set(ByVal value As Boolean)
            AllowOverrunI = value
        End Set
    End Property

    'Variabilele interne pentru o buna desfasurare
    Private InitDone As Boolean = False
    ''' <summary>
    ''' While OmitTbEvent is True, TextChanged neither parses the boxes nor raises ValueChanged.
    ''' </summary>
    Private OmitTbEvent As Boolean = False
    ''' <summary>
    ''' HoldDelta is the step of the held button, found at MouseDown; HoldDelayCount is the number
    ''' of wait ticks still left before repeating starts.
    ''' </summary>
    Private HoldDelta As Double = 0
    Private HoldDelayCount As Integer

    'Evenimentul trimis la schimbarea valorii
    Public Event ValueChanged()

    Public Sub New()


        'apel necesar pentru initializarea componentei
        InitDone = False
        InitializeComponent()
        'initializeaza valori implicite

        'Directiile +/-
        btnUpInt(0) = btnU0
        ' The controls are copied into arrays so a digit's position can be found by index; Reshape
        ' runs only after every slot the layout uses is filled.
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

        'Directii +/-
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


        'Display-urile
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
        tbFrac(3) = tbK4
        tbFrac(4) = tbK5


        lblpoint.Visible = False

        Reshape()

        'Permite trimiterea inapoi de evenimente
        InitDone = True
    End Sub

    'Forteaza punctul dupa numarul de cifre al partii intregi
    Public Sub Reshape()

        Dim x As Integer
        Dim i As Integer
        ' Lays controls out left to right: x starts at 3, the sign button takes 40, each digit
        ' column 40, the point 16, and DigitGroup adds 10 between groups of three. With the sign
        ' off, 4 integer digits, grouping on and no fraction, digit 3 sits at 3, digit 2 at 53,
        ' digits 1 and 0 at 93 and 133, and the width becomes 173.
        x = 3
        If UseSignI Then
            btnSign.Visible = True
            x = x + 40
        Else
            btnSign.Visible = False
        End If
        For i = DigitsIntI - 1 To 0 Step -1
            setDigitIntX(i, x)
            setDigitIntVisible(i, True)
            x = x + 40
            ' The gap goes after a digit whose index is a multiple of three, between thousands
            ' groups, but never after the units digit.
            If (i Mod 3 = 0) And i > 0 And DigitGroupI Then
                x = x + 10
            End If
        Next

        'Pune punctul
        If DigitsFrac > 0 Then
            lblpoint.Location = New Point(x, lblpoint.Location.Y)
            lblpoint.Visible = True
            x = x + 16
        Else
            lblpoint.Visible = False
        End If
        For i = 0 To DigitsFrac - 1
            setDigitFracX(i, x)
            setDigitFracVisible(i, True)
            x = x + 40
            ' Fractional grouping counts from the point: a gap follows the third fractional digit
            ' only when more fractional digits come after it.
            If ((i + 1) Mod 3 = 0) And i < (DigitsFracI - 1) And DigitGroupI Then
                x = x + 10
            End If
        Next

        'Se asigura de ascunde intotdeauna pe ele
        For i = DigitsIntI To 10
            setDigitIntVisible(i, False)
        Next
        For i = DigitsFracI To 4
            setDigitFracVisible(i, False)
        Next
        'Si eticheta unitatii
        If UseUnitI Then
            lblUnit.Text = UnitI
            lblUnit.Location = New Point(x, lblUnit.Location.Y)
            lblUnit.Visible = True
            ' The unit label adds its current Width, so the control's width follows the label's
            ' size.
            x = x + lblUnit.Width
        Else
            lblUnit.Visible = False
        End If

        'Corecteaza dimensiunea obiectului
        Me.Size = New Size(x, Me.Size.Height)
        ' The value is re-rendered so the columns now shown hold the current value.
        OmitTbEvent = True
        AddOffset(0)
        OmitTbEvent = False
    End Sub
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

#End Region

#Region "Events"
    Private Sub send()
        RaiseEvent ValueChanged()
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb0.TextChanged, tb1.TextChanged, _
     tb10.TextChanged, tb2.TextChanged, tb3.TextChanged, tb4.TextChanged, tb5.TextChanged, tb6.TextChanged _
     , tb7.TextChanged, tb8.TextChanged, tb9.TextChanged, tbK1.TextChanged, tbK2.TextChanged, tbK3.TextChanged _
     , tbK4.TextChanged, tbK5.TextChanged
        'Nu lucram cand nu este inca init
        If InitDone = False Or OmitTbEvent = True Then Exit Sub

        'Citeste valoarea din casute
        ValI = Ctrl2Double()

        'Trimite semnalul
        send()
    End Sub


    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnD0.Click, btnD1.Click, _
    btnD2.Click, btnD3.Click, btnD4.Click, btnD5.Click,
    btnD6.Click, btnD7.Click, btnD8.Click, btnD9.Click, _
    btnDK1.Click, btnDK2.Click, btnDK3.Click, btnDK4.Click, btnDK5.Click, _
    btnD10.Click, btnU0.Click, btnU1.Click, btnU10.Click, btnU2.Click, btnU3.Click, btnU4.Click, btnU5.Click,
    btnU6.Click, btnU7.Click, btnU8.Click, btnU9.Click, _
    btnUK1.Click, btnUK2.Click, btnUK3.Click, btnUK4.Click, btnUK5.Click
        'Nu lucram cand nu este inca init
        If InitDone = False Then Exit Sub

        'Cauta offset-ul bun
        Dim offset As Double = FindBtnOffsetValue(sender)
        'Adauga offset-ul la valoarea curenta
        OmitTbEvent = True
        AddOffset(offset)
        OmitTbEvent = False
        'Trimite semnalul
        send()
    End Sub

    'Devine negativ/pozitiv
    Private Sub Button_SignClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSign.Click
        'Nu lucram cand nu este inca init
        If InitDone = False Then Exit Sub

        ' This text is not final: AddOffset rewrites btnSign from the clamped result. With MinVal
        ' 0 and value 5, negating gives -5, which clamps to 0, and the button shows + again.
        If btnSign.Text = "+" Then
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If

        'Schimba semnul numarului
        OmitTbEvent = True
        ValI = -ValI
        AddOffset(0)
        OmitTbEvent = False
        send()
    End Sub

#Region "Holding button support"
    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnD0.MouseDown, btnD1.MouseDown, _
    btnD10.MouseDown, btnD2.MouseDown, btnD3.MouseDown, btnD4.MouseDown, btnD5.MouseDown, btnD6.MouseDown _
    , btnD7.MouseDown, btnD8.MouseDown, btnD9.MouseDown, _
    btnDK1.MouseDown, btnDK2.MouseDown, btnDK3.MouseDown, btnDK4.MouseDown, btnDK5.MouseDown, _
    btnU0.MouseDown, btnU1.MouseDown, btnU10.MouseDown, btnU2.MouseDown, btnU3.MouseDown, btnU4.MouseDown, btnU5.MouseDown, btnU6.MouseDown _
    , btnU7.MouseDown, btnU8.MouseDown, btnU9.MouseDown, _
    btnUK1.MouseDown, btnUK2.MouseDown, btnUK3.MouseDown, btnUK4.MouseDown, btnUK5.MouseDown
        'Cauta offset-ul bun
        HoldDelta = FindBtnOffsetValue(sender)
        ' Each press takes the step from the pressed button and resets the wait count, so every
        ' new press restarts the delay. The single step of a short press comes from Button_Click,
        ' not from here.
        HoldDelayCount = HoldDelayI
        'Porneste clock-ul
        tHold.Start()
    End Sub
    Private Sub Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnD0.MouseUp, btnD1.MouseUp, _
    btnD10.MouseUp, btnD2.MouseUp, btnD3.MouseUp, btnD4.MouseUp, btnD5.MouseUp, btnD6.MouseUp _
    , btnD7.MouseUp, btnD8.MouseUp, btnD9.MouseUp, _
    btnDK1.MouseUp, btnDK2.MouseUp, btnDK3.MouseUp, btnDK4.MouseUp, btnDK5.MouseUp, _
    btnU0.MouseUp, btnU1.MouseUp, btnU10.MouseUp, btnU2.MouseUp, btnU3.MouseUp, btnU4.MouseUp, btnU5.MouseUp, btnU6.MouseUp _
    , btnU7.MouseUp, btnU8.MouseUp, btnU9.MouseUp, _
    btnUK1.MouseUp, btnUK2.MouseUp, btnUK3.MouseUp, btnUK4.MouseUp, btnUK5.MouseUp

        'Opreste clock-ul
        tHold.Stop()
    End Sub
    ''' <summary>
    ''' Leaving the button also stops repeating, so dragging off a held button ends the repeat even
    ''' without a MouseUp on it.
    ''' </summary>
    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnD0.MouseLeave, btnD1.MouseLeave, _
    btnD10.MouseLeave, btnD2.MouseLeave, btnD3.MouseLeave, btnD4.MouseLeave, btnD5.MouseLeave, btnD6.MouseLeave _
    , btnD7.MouseLeave, btnD8.MouseLeave, btnD9.MouseLeave, _
    btnDK1.MouseLeave, btnDK2.MouseLeave, btnDK3.MouseLeave, btnDK4.MouseLeave, btnDK5.MouseLeave, _
    btnU0.MouseLeave, btnU1.MouseLeave, btnU10.MouseLeave, btnU2.MouseLeave, btnU3.MouseLeave, btnU4.MouseLeave, btnU5.MouseLeave, btnU6.MouseLeave _
    , btnU7.MouseLeave, btnU8.MouseLeave, btnU9.MouseLeave, _
    btnUK1.MouseLeave, btnUK2.MouseLeave, btnUK3.MouseLeave, btnUK4.MouseLeave, btnUK5.MouseLeave
        'Opreste clock-ul
        tHold.Stop()
    End Sub
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' The first HoldDelay ticks only count down; each later tick adds HoldDelta. With
        ' HoldDelay 5 and Speed 100, the first repeat comes on the sixth tick, about 600 ms after
        ' the press, then every 100 ms.
        If HoldDelayCount > 0 Then
            HoldDelayCount = HoldDelayCount - 1
        Else
            'Adauga offset-ul la valoarea curenta
            OmitTbEvent = True
            AddOffset(HoldDelta)
            OmitTbEvent = False
            'Trimite semnalul
            send()
        End If
    End Sub

#End Region

    'Gaseste directia in care trebuie sa mearga valoarea
    Private Function FindBtnOffsetValue(ByVal sender As Object) As Double
        ' Maps a button to a signed power of ten from its array index. Up integer button n gives
        ' 10^n and up fractional button n gives 10^-(n+1), so btnUpFrac(1) gives 0.01; down
        ' buttons give the negatives. A sender found in no array gives 0.
        Dim i As Integer
        i = 0
        Dim x As Integer
        Dim rez As Double
        rez = 0
        Dim found As Boolean
        found = False


        If Not found Then
            For x = 0 To 10
                If btnUpInt(x).Equals(sender) Then
                    'Button-ul de adunare
                    i = x
                    rez = Math.Pow(10, i)
                    found = True
                    Exit For
                End If
            Next
        End If

        'Cauta in butoanele fractionare
        If Not found Then
            For x = 0 To 4
                If btnUpFrac(x).Equals(sender) Then
                    'Button-ul de adunare
                    i = (-1) - x
                    rez = Math.Pow(10, i)
                    found = True
                    Exit For
                End If
            Next
        End If

        'Mai cauta in butoanele scaderii
        If Not found Then
            For x = 0 To 10
                If btnDownInt(x).Equals(sender) Then
                    'Button-ul de scadere
                    i = x
                    rez = -(Math.Pow(10, i))
                    found = True
                    Exit For
                End If
            Next
        End If

        'Si in cele fractionare
        If Not found Then
            For x = 0 To 4
                If btnDownFrac(x).Equals(sender) Then
                    'Button-ul de scadere
                    i = (-1) - x
                    rez = -(Math.Pow(10, i))
                    found = True
                    Exit For
                End If
            Next
        End If
        FindBtnOffsetValue = rez
    End Function

    'Trece de la text la numar
    Private Function Ctrl2Double() As Double
        ' Builds one fixed-width string, most significant box first (tbInt(10) down to tbInt(0)),
        ' then the separator, then tenths to hundred-thousandths; PadLeft(1, "0"c) turns an empty
        ' box into 0. Hidden columns are read too, and Double2Ctrl keeps them filled because it
        ' writes all 11 and 5 boxes.
        Dim strVal As String
        Dim i As Integer
        Dim rez As Double
        strVal = ""
        For i = 0 To 10
            strVal = strVal + tbInt(10 - i).Text.PadLeft(1, "0"c)
        Next

        'Adauga separatorul
        strVal = strVal + APConv.DecimalSeparator

        For i = 0 To 4
            strVal = strVal + tbFrac(i).Text.PadLeft(1, "0"c)
        Next

        'Incearca sa faca conversia stringului
        Try
            rez = APConv.StrToD(strVal)
            ' The sign is not part of the string; it comes from the sign button's text.
            If btnSign.Text = "-" Then rez = -rez
        Catch ex As Exception
            'Nu se poate converti - rescrieti-l
            OmitTbEvent = True
            Double2Ctrl(ValI)
            OmitTbEvent = False
            'raporteaza greseala
            rez = ValI
            MsgBox("Enter numbers!!!", , "Attention!!!")
        End Try
        Ctrl2Double = rez
    End Function
    'Trece de la numar la text
    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        Dim strVal As String
        Dim i As Integer
        ' The indexing needs this text, after any leading minus is removed, to hold 11 integer
        ' digits at positions 0..10, one separator at 11 and fractional digits from 12. Position
        ' 10 is the units digit, so tbInt(i) gets position 10-i.
        strVal = APConv.ToStr(ValDbl, 11, 5)
        'Apoi distribuie-l
        'Mai intai semnul
        If strVal.Substring(0, 1) = "-" Then
            strVal = strVal.Substring(1)
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If

        For i = 0 To 10
            tbInt(i).Text = strVal.Substring(10 - i, 1)
        Next

        For i = 0 To 4
            tbFrac(i).Text = strVal.Substring(12 + i, 1)
        Next

    End Sub

    'Adauga un offset valorii curente
    Private Sub AddOffset(ByVal Offset As Double)
        Dim NewVal As Double

        ' Every value change except typing ends here. Offsets no larger than MinStep grow to a
        ' full step in their direction, so with MinStep 0.25 the 0.01 button moves by 0.25. Offset
        ' 0 is a redraw request that still snaps and clamps the current value, which is how SetVal
        ' and the setters normalize it.
        If MinStep > 0 Then
            If Offset = 0 Then
                'NOP
            ElseIf Offset <= MinStep And Offset > 0 Then
                'Oricum, la 0 sare intotdeauna la minStep
                Offset = MinStep
            ElseIf Offset >= -MinStep And Offset < 0 Then
                Offset = -MinStep
            ElseIf CLng(MinStep) <> 0 Then
                ' Cuts the offset to a whole number of steps, toward zero, when MinStep does not
                ' round to 0. With step 3, an offset of 10 becomes 9.
                Offset -= CDec(Offset) Mod CDec(MinStep)
            End If
            'Calculeaza noul offset
            NewVal = ValI + Offset
            ' CLng rounds halves to even, so MinStep 0.5 counts as 0 here and skips snapping,
            ' while 1.5 counts as 2. Mod keeps the sign of the dividend, so negative values snap
            ' toward zero: -7 with step 2 becomes -6.
            If CLng(MinStep) <> 0 Then
                ' Snaps the result to a multiple of the step. With step 2, 7 becomes 6, and with
                ' step 1.5, 4.5 stays. When MinStep rounds to 0 (for example 0.25), no snapping
                ' happens.
                NewVal -= CDec(NewVal) Mod CDec(MinStep)
            End If
        Else
            'Calculeaza noul offset
            NewVal = ValI + Offset
        End If


        'Verifica daca s-a iesit din range
        If AllowOverrunI Then
            ' Overrun carries the overshoot once to the other end: with range 0..59, 59 plus 1
            ' gives 60, which becomes 1, and 0 minus 1 becomes 58.
            If NewVal > MaxValI Then
                'Foloseste conversia periodica inauntru
                NewVal = MinValI + (NewVal - MaxValI)
            ElseIf NewVal < MinValI Then
                'Foloseste conversia periodica inauntru
                NewVal = MaxValI + (NewVal - MinValI)
            End If
        Else
            ' Without overrun the value stops at the nearer limit.
            If NewVal > MaxValI Then
                NewVal = MaxValI
            ElseIf NewVal < MinValI Then
                NewVal = MinValI
            End If
        End If
        ' Double2Ctrl writes the boxes; callers set OmitTbEvent first so these writes are not
        ' parsed back.
        ValI = NewVal
        Double2Ctrl(ValI)
    End Sub

    Public Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        ' Going through AddOffset(0) snaps and clamps the stored value: with MinStep 2 and range
        ' 0..10, SetVal(7) stores 6 and SetVal(15) stores 10. Setting silent skips ValueChanged.
        OmitTbEvent = True
        ValI = Val
        AddOffset(0)
        OmitTbEvent = False
        If Not silent Then
            'Trimite semnalul
            send()
        End If
    End Sub

    Public Function GetVal() As Double
        ' Reads the boxes back rather than returning ValI, so a box that cannot be parsed triggers
        ' the restore and message box in Ctrl2Double.
        GetVal = Ctrl2Double()
    End Function


#End Region

End Class
