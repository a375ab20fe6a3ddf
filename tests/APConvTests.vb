''' <summary>
''' Checks that APConv parses and formats with a point while the thread culture is German, whose
''' separator is a comma, then restores the culture.
''' </summary>
Public Class APConvTests
    <Fact>
    Public Sub ParsesAndFormatsWithAPointWhateverTheCulture()
        Dim before = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Assert.Equal(1234.5, APConv.StrToD("1234.5"))
            Assert.Equal(-42, APConv.StrToI32("-42"))
            Assert.Equal(CUShort(65535), APConv.StrToUI16("65535"))
            Assert.Equal("1234.5", APConv.ToStr(1234.5))
            ' 5.678 is padded to three integer digits and rounded to two decimals, while 12345.4
            ' keeps all five integer digits.
            Assert.Equal("005.68", APConv.ToStr(5.678, 3, 2))
            Assert.Equal("12345", APConv.ToStr(12345.4, 3, 0))
            Assert.Throws(Of FormatException)(Function() APConv.StrToD("1,5"))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = before
        End Try
    End Sub
End Class
