' Converts between text and numbers through one shared number format whose decimal mark is always
' ".", so parsing and printing do not depend on the machine's culture.
Imports System.Globalization

Public Class APConv
Public Shared DecimalSeparator As String
Private Shared provider As New NumberFormatInfo

    Shared Sub New()

        DecimalSeparator = "."
        provider.NumberDecimalSeparator = "."
        provider.NumberGroupSeparator = ""
        provider.NumberGroupSizes = New Integer() {0}
    End Sub

    Public Shared Function StrToD(ByVal Str As String) As Double

        Return Double.Parse(Str, provider)
    End Function

    Public Shared Function StrToI32(ByVal Str As String) As Integer

        Return Int32.Parse(Str, provider)
    End Function

    Public Shared Function StrToUI16(ByVal Str As String) As UInt16

        Return UInt16.Parse(Str, provider)
    End Function

    Public Shared Function ToStr(ByVal Value As Double) As String

        Return Value.ToString(provider)
    End Function

    Public Shared Function ToStr( _
        ByVal Value As Double, _
        ByVal DecInt As Integer, _
        ByVal DecFrac As Integer) As String

        ' The mask pads to at least DecInt integer digits and rounds to exactly DecFrac fraction
        ' digits, e.g. ToStr(3.14159, 2, 3) builds "00.000" and returns "03.142"; if both counts
        ' are zero, the mask stays empty and general formatting applies.
        Dim mask As String = ""

        For i As Integer = 1 To DecInt
            mask &= "0"
        Next

        If DecFrac > 0 Then
            mask &= "."
            For i As Integer = 1 To DecFrac
                mask &= "0"
            Next
        End If

        Return Value.ToString(mask, provider)
    End Function
End Class
